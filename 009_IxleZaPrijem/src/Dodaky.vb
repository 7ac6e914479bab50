' Shows the delivery notes linked to one document in a grid, and lets the user add, edit, unlink,
' export or open them. Each row gives the note's date, number, item count, item total in foreign
' currency and currency code. A host first calls the public Nacist with the document, supplier and
' foreign-currency IDs, which are kept in fields and used by every later reload, dialog and
' delete. After each load the toolbar buttons are set to suit the selection and OnLoadItems
' reports the row count, while OdEdit tells the host that links changed. Toolbar clicks and grid
' events lead to the private Add, Edit, Delete and reload steps.
Imports Ixleza.Controls.UI
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Accounting

Public Class Dodaky
    ''' <summary>
    ''' When True, Add, Edit and Delete only show a message and change nothing; reloading, export
    ''' and opening a note still work.
    ''' </summary>
    Public iReadOnly As Boolean = False
    ''' <summary>
    ''' These stay -1 until the public Nacist stores real IDs, which the query, the dialogs and the
    ''' delete statements then use.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Private iIDDodavatel As Integer = -1
    Private iIDMenaCizi As Integer = -1

    ''' <summary>
    ''' Stores the three IDs and then loads the grid, so it must run before Add, Edit or Delete to
    ''' make them act on the right document.
    ''' </summary>
    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal IDMenaCizi As Integer)
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        iIDMenaCizi = IDMenaCizi
        Me.Nacist()
    End Sub

#Region " Events "
    ''' <summary>
    ''' Raised after each successful load with the grid's row count, for example 0 when the document
    ''' has no linked notes.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)
    ''' <summary>
    ''' Raised after an Add or Edit dialog returns OK and after Delete finishes its loop, so the
    ''' host can react to the changed links.
    ''' </summary>
    Public Event OdEdit()
#End Region

#Region "Nacteni"
    ''' <summary>
    ''' Items are counted and their foreign-currency prices summed per pair of document and delivery
    ''' note. A note whose items cost 100, 200 and 50 shows Pocet 3 and Castka 350. The left joins
    ''' keep a link row even when its note, items or currency are absent, leaving those columns
    ''' empty.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim sSQL As String = "SELECT " & _
                                "     DOKLADY_VAZBY_DodaciListy.ID, " & _
                                "           DOKLADY_VAZBY_DodaciListy.ID_Doklad, " & _
                                "            DOKLADY_VAZBY_DodaciListy.ID_DodaciList, " & _
                                "            DOKLADY.Datum, " & _
                                "             DOKLADY.Cislo_Dokladu , " & _
                                "            DOKLADY_VAZBY_DodaciListy.Poznamka,  " & _
                                "			Polozky.Pocet , " & _
                                "			Polozky.Castka, " & _
                                "			Meny.Val_2 as Mena " & _
                                "FROM  " & _
                                "     DOKLADY_VAZBY_DodaciListy  " & _
                                "          LEFT OUTER JOIN  " & _
                                "          DOKLADY with (nolock) ON DOKLADY_VAZBY_DodaciListy.ID_DodaciList=DOKLADY.ID " & _
                                "			LEFT JOIN " & _
                                "			(SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka, ID_Doklad, ID_DodaciList FROM DOKLADY_Polozky with (nolock) GROUP BY ID_Doklad, ID_DodaciList) Polozky " & _
                                "			ON Polozky.ID_Doklad=DOKLADY_VAZBY_DodaciListy.ID_Doklad AND Polozky.ID_DodaciList=DOKLADY_VAZBY_DodaciListy.ID_DodaciList " & _
                                "			LEFT JOIN " & _
                                "			a_Ciselnik Meny with (nolock) " & _
                                "			ON DOKLADY.ID_Mena_Cizi=Meny.ID " & _
                                "WHERE " & _
                                "     DOKLADY_VAZBY_DodaciListy.ID_Doklad=" & iIDDoklad

            Grd.LoadData(sSQL, True)
            ' A reload can change the selection, so the buttons are reset before the row count is
            ' reported.
            Set_Tlacitka()
            RaiseEvent OnLoadItems(Grd.Rows.Count)
        Catch oErr As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(oErr, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            ' These columns are hidden by position, which matches the first three columns of the
            ' SELECT in Nacist; reordering that list would hide different columns.
            e.Layout.Bands(0).Columns(0).Hidden = True ' ID
            e.Layout.Bands(0).Columns(1).Hidden = True ' ID_Doklad
            e.Layout.Bands(0).Columns(2).Hidden = True ' ID_DodaciList

            ' The note text is hidden as a column but still shown below each row, through the
            ' auto-preview settings further down.
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            e.Layout.Bands(0).Columns("Datum").Header.Caption = LocalizedString("956") '"Datum"
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = LocalizedString("957") ' "Číslo"

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' An empty format leaves the grid's default display for the date and the document
            ' number.
            e.Layout.Bands(0).Columns("Datum").Format = ""
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""

            With e.Layout.Bands(0).Columns("Pocet")
                .Width = 85
                .Header.Caption = "Položky"
                .Format = "#0"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            With e.Layout.Bands(0).Columns("Castka")
                .Width = 85
                .Header.Caption = "Částka"
                .Format = "# ### ##0.00"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            With e.Layout.Bands(0).Columns("Mena")
                .Width = 50
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            End With

            ' Each row's Poznamka text appears under it as preview text, cut to at most four
            ' lines.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4
        Catch
            MsgboxTranslated(Err.Description)
        End Try
    End Sub


#Region "Enable/disable"
    ''' <summary>
    ''' Enables the toolbar buttons to match how many grid rows are selected; it runs after every
    ''' load and on every selection change.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False

                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                ' Appending an empty string makes a null ID_DodaciList read as 0 in Val below, so
                ' a link without a delivery note cannot be opened.
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

                'Vlozit doklad do prijateho dokladu
                If Val(Grd.Selected.Rows(0).Cells("ID_DodaciList").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                End If

            ' Delete stays available for several rows because it loops over every selected row,
            ' while Edit and opening a note work on the first row only.
            Case Else
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select

    End Sub
#End Region

#Region "Add"
    ''' <summary>
    ''' The dialog gets the supplier and document IDs; the grid is reloaded and OdEdit raised only
    ''' when it returns OK.
    ''' </summary>
    Public Sub Add()
        Dim frm As frmAddDeliveryNoteItems
        Try
            If Not iReadOnly Then
                frm = New frmAddDeliveryNoteItems(iIDDodavatel, iIDDoklad)

                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                    RaiseEvent OdEdit()
                End If

                frm.Dispose()

            Else
                MsgboxTranslated(LocalizedString("912"), MsgBoxStyle.Information) '"Nemate opravneni pridavat nove dodaky!"
            End If

        Catch
            MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & Err.ToString)
        Finally
            frm = Nothing
        End Try
    End Sub
#End Region

#Region "Edit"
    ''' <summary>
    ''' Uses the link ID of the first selected row; the toolbar enables Edit only when exactly one
    ''' row is selected, and a grid edit request also leads here.
    ''' </summary>
    Private Sub Edit()
        If Not iReadOnly Then
            Dim frm As New AddDodak(Grd.Selected.Rows(0).Cells("ID").Value, iIDDoklad, iIDDodavatel, iIDMenaCizi, False)

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
                RaiseEvent OdEdit()
            End If

            frm.Dispose()
        Else
            MsgboxTranslated(LocalizedString("913"), MsgBoxStyle.Information) '"Nemáte oprávnění editovat doklady!"
        End If
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' For each selected row, one batch removes the link record and sets ID_Doklad to -1 on this
    ''' document's items from that note, detaching them rather than deleting them. The document's
    ''' accounting and then its VAT accounting are reposted after every row. Progress is reported as
    ''' i + 1 of the selection count, so the second of three rows shows 2 of 3.
    ''' </summary>
    Private Sub Delete()
        Dim i As Integer

        If iReadOnly Then
            MsgboxTranslated(LocalizedString("914"), MsgBoxStyle.Information) '"Nemáte oprávnění odstraňovat doklady!"
            Exit Sub
        End If

        ' Any answer other than Yes ends the method before anything is changed.
        If MsgboxTranslated(LocalizedString("915"), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        ' One command serves every row; its parameters are cleared on each pass so the previous
        ' row's values are not carried over.
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try

            For i = 0 To Grd.Selected.Rows.Count - 1
                cmd.CommandText = "DELETE DOKLADY_VAZBY_DodaciListy WHERE ID=@ID" &
                    " " & "UPDATE DOKLADY_Polozky SET ID_Doklad=-1 WHERE ID_DodaciList=@ID_DodaciList" &
                    " AND ID_Doklad=@ID_Doklad"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                cmd.Parameters.AddWithValue("@ID_DodaciList", Grd.Selected.Rows(i).Cells("ID_DodaciList").Value)
                cmd.Parameters.AddWithValue("@ID_Doklad", iIDDoklad)

                cmd.ExecuteNonQuery()

                MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i + 1, LocalizedString("1315")) 'Mazani uctovani dokladu
                Uctovani.PreuctovatDoklad(iIDDoklad)
                MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i + 1, LocalizedString("1316")) 'Mazani vat uctovani dokladu
                Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(iIDDoklad)
            Next

            ' If a row fails partway through, the rows already processed stay unlinked, and
            ' neither OdEdit nor the reload runs.
            RaiseEvent OdEdit()

            Nacist()
        Catch oErr As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(oErr, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is passed to Database.Close whether the loop finished or failed.
            Database.Close(cmd)
        End Try
    End Sub
#End Region

#Region " TOOLBAR KLICK "
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' An exception thrown by a tool action is reported here; Add, Delete and Nacist show
            ' their own errors.
            Select Case e.Tool.Key

                Case "Add"
                    Add()

                Case "Edit"
                    Edit()

                Case "Delete"
                    Delete()

                Case "Export"
                    Exporting.DataExporter.ExportGrid(Grd)

                Case "mnRefresh"
                    Nacist()

                Case "mnDoklad"
                    ' Opens the selected row's delivery note by its ID, passing -1 cast to
                    ' OpenType; the button is enabled only for a single row whose note ID is above
                    ' 0.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_DodaciList").Value, CType(-1, Core.NETCore.Doklady.Prijate.Enums.OpenType))
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A grid edit request is handled the same way as the Edit toolbar button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Me.Edit()
    End Sub

    ''' <summary>
    ''' Keeps the buttons in step with the selection, which matters because Edit and opening a note
    ''' read the first selected row.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Me.Set_Tlacitka()
    End Sub
End Class
