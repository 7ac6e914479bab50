' Shows the items of one bank payment order (rows of BANKA_Prikazy_Polozky whose ID_Prikaz equals
' iIDPrikaz) in a grid and lets the user add, edit, delete, export and import them. The caller
' sets iIDPrikaz, and optionally iLocked, before calling Nacist. Nacist builds the query, passes
' it through the caption sublist's full-text search, loads the grid and then refreshes the toolbar
' buttons. Toolbar clicks and grid events route to Add, Edit, Delete and Import, and each of these
' calls Nacist again after it changes data; the grid's InitializeLayout handler sets the columns
' and the sum footer.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Ixleza.Controls.UI
Imports ADODB

Public Class Synaptic_Banka_Prikazy_Polozky

    ''' <summary>
    ''' Parent payment order ID, used as the query filter, as the parent passed to the item dialog
    ''' and as the target of Import; until the caller sets it, Nacist filters on ID_Prikaz=-1.
    ''' </summary>
    Public iIDPrikaz As Integer = -1
    ''' <summary>
    ''' When True, Add, Edit and Delete only show a message and change nothing; Import does not read
    ''' this flag.
    ''' </summary>
    Public iLocked As Boolean = False

    Public Sub New()



        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Vyhledávací kolony
        ' Máte možnost nastavit výchozí sloupce pro fulltextové fyhledávání
        ' Pokud tuto metodu nepoužijete, vyhledávají se opět všechny zobrazené sloupce gridu
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo účtu", "Ucet_Cil")
        ' Both names are columns of the query built in Nacist; Ucet_Cil is the computed account
        ' alias there, not a table column.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Var. symbol", "VariabilniSymbol")

    End Sub

    ''' <summary>
    ''' Reloads the grid for iIDPrikaz; the DoEvents calls around each cursor change let the wait
    ''' cursor paint before the blocking load and the normal cursor paint after it.
    ''' </summary>
    Public Sub Nacist()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        MainForm.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            ' Načítání dat
            Dim strQry As String
            ' Accounts are shown as prefix-number/bank code when a prefix exists, otherwise as
            ' number/bank code, e.g. prefix 19, number 123456, code 0800 gives 19-123456/0800, and
            ' an empty prefix gives 123456/0800; a NULL prefix also takes the ELSE branch because
            ' len(NULL) is NULL. The LEFT JOIN keeps items that have no contact, with Nazev_Firmy
            ' left NULL.
            strQry = "SELECT   BANKA_Prikazy_Polozky.ID, " & _
             "							ID_Prikaz,  " & _
             "							ID_TypLokace,   " & _
             "							CASE WHEN len(Zdroj_Ucet_Predcisli) > 0 THEN " & _
             "Zdroj_Ucet_Predcisli + '-' + Zdroj_Ucet_Cislo + '/' + Zdroj_Ucet_KodBanky " & _
             "ELSE " & _
             "Zdroj_Ucet_Cislo + '/' + Zdroj_Ucet_KodBanky END AS Ucet_Zdroj,  " & _
             "							v_KONTAKTY_Nazev.Nazev as Nazev_Firmy, " & _
             "							CASE WHEN len(Cil_Ucet_Predcisli) > 0 THEN " & _
             "Cil_Ucet_Predcisli + '-' + Cil_Ucet_Cislo + '/' + Cil_Ucet_KodBanky " & _
             "ELSE " & _
             "Cil_Ucet_Cislo + '/' + Cil_Ucet_KodBanky END AS Ucet_Cil,  " & _
             "							Castka,  " & _
             "							Mena,  " & _
             "							VariabilniSymbol,  " & _
             "							KonstantniSymbol,  " & _
             "							SpecifickySymbol,  " & _
             "							ZpravaPrijemci ,  " & _
             "							Poznamka  " & _
             "FROM				" & _
             "BANKA_Prikazy_Polozky " & _
             "							LEFT OUTER JOIN  " & _
             "							v_KONTAKTY_Nazev ON BANKA_Prikazy_Polozky.ID_Kontakt =   " & _
             "							v_KONTAKTY_Nazev.ID  " & _
             "WHERE				" & _
             "ID_Prikaz=" & iIDPrikaz

            ' Po změně možnost Full Text Search musíme vyhledávaný text převést do SQL formy
            strQry = IxlezaCaptionSublist1.SQL_GetTextQry(strQry)

            ' Wrapping the searched query as a derived table lets the ORDER BY be appended
            ' whatever text the search step produced; the newest IDs come first.
            strQry = "SELECT * from (" & strQry & ") DTBLORDER ORDER BY ID Desc "

            ' Provedu načtení dat
            Grd.LoadData(strQry, True)

            ' The reload can change the selection, so the Edit and Delete buttons are recomputed.
            Set_Tlacitka()
        Catch ex As Exception
            ' Errors are reported, not rethrown, so execution still reaches the cursor reset
            ' below.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MainForm.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Inicializace layoutu panelu
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Global.Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText

            'Nastavení velikosti sloupů v gridu
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            ' Skrytí sloupců
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Columns 0 to 2 are hidden by position, which in the query's order are ID, ID_Prikaz
            ' and ID_TypLokace; reordering the SELECT list changes which columns are hidden.
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            ' Ucet_Zdroj stays hidden, but later lines still caption and format it by name, so the
            ' query must keep returning it.
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Zdroj").Hidden = True





            ' Popisky sloupců podle slovníku kolon
            ' Pokud je potřeba podívat se do sys_ColName => DSN název tabulky != XML název kolon
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(132) & vbNewLine & _
            Translator.LocalizedString(133)
            ' Each caption joins two localized parts with a line break, which fits the two header
            ' lines set by ColHeaderLines at the end of this handler.
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Zdroj").Header.Caption = Translator.LocalizedString(134) & vbNewLine & _
            Translator.LocalizedString(135)
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Cil").Header.Caption = Translator.LocalizedString(136) & vbNewLine & _
            Translator.LocalizedString(137)
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(138)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(139) & vbNewLine & _
            Translator.LocalizedString(140)
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Header.Caption = Translator.LocalizedString(141) & vbNewLine & _
            Translator.LocalizedString(142)
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Header.Caption = Translator.LocalizedString(143) & vbNewLine & _
            Translator.LocalizedString(144)
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Header.Caption = Translator.LocalizedString(145) & vbNewLine & _
            Translator.LocalizedString(146)
            Grd.DisplayLayout.Bands(0).Columns("ZpravaPrijemci").Header.Caption = Translator.LocalizedString(147) & vbNewLine & _
            Translator.LocalizedString(148)
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(149)


            ' Formátování kolon
            ' Pokud je potřeba podívat se do sys_ColName => DSN název tabulky != XML název kolon
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Zdroj").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Cil").Format = ""
            ' Groups thousands with literal spaces, e.g. 1234567.5 shows as 1 234 567.50, with the
            ' decimal separator taken from the current culture.
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Format = ""
            ' For numeric values this pads to at least four digits, e.g. 308 shows as 0308.
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Format = "#0000"
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("ZpravaPrijemci").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""

            ' Zarovnání obsahu buňky
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Zdroj").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Cil").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("ZpravaPrijemci").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = HAlign.Left

            ' Nastavení šířky sloupců
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("Ucet_Cil").Width = 180
            Grd.DisplayLayout.Bands(0).Columns("Castka").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 40
            Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("ZpravaPrijemci").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Width = 150


            ' Nastavení vlastníhoho footeru
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' Sums Castka over the rows. Summaries(0) below refers to this entry, which holds only
            ' because Clear runs just before it; Clear also prevents duplicate summaries when the
            ' layout is initialized again.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.Center)
            ' A vycentrujeme . . .
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Uses the same digit grouping as the Castka column so the total matches the cells.
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(0).SummaryPositionColumn = Grd.DisplayLayout.Bands(0).Columns("Castka")

            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None


            ' Ukázka náhledu na kolonu
            ' Kolona, ze které se převezme náhled
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"

            ' Povolení náhledu sloupce
            e.Layout.Bands(0).AutoPreviewEnabled = True

            ' Maximální počet radek náhledu na sloupec
            e.Layout.Bands(0).AutoPreviewMaxLines = 1

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White

            ' Povolení filtrování tabulky
            e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True

            e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            ' Předefinování hlavičky sloupce na dva řádky
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Runs after all the defaults above, so any settings it loads for this layout key are
            ' not overwritten by them.
            Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "POLOZKY_PRIKAZU_V_7_1_267")


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try


    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete are enabled only when at least one row is selected; both act on
        ' Selected.Rows(0), the first selected row, even when several rows are selected.
        If Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

#Region "Toolbar"

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Dispatches by tool key; only Edit, Add, Delete and Aktualizovat go through the reload
        ' path, directly or inside the called method.
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()
            Case "Kontakt"

            Case "Add"
                Add()
            Case "Delete"
                Delete()
            Case "Import"
                Import()
        End Select
    End Sub

    Public Sub Add()
        'AddPrikazPolozka
        If Not iLocked Then
            ' A new ID is requested from NewID before the dialog opens and is passed with the
            ' parent order and the add mode; the grid reloads only when the dialog returns OK.
            Dim frm As New AddPrikazPolozka(NewID("BANKA_Prikazy_Polozky"), iIDPrikaz, Ixleza.Controls.Enums.OpenModeList.oclAdd)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Else
            MsgboxTranslated(Translator.LocalizedString(397), MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    Public Sub Edit()
        If Not iLocked Then
            Try
                ' Opens the dialog in edit mode for the first selected row's ID; any exception
                ' here, including the one raised when no row is selected, goes to ErrorHandler.
                Dim frmx As New AddPrikazPolozka(Grd.Selected.Rows(0).Cells("ID").Value, iIDPrikaz, Ixleza.Controls.Enums.OpenModeList.oclEdit)

                If frmx.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
        Else
            MsgboxTranslated(Translator.LocalizedString(398), MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    Public Sub Delete()
        If Not iLocked Then
            ' Any answer other than Yes leaves the method without deleting.
            If MsgboxTranslated(Translator.LocalizedString(399), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Dim Rec As Recordset
            Rec = New Recordset
            ' Executes the DELETE through an ADO Recordset on the current connection, removing
            ' only the first selected row, and then reloads the grid.
            Rec.Open("DELETE BANKA_Prikazy_Polozky where ID=" & Grd.Selected.Rows(0).Cells("ID").Value, mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Nacist()
        Else
            MsgboxTranslated(Translator.LocalizedString(398), MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub Import()
        Dim iIDOD As Integer
        Dim iIDDO As Integer
        ' The returned value is used as the source order ID; anything not above zero skips the
        ' import entirely.
        iIDOD = NETCore.Banka.BankovniPrikaz.GetInterface.List
        iIDDO = iIDPrikaz
        If iIDOD > 0 Then
            Dim rec1 As Recordset
            Dim rec2 As Recordset

            rec1 = New Recordset
            rec2 = New Recordset
            rec1.Open("SELECT * FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=" & iIDOD, mdCurrent.ADO, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockReadOnly)

            While Not rec1.EOF
                ' Each source item gets a fresh ID from NewID, and fields are written only when
                ' this select returns a row, so the copy relies on a row with that ID already
                ' existing.
                rec2.Open("SELECT * FROM BANKA_Prikazy_Polozky WHERE ID=" & NewID("BANKA_Prikazy_Polozky"), mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If Not rec2.EOF Then
                    ' Copying starts at index 1 to skip field 0, which keeps the new row's own ID
                    ' as long as ID is the table's first column. ID_Prikaz is then redirected to
                    ' the target order and Castka reset to zero, so importing an order with three
                    ' items adds three rows with the same accounts and symbols but zero amounts.
                    For i = 1 To rec1.Fields.Count - 1
                        rec2.Fields(i).Value = rec1.Fields(i).Value
                    Next
                    rec2.Fields("ID_Prikaz").Value = iIDDO

                    rec2.Fields("Castka").Value = 0.0

                    rec2.Update()
                End If
                ' Closed on every pass so the same Recordset can be reopened for the next new ID.
                rec2.Close()

                rec1.MoveNext()
            End While
            rec1.Close()
            rec1 = Nothing
            ' Reloads only when an import ran.
            Nacist()
        End If
    End Sub

#End Region

    Private Sub CopyRecord()

    End Sub

    ''' <summary>
    ''' A search from the caption bar reloads the grid, and Nacist applies the search text through
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Keeps the Edit and Delete buttons in step with the current selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Edit from the grid follows the same lock check and first-selected-row rule as the toolbar
    ''' Edit button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()

    End Sub
End Class
