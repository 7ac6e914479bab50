' Shows the documents linked to one Zapocet record and one payment type in a grid, and lets the
' user add, edit and delete those links or open the linked document or its payment. The host must
' call the public Nacist first, since it stores the Zapocet and partner IDs that the query, the
' lock checks and Add all read. TypZobrzaeni filters the query by ID_Typ, sets the sign of each
' row's amount and picks the document list Add opens. After every change the grid is reloaded and
' ChangeState is raised. Set_Tlacitka runs after each load and each selection change, so the
' toolbar follows the selection.
Imports Core.NETCore.Doklady.Ostatni
Imports Core.NETCore
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class Synaptic_Zapocty_Doklady

    ''' <summary>
    ''' Raised after Add, a confirmed Edit or Delete, each time after the stored rows have changed
    ''' and the grid has been reloaded.
    ''' </summary>
    Public Event ChangeState()

    ''' <summary>
    ''' Defaults to PrijataPlatba. It is also passed to Zapocet.AddDocuments and the edit form.
    ''' </summary>
    Private iTypZobrazeni As Enums.TypDkl = Enums.TypDkl.PrijataPlatba

    ''' <summary>
    ''' Setting this does not reload the grid, so Nacist must run afterwards for the rows and signs
    ''' to match the new type.
    ''' </summary>
    Public Property TypZobrzaeni As Enums.TypDkl
        Get
            Return iTypZobrazeni
        End Get
        Set(value As Enums.TypDkl)
            iTypZobrazeni = value
        End Set
    End Property


    ''' <summary>
    ''' Both IDs stay -1 until the public Nacist is called.
    ''' </summary>
    Private iIDZapocet As Integer = -1
    ''' <summary>
    ''' While this is -1, Set_Tlacitka keeps the Add tool disabled.
    ''' </summary>
    Private iIDKontakt As Integer = -1


    ''' <summary>
    ''' When True, Add, Edit and Delete are refused unless the current user is a supervisor. The
    ''' period lock is checked separately for everyone.
    ''' </summary>
    Public Property iLocked As Boolean = False

    ''' <summary>
    ''' Stores both IDs before the private reload, which reads them.
    ''' </summary>
    Public Sub Nacist(ByVal IDZapocet As Integer, ByVal IDPartner As Integer)
        iIDKontakt = IDPartner
        iIDZapocet = IDZapocet
        Nacist()
    End Sub

    ''' <summary>
    ''' The left joins keep a link row visible even when its document kind or either currency is
    ''' missing; those columns then come back empty. Set_Tlacitka sits in Finally, so the toolbar is
    ''' updated even when loading fails.
    ''' </summary>
    Private Sub Nacist()

        Dim sSQL As String

        Try

            ' Column order matters. InitializeLayout hides columns 0 to 4 by position, which here
            ' are ID, ID_Typ, ID_Zapocet, ID_Doklad and ID_TypDokladu. A column inserted before
            ' them would shift which columns get hidden.
            sSQL = ("SELECT " + _
                                "     DOKLADY_Zapocty.ID, " +
                                "     DOKLADY_Zapocty.ID_Typ, " +
                                "     DOKLADY_Zapocty.ID_Zapocet, " +
                                "     DOKLADY_Zapocty.ID_Doklad, " +
                                "     DOKLADY.ID_TypDokladu, " +
                                "     DOKLADY_CIS_Druhy.Zkratka as DruhDokladu , " +
                                "     DOKLADY.Cislo_Dokladu, " +
                                "     DOKLADY.Cislo_Interni, " +
                                "     DOKLADY.VariabilniSymbol , " +
                                "     DOKLADY.Datum, " +
                                "     DOKLADY.Datum_Splatnost, " +
                                "     DOKLADY_Zapocty.Castka_Pouzita as Castka, " +
                                "     a_Ciselnik.Val_2 as Mena, " +
                                "     DOKLADY_Zapocty.Castka_Pouzita_Cizi as CastkaCizi, " +
                                "     a_Ciselnik1.Val_2 as MenaCizi" +
                                " FROM " +
                                "      DOKLADY INNER JOIN " +
                                "     DOKLADY_Zapocty ON DOKLADY.ID = " +
                                "     DOKLADY_Zapocty.ID_Doklad LEFT OUTER JOIN " +
                                "     DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = " +
                                "     DOKLADY_CIS_Druhy.ID " +
                                "     LEFT OUTER JOIN " +
                                "     a_Ciselnik " +
                                "     ON DOKLADY_Zapocty.ID_Mena=a_Ciselnik.ID " +
                                "     LEFT OUTER JOIN " +
                                "     a_Ciselnik a_Ciselnik1 " +
                                "     ON DOKLADY_Zapocty.ID_Mena_Cizi=a_Ciselnik1.ID" +
                                " WHERE " +
                                "     DOKLADY_Zapocty.ID_Zapocet=" & Me.iIDZapocet & " AND " +
                                "     DOKLADY_Zapocty.ID_Typ=" & CInt(Me.iTypZobrazeni) & "")

            Me.Grd.LoadData(sSQL, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Set_Tlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Clicking selects whole rows and extended selection allows several at once. Delete removes
    ''' every selected row, while Edit, Doklad and Uhrada use only the first.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Override.SelectTypeRow = SelectType.ExtendedAutoDrag

        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn

        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.False

        Dim bndMain As UltraGridBand = e.Layout.Bands(0)

        bndMain.ColHeadersVisible = True

        ' These five columns are hidden by index, not by name. The remaining columns are addressed
        ' by the aliases from the query.
        bndMain.Columns(0).Hidden = True
        bndMain.Columns(1).Hidden = True
        bndMain.Columns(2).Hidden = True
        bndMain.Columns(3).Hidden = True
        bndMain.Columns(4).Hidden = True

        bndMain.Columns("VariabilniSymbol").Hidden = True
        bndMain.Columns("Datum_Splatnost").Hidden = True

        ' Only the foreign amount and currency stay visible. Castka still gets its sign in
        ' InitializeRow.
        bndMain.Columns("Castka").Hidden = True
        bndMain.Columns("Mena").Hidden = True

        bndMain.Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(30)
        bndMain.Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(94)
        bndMain.Columns("VariabilniSymbol").Header.Caption = Translator.LocalizedString(31)

        bndMain.Columns("DruhDokladu").Header.Caption = ""
        bndMain.Columns("Datum").Header.Caption = Translator.LocalizedString(33)
        bndMain.Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(34)

        ' The blank second line gives these headers the same two-line height as the "(cizí)" ones.
        bndMain.Columns("Castka").Header.Caption = "Částka" & vbCrLf & " "
        bndMain.Columns("CastkaCizi").Header.Caption = "Částka" & vbCrLf & "(cizí)"
        bndMain.Columns("Mena").Header.Caption = "Měna" & vbCrLf & " "
        bndMain.Columns("MenaCizi").Header.Caption = "Měna" & vbCrLf & "(cizí)"

        ' This alignment for DruhDokladu is later replaced by the Left alignment set next to its
        ' width.
        bndMain.Columns("DruhDokladu").CellAppearance.TextHAlign = HAlign.Center
        bndMain.Columns("Cislo_Dokladu").CellAppearance.TextHAlign = HAlign.Left

        bndMain.Columns("Datum").CellAppearance.TextHAlign = HAlign.Right
        bndMain.Columns("Datum_Splatnost").CellAppearance.TextHAlign = HAlign.Right
        bndMain.Columns("Castka").CellAppearance.TextHAlign = HAlign.Center
        bndMain.Columns("CastkaCizi").CellAppearance.TextHAlign = HAlign.Center
        bndMain.Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
        bndMain.Columns("MenaCizi").CellAppearance.TextHAlign = HAlign.Left

        bndMain.Columns("DruhDokladu").Format = ""
        bndMain.Columns("Cislo_Dokladu").Format = ""

        bndMain.Columns("Datum").Format = "dd.MM.yyyy"
        bndMain.Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
        bndMain.Columns("Castka").Format = "# ### ##0.00"
        bndMain.Columns("CastkaCizi").Format = "# ### ##0.00"
        bndMain.Columns("Mena").Format = ""
        bndMain.Columns("MenaCizi").Format = ""

        bndMain.Columns("DruhDokladu").CellAppearance.TextHAlign = HAlign.Left
        bndMain.Columns("DruhDokladu").Width = 30

        bndMain.Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = DefaultableBoolean.True

        bndMain.Columns("Mena").Width = 45
        bndMain.Columns("MenaCizi").Width = 45

        bndMain = Nothing

    End Sub

    ''' <summary>
    ''' Gives each row's Castka the same absolute value with a sign chosen by type. A stored -250
    ''' becomes 250 for PrijataPlatba, and a stored 250 becomes -250 for VydanaPlatba. Other types
    ''' keep the loaded value. Appending "" turns a null cell into a string before conversion. The
    ''' empty Catch leaves the row as loaded if anything fails.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try
            Select Case Me.TypZobrzaeni
                Case Enums.TypDkl.PrijataPlatba
                    e.Row.Cells("Castka").Value = Math.Abs(Database.cSysnum(e.Row.Cells("Castka").Value & ""))
                Case Enums.TypDkl.VydanaPlatba
                    e.Row.Cells("Castka").Value = Math.Abs(Database.cSysnum(e.Row.Cells("Castka").Value & "")) * -1
                Case Else
            End Select
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Delete, Doklad, Edit and Uhrada need at least one selected row. Add depends only on a
    ''' partner being set, not on the selection.
    ''' </summary>
    Public Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Doklad").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Uhrada").SharedProps.Enabled = True
        Else

            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Doklad").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Uhrada").SharedProps.Enabled = False
        End If

        If Me.iIDKontakt <> -1 Then
            Me.UltraToolbarsManager1.Tools.Item("Add").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools.Item("Add").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs three steps in order: the lock checks, then a document list for the partner, then
    ''' storing the chosen IDs, reloading and raising ChangeState. An empty result changes nothing
    ''' and raises no event.
    ''' </summary>
    Private Sub Add()

        ' A supervisor bypasses only the iLocked check. The period lock below still applies to
        ' everyone.
        If iLocked And Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(121), MsgBoxStyle.Information)
            Exit Sub
        End If

        If Core.Periody.Overovani.Uzamceno(Me.iIDZapocet) = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(122), MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim arr As New List(Of Integer)

        ' For any type other than the two payment types, arr stays empty and Add does nothing.
        Select Case iTypZobrazeni
            Case Enums.TypDkl.PrijataPlatba
                ' The range runs from one month back to now. In January it starts in December of
                ' the previous year. On the 31st of a month following a shorter one, it starts on
                ' that month's last day. Only the received-payment list passes the unpaid filter
                ' and the whole-document option.
                arr = Core.NETCore.Doklady.UI.ListGroup(iIDKontakt, , True, True, True, _
                                                   False, True, True, _
                                                   Now.Date.AddMonths(-1), Now,
                                                   Doklady.Vydane.Enums.StavUhrady.Neuhrazeno, Core.GrmGetDoklady.ZobrazeniDodacichListu.CelyDoklad)

            ' The issued-payment list is opened with the same range but with no payment-state
            ' filter or display option.
            Case Enums.TypDkl.VydanaPlatba
                arr = Core.NETCore.Doklady.UI.ListGroup(iIDKontakt, , True, True, True, _
                                                   False, True, True, _
                                                   Now.Date.AddMonths(-1), Now)
        End Select

        If arr.Count > 0 Then

            Zapocet.AddDocuments(Me.iIDZapocet, arr, Me.iTypZobrazeni)
            Nacist()

            RaiseEvent ChangeState()
        End If


    End Sub

    ''' <summary>
    ''' Edits the first selected link row, found by its DOKLADY_Zapocty ID. The grid reloads and
    ''' ChangeState is raised only when the form returns OK.
    ''' </summary>
    Private Sub Edit()

        If iLocked And Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(123), MsgBoxStyle.Information)
            Exit Sub
        End If

        If Core.Periody.Overovani.Uzamceno(Me.iIDZapocet) = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(124), MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim frm As New AddPolozkaZapocet(Val(Me.Grd.Selected.Rows(0).Cells("ID").Value & ""), Me.iTypZobrazeni, iIDZapocet, iIDKontakt)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            RaiseEvent ChangeState()
        End If

    End Sub

    ''' <summary>
    ''' Asks once for all selected rows, then deletes each row from DOKLADY_Zapocty by the link ID
    ''' from the query. The documents in DOKLADY are not deleted here. The grid reloads once after
    ''' the loop.
    ''' </summary>
    Private Sub Delete()

        If iLocked And Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(125), MsgBoxStyle.Information)
            Exit Sub
        End If

        If Core.Periody.Overovani.Uzamceno(Me.iIDZapocet) = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(126), MsgBoxStyle.Information)
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(127), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Database.DeleteRecord("DOKLADY_Zapocty", Val(Me.Grd.Selected.Rows(i).Cells("ID").Value), False)
        Next

        Nacist()

        RaiseEvent ChangeState()

    End Sub

    ''' <summary>
    ''' Any failure in a tool action is reported here. Doklad and Uhrada act on the first selected
    ''' row only.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            ' Export is the only tool that works without a selection. Add, Edit and Delete run
            ' their own lock checks.
            Select Case e.Tool.Key

                Case "Add"
                    Me.Add()
                Case "Delete"
                    Me.Delete()
                Case "Doklad"
                    ' Opens the linked document through ID_Doklad, not the ID of the link row.
                    Doklady.UniversalController.Open(Me.Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
                Case "Export"
                    Exporting.DataExporter.ExportGrid(Me.Grd)
                Case "Edit"
                    Me.Edit()
                Case "Uhrada"
                    Core.Uhrady.Uhrada.UHRADY_Show(Me.Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "")
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the tool states in step with the current selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange

        Me.Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Editing from the grid goes through the same lock checks as the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit

        Me.Edit()

    End Sub
End Class
