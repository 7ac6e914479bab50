' Shows in a grid the documents linked to one case through PRIPADY_Doklady, limited to either
' liabilities or receivables. It lets the user link more documents, unlink selected ones, open a
' document or its payments, and export the grid. The public Nacist(IDPripad, IDPartner) must be
' called first: it stores the case and contact IDs that the query, the Add tool and the new links
' all read. Every load ends in Set_Tlacitka, which enables toolbar tools from the grid selection
' and the contact ID. Add and Delete write straight to the database, reload the grid and raise
' ChangeState so the host can react.
Imports Core
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane.Enums

Public Class ctlPripadDoklady
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Událost při změně stavu procesu.
    ''' </summary>
    Public Event ChangeState()

    ''' <summary>
    ''' These values are stored in PRIPADY_Doklady.ID_Typ, both when filtering the grid and when Add
    ''' creates links, so 1 and 2 must match the data.
    ''' </summary>
    Public Enum TypDkl
        Zavazek = 1
        Pohledavka = 2
    End Enum

    ''' <summary>
    ''' Receivables are shown until the host sets TypZobrzaeni. Setting it does not reload the grid;
    ''' the next Nacist call picks it up.
    ''' </summary>
    Private iTypZobrazeni As TypDkl = TypDkl.Pohledavka

    Public Property TypZobrzaeni As TypDkl
        Get
            Return iTypZobrazeni
        End Get
        Set(ByVal value As TypDkl)
            iTypZobrazeni = value
        End Set
    End Property

    ''' <summary>
    ''' -1 means not loaded yet. While iIDKontakt is still -1, Set_Tlacitka keeps the Add tool
    ''' disabled.
    ''' </summary>
    Private iIDPripad As Integer = -1
    Private iIDKontakt As Integer = -1

    ''' <summary>
    ''' Set by the host. When True, Add, Edit and Delete show a message and stop for users who are
    ''' not supervisors.
    ''' </summary>
    Public Property iLocked As Boolean = False

    ''' <summary>
    ''' Načteèní
    ''' </summary>
    ''' <param name="IDPripad">Identifikátor pøípadu, pro který se doklady naèítají</param>
    ''' <param name="IDPartner">Kontakt</param>
    Public Sub Nacist(ByVal IDPripad As Integer, ByVal IDPartner As Integer)
        ' Both IDs are stored before the reload because the private Nacist and later Add calls
        ' read them from these fields.
        iIDKontakt = IDPartner
        iIDPripad = IDPripad
        Nacist()
    End Sub

    ''' <summary>
    ''' Načtení dat.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim strQry As String

            ' The query starts from DOKLADY, but the WHERE conditions on PRIPADY_Doklady drop
            ' every document without a link row for this case and type, so only linked documents
            ' come back. a_Ciselnik is joined twice: once for the document currency and once, as
            ' a_Ciselnik1, for the foreign currency. Example: case 7 in receivables mode ends with
            ' ID_Pripad=7 AND ID_Typ=2, since CStr of the enum gives its numeric value.
            strQry = "SELECT      " & _
                        "PRIPADY_Doklady.ID, " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "PRIPADY_Doklady.ID_Typ,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "PRIPADY_Doklady.ID_Pripad,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "PRIPADY_Doklady.ID_Doklad, " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.ID_TypDokladu,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY_CIS_Druhy.Zkratka as DruhDokladu , " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Cislo_Dokladu,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Cislo_Interni,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.VariabilniSymbol , " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Datum,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Datum_Splatnost,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Castka as Castka,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev.Nazev as NazevFirmy, " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik.Val_2 as Mena, " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Castka_Zaklad as CastkaCizi,  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik1.Val_2 as MenaCizi FROM" & vbTab & vbTab & vbTab & "DOKLADY " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "PRIPADY_Doklady ON DOKLADY.ID = PRIPADY_Doklady.ID_Doklad " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu =  DOKLADY_CIS_Druhy.ID  " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik ON DOKLADY.ID_Mena=a_Ciselnik.ID " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik a_Ciselnik1  ON" & vbTab & " DOKLADY.ID_Mena_Cizi=a_Ciselnik1.ID " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=DOKLADY.ID_Kontakt " & _
                       "WHERE" & vbTab & vbTab & "PRIPADY_Doklady.ID_Pripad=" & iIDPripad & " AND " & _
                       vbTab & vbTab & vbTab & vbTab & vbTab & "PRIPADY_Doklady.ID_Typ=" & CStr(iTypZobrazeni)

            Grd.LoadData(strQry, True)
        Catch ex As Exception
            ' Load errors are reported here and not rethrown. The Finally block still refreshes
            ' the toolbar state.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        With e.Layout

            ' Clicking any cell selects the whole row. Extended selection allows several rows at
            ' once, which Delete relies on through SelectedIDs.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            '---Zamezeni filtrace v rozhranni uzivatelem
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            With .Bands(0)

                .ColHeadersVisible = True
                ' Columns 0 to 4 are hidden by position, so they follow the SELECT order: ID,
                ' ID_Typ, ID_Pripad, ID_Doklad and ID_TypDokladu. Reordering the query would hide
                ' other columns.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True

                .Columns(4).Hidden = True
                ' These columns stay in the data but are hidden; the captions, alignment and
                ' formats set below still apply to them if they are shown again.
                .Columns("VariabilniSymbol").Hidden = True
                .Columns("Datum_Splatnost").Hidden = True
                .Columns("Castka").Hidden = True
                .Columns("Mena").Hidden = True

                .Columns("Cislo_Dokladu").Header.Caption = "Číslo dokladu"
                .Columns("Cislo_Interni").Header.Caption = "Interní číslo"
                .Columns("VariabilniSymbol").Header.Caption = "VS"
                .Columns("DruhDokladu").Header.Caption = ""
                .Columns("NazevFirmy").Header.Caption = "Odběratel/dodavatel"
                .Columns("Datum").Header.Caption = "Vystavení"
                .Columns("Datum_Splatnost").Header.Caption = "Splatnost"
                ' The vbCrLf and trailing space give each amount and currency header two lines, so
                ' their heights match the header with "(bez PDH)".
                .Columns("Castka").Header.Caption = "Částka" & vbCrLf & " "
                .Columns("CastkaCizi").Header.Caption = "Částka" & vbCrLf & "(bez PDH)"
                .Columns("Mena").Header.Caption = "Měna" & vbCrLf & " "
                .Columns("MenaCizi").Header.Caption = "Měna" & vbCrLf & " "

                .Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("CastkaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("MenaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                .Columns("DruhDokladu").Format = ""
                .Columns("Cislo_Dokladu").Format = ""
                .Columns("Datum").Format = "dd.MM.yyyy"
                .Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
                .Columns("Castka").Format = "# ### ##0.00"
                .Columns("CastkaCizi").Format = "# ### ##0.00"
                .Columns("Mena").Format = ""
                .Columns("MenaCizi").Format = ""


                ' This overrides the Center alignment set above for the same column, so its cells
                ' end up left-aligned.
                .Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("DruhDokladu").Width = 30
                .Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mena").Width = 45
                .Columns("MenaCizi").Width = 45
                .Columns("NazevFirmy").Width = 160

            End With
        End With
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Receivables get the absolute amount and liabilities its negation, so the sign
            ' follows the display type: -150 becomes 150 as a receivable and -150 as a liability.
            ' Appending "" turns an empty cell into an empty string before cSysnum. Any failure is
            ' swallowed, so one row cannot stop the grid from loading.
            Select Case TypZobrzaeni
                Case TypDkl.Pohledavka
                    e.Row.Cells("Castka_Puvodni").Value = Math.Abs(Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Puvodni").Value & ""))
                Case TypDkl.Zavazek
                    e.Row.Cells("Castka_Puvodni").Value = Math.Abs(Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Puvodni").Value & "")) * -1
            End Select
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Called after each load and on each selection change. Delete, Doklad, Edit and Uhrada need at
    ''' least one selected row; Add needs only a known contact, not a selection.
    ''' </summary>
    Public Sub Set_Tlacitka()

        '--- Pokud je co oznaèeno v grdu objektù
        If Grd.Selected.Rows.Count > 0 Then

            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = True

            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Uhrada").SharedProps.Enabled = True

        Else

            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = False

            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Uhrada").SharedProps.Enabled = False
        End If

        If iIDKontakt <> -1 Then
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub Add()

        ' Supervisors bypass the lock. Everyone else gets a message, and nothing is changed.
        If iLocked And Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad je uzamčen.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Dim rsC As SqlClient.SqlCommand

        Dim ListIDDoklad As New System.Collections.Generic.List(Of Integer)
        Dim IDDoklad As Integer
        Dim ID As Integer

        ' The two calls differ only in the third and fourth flags, which are swapped between the
        ' modes. Each ID returned is linked in the loop below.
        If TypZobrzaeni = TypDkl.Pohledavka Then

            ListIDDoklad = Core.NETCore.Doklady.UI.ListGroup(-1, CType(-1, Core.Seznam_Doklady.FiltrKontaktu), False, True, False, False, False, CType(-1, StavUhrady))

        Else
            ListIDDoklad = Core.NETCore.Doklady.UI.ListGroup(-1, CType(-1, Core.Seznam_Doklady.FiltrKontaktu), True, False, False, False, False, CType(-1, StavUhrady))
        End If

        rsC = New SqlClient.SqlCommand
        rsC.Connection = Core.NETCore.Database.Connection

        Try
            ' Each document gets its own ID from NewID. The UPDATE then writes the display type,
            ' case and document into the PRIPADY_Doklady row with that ID. An empty list writes
            ' nothing but still reloads the grid.
            For Each IDDoklad In ListIDDoklad
                ID = Core.NETCore.Database.NewID("PRIPADY_Doklady")
                rsC.CommandText = "UPDATE" & vbTab & "PRIPADY_Doklady SET ID_Typ=" & CInt(iTypZobrazeni) & ", ID_Pripad=" & iIDPripad & ", ID_Doklad=" & IDDoklad & " WHERE ID=" & ID
                rsC.ExecuteNonQuery()
            Next

            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike: the command is closed and ChangeState fires even
            ' when nothing was written.
            Core.NETCore.Database.Close(rsC)
            RaiseEvent ChangeState()
        End Try

    End Sub

    Private Sub Edit()

        If iLocked And Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad je uzamčen.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

    End Sub

    Private Sub Delete()

        If iLocked And Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad je uzamčen.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Dim rsC As SqlClient.SqlCommand

        Dim ID As Integer
        rsC = New SqlClient.SqlCommand
        rsC.Connection = Core.NETCore.Database.Connection

        Try
            ' SelectedIDs are taken as PRIPADY_Doklady IDs. Only the link rows are deleted; the
            ' documents in DOKLADY stay.
            For Each ID In Grd.SelectedIDs
                rsC.CommandText = "DELETE PRIPADY_Doklady WHERE ID=" & ID
                rsC.ExecuteNonQuery()
            Next
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rsC)
            ' As in Add, ChangeState fires even if a delete fails partway, after earlier rows may
            ' already be gone.
            RaiseEvent ChangeState()
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Delete"
                    Delete()
                Case "Doklad"
                    ' This and Uhrada act on the first selected row only. Any exception from a
                    ' tool action is reported here; Add and Delete report their
                    ' own errors before it gets this far.
                    Core.NETCore.Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Edit"
                    Edit()
                Case "Uhrada"
                    Core.Uhrady.Uhrada.UHRADY_Show(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & ""))
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the toolbar tools in step with the current selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit requests from the grid go through the same lock check as the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
End Class
