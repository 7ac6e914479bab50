' Lists received-goods lines with a quantity discrepancy or damage in an Infragistics grid, summed
' per product and supplier. Nacist is run by the find bar's Find event or by outside callers. It
' builds a grouped SQL query, lets the find bar add the user's filter, wraps the result in an
' outer filter and binds it as a DataTable. The grid's InitializeLayout then sets captions,
' alignment and formats by column name, and InitializeRow colours the difference cell of each row.
' Toolbar clicks, double-clicks and Enter are routed to Add, Edit, Delete or the grid exporter.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient

Public Class Prijem_Chyby_Seskupeni
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The find bar is given three searchable columns with localized labels, "&lt;ALL&gt;" as the
    ''' second argument, and Datum as the date column. All four names are columns selected in the
    ''' inner derived table DTBL of Nacist, whose query text the find bar later rewrites.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AxFindBar1.Init_FindBar("Nazev_Firmy:" + Translator.LocalizedString(1472) + ";Kod_Zbozi:" + Translator.LocalizedString(1473) + ";Nazev:" + Translator.LocalizedString(1474), "<ALL>", "Datum:" + Translator.LocalizedString(1475), "Datum")

    End Sub
    ''' <summary>
    ''' Both this control and the main form show a wait cursor. DoEvents runs around each cursor
    ''' change so it is painted before the blocking query. The cursors are reset after the Try
    ''' block, so they are restored whether the load succeeds or the error handler receives the
    ''' exception.
    ''' </summary>
    Public Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            ' The inner table DTBL joins receipt lines to product, document and company. The user
            ' join is a left outer join, so lines without a user are kept. A line is kept only if
            ' list price minus invoice price (nulls as 0) is nonzero, or MJ_Rozdil is nonzero, or
            ' MJ_Poskozeno is above 0. The outer part sums the quantities per product, company,
            ' code and name. Count(ID_Doklad) counts the matching lines, not distinct documents.
            Dim SQL_Text As String = _
            "SELECT       ID_Produkt, "& _
             "              Nazev_Firmy, "& _
             "              Kod_Zbozi, "& _
             "              Nazev, "& _
             "              sum(MJ_Fakturace) as MJ_Fakturace, "& _
             "              sum(MJ_Dodano) as MJ_Dodano ,"& _
             "              sum(MJ_Rozdil) as MJ_Rozdil ,"& _
             "              sum(MJ_Poskozeno) as MJ_Poskozeno, "& _
             "              Count(ID_Doklad) as Pocet_Dokladu "& _
             "          FROM (SELECT       dbo.DOKLADY_Prejimka.ID, "& _
             "           dbo.DOKLADY_Prejimka.ID_Doklad,  "& _
             "           dbo.DOKLADY_Prejimka.ID_Polozka,  "& _
             "           dbo.DOKLADY_Prejimka.ID_Produkt,  "& _
             "           dbo.DOKLADY_Prejimka.Cena_IDZdroj,  "& _
             "           dbo.DOKLADY_Prejimka.Poznamka ,  "& _
             "           DOKLADY.Cislo_Dokladu ,  "& _
             "           DOKLADY.Datum ,  "& _
             "           std_NazevFirmy.Nazev_Firmy ,  "& _
             "           dbo.std_Produkty.Kod_Zbozi,  "& _
             "           dbo.std_Produkty.Nazev_Polozky as Nazev,  "& _
             "           dbo.DOKLADY_Prejimka.MJ_Fakturace,  "& _
             "           dbo.DOKLADY_Prejimka.MJ_Dodano,  "& _
             "           dbo.DOKLADY_Prejimka.MJ_Rozdil,  "& _
             "           isnull(dbo.DOKLADY_Prejimka.MJ_Poskozeno,0) as MJ_Poskozeno ,  "& _
             "           dbo.DOKLADY_Prejimka.Cena_Fakturace,  "& _
             "           dbo.DOKLADY_Prejimka.Cena_Cenik ,  "& _
             "           '' as Cena_Zdroj ,  "& _
             "           (isnull(dbo.DOKLADY_Prejimka.Cena_Cenik,0) - isnull(dbo.DOKLADY_Prejimka.Cena_Fakturace,0)) as Cena_Rozdil ,  "& _
             "           0.0 as Cena_Rozdil_Procenta ,  "& _
             "           dbo.std_Uzivatele.Uzivatel  "& _
             "FROM       dbo.std_Produkty INNER JOIN  "& _
             "          dbo.DOKLADY_Prejimka ON dbo.std_Produkty.ID = dbo.DOKLADY_Prejimka.ID_Produkt  "& _
             "           INNER JOIN  "& _
             "          DOKLADY ON dbo.DOKLADY_Prejimka.ID_Doklad = DOKLADY.ID  "& _
             "          INNER JOIN  "& _
             "          std_NazevFirmy ON DOKLADY.ID_Kontakt = std_NazevFirmy.ID  "& _
             "          LEFT OUTER JOIN  "& _
             "          dbo.std_Uzivatele ON dbo.DOKLADY_Prejimka.ID_Uzivatel = dbo.std_Uzivatele.ID "& _
             "WHERE     ((isnull(dbo.DOKLADY_Prejimka.Cena_Cenik, 0) - isnull(dbo.DOKLADY_Prejimka.Cena_Fakturace, 0)) <> 0 OR "& _
             "           MJ_Rozdil<>0 OR MJ_Poskozeno>0) "& _
             ") DTBL " & _
             " " & _
             "GROUP BY  "& _
             "ID_Produkt, "& _
             "              Nazev_Firmy, "& _
             "              Kod_Zbozi, "& _
             "              Nazev "
            ' The find bar rewrites the query text with the user's current filter. The wrapper
            ' then keeps only groups whose summed damage or summed difference is nonzero. Example:
            ' two lines for one product and company with MJ_Rozdil -2 and +2 and no damage sum to
            ' 0, so the group is dropped even though each line passed the inner filter. A group
            ' whose lines only differ in price is also dropped here.
            SQL_Text = Me.AxFindBar1.SQL_GetTextQry(SQL_Text)
            SQL_Text = "select * from (" + SQL_Text + ") DTBLEND where MJ_Poskozeno<>0 OR MJ_Rozdil<>0 "
            Dim Cmd As New SqlClient.SqlCommand(SQL_Text, Core.NETCore.Database.Connection)
            Dim DTBL As New DataTable
            ' Load reads every row from the reader before the table is bound. If ExecuteReader
            ' throws, the Close call below is skipped and control goes straight to the error
            ' handler.
            DTBL.Load(Cmd.ExecuteReader)
            Me.Grd.DataSource = DTBL
            Core.NETCore.Database.Close(Cmd)
            ' Refreshing with FireInitializeRow raises InitializeRow again for every row, so the
            ' colouring in Grd_InitializeRow is applied to the freshly bound data.
            Me.Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Columns are looked up by the names the query returns. If a name is missing, the exception is
    ''' swallowed by the empty Catch and every setting after it is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ' Column 0 is ID_Produkt, because it comes first in the outer SELECT list.
            e.Layout.Bands(0).Columns(0).Hidden = True 'ID
            e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(633)
            ' Two-line captions join two localized strings with CR LF.
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(634) + Chr(13) + Chr(10) + Translator.LocalizedString(635)
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(636) + Chr(13) + Chr(10) + Translator.LocalizedString(637)


            e.Layout.Bands(0).Columns("MJ_Fakturace").Header.Caption = Translator.LocalizedString(638) + Chr(13) + Chr(10) + Translator.LocalizedString(639)
            e.Layout.Bands(0).Columns("MJ_Dodano").Header.Caption = Translator.LocalizedString(640) + Chr(13) + Chr(10) + Translator.LocalizedString(641)
            e.Layout.Bands(0).Columns("MJ_Rozdil").Header.Caption = Translator.LocalizedString(642) + Chr(13) + Chr(10) + Translator.LocalizedString(643)
            e.Layout.Bands(0).Columns("MJ_Poskozeno").Header.Caption = Translator.LocalizedString(644) + Chr(13) + Chr(10) + Translator.LocalizedString(645)
            e.Layout.Bands(0).Columns("Pocet_Dokladu").Header.Caption = Translator.LocalizedString(646) + Chr(13) + Chr(10) + Translator.LocalizedString(647)

            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("MJ_Fakturace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Poskozeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Pocet_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            ' "#0" shows whole numbers, so fractional quantity sums are displayed rounded.
            e.Layout.Bands(0).Columns("MJ_Fakturace").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Dodano").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Rozdil").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Poskozeno").Format = "#0"
            e.Layout.Bands(0).Columns("Pocet_Dokladu").Format = "#0"

        Catch
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' A negative summed difference is shown in crimson and a positive one in green. A zero
            ' difference leaves the cell's colour as it is. Any exception during the comparison is
            ' swallowed by the empty Catch.
            If e.Row.Cells("MJ_Rozdil").Value < 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Drawing.Color.Crimson
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Drawing.Color.Crimson
            ElseIf e.Row.Cells("MJ_Rozdil").Value > 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Drawing.Color.Green
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Drawing.Color.Green
            End If
        Catch
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' The tool key chooses the action. Export passes the whole grid to the shared
        ' DataExporter.
        Select Case e.Tool.Key
            Case "Doklad"

            Case "Add"
                Add()

            Case "Edit"
                Edit()

            Case "Delete"
                Delete()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    Private Sub Delete()
    End Sub

    Private Sub Add()
    End Sub

    Private Sub Edit()
    End Sub

    ''' <summary>
    ''' Each search from the find bar reloads the grid with the new filter.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    ''' <summary>
    ''' Exports the grid the same way as the toolbar's Export key.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim This_Grd As Infragistics.Win.UltraWinGrid.UltraGrid
        This_Grd = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        'Get the element that was double-clicked    
        Dim element As Infragistics.Win.UIElement
        ' LastElementEntered is the UI element the mouse last moved over, which is taken as the
        ' element that was double-clicked.
        element = This_Grd.DisplayLayout.UIElement.LastElementEntered
        'See if element belongs to a row    
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = CType(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' The clicked element may be a cell or another child of a row, so the row is found by
            ' walking up the ancestors. Headers and empty grid area have no row ancestor, and the
            ' double-click is ignored.
            row = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If row Is Nothing Then
                ' its not any kind of row    
                Exit Sub
            End If
        End If

        ' Edit is reached only when the double-click landed inside a row.
        Edit()
    End Sub

    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        ' Character code 13 is the Enter key, which acts like a double-click on the selected row.
        If Asc(e.KeyChar) = 13 Then
            Edit()
        End If
    End Sub
End Class
