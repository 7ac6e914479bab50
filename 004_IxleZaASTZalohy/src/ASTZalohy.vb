' A Windows Forms list screen for AST_Karty records, showing quantities and balance values
' alongside product code, item name and supplier in an Infragistics grid. Nacist builds a base SQL
' query, passes it through the find bar, fills a DataSet and binds it to the grid, which in turn
' raises InitializeLayout to set captions, formats, order, widths and footer totals. A search in
' the find bar re-runs Nacist, and double-clicking a row opens ASTZaloha for the selected record
' through Edit.
Imports System.Reflection
Imports Infragistics.Win
#Region " Class ASTZalohy "

Partial Public Class ASTZalohy
#Region " PROPERTIES "
  
#End Region

#Region " FIELDS "
#End Region

#Region " EVENTS "
 
#End Region

#Region " INHERITED PROPERTIES AND EVENTS AND METHODS "
#End Region

#Region " CONSTRUCTOR AND LOAD "


    ''' <summary>
    ''' InitializeComponent must run first because it creates AxFindBar1; the find bar then gets its
    ''' searchable query columns, each paired with display text, plus the date column used for date
    ''' filtering.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AxFindBar1.Init_FindBar("Kod_Zbozi:Skladové číslo;Nazev:Název položky;Dodavatel:Dodavatel", "<ALL>", _
                                "Datum:Datum", "Datum")
    End Sub

#End Region


#Region " METHODS "

    ''' <summary>
    ''' Loads the grid contents; called from the find bar's Find event, so every search rebuilds the
    ''' whole DataSet rather than filtering the rows already loaded.
    ''' </summary>
    Public Sub Nacist()
        Try

            Dim SqlStr As String
            ' LEFT JOINs keep every card even when the product, subproduct, name or supplier row
            ' is missing, leaving those columns null. The supplier ID comes from the product (PK),
            ' but the supplier name comes through the subproduct (PPK). Column order matters: ID
            ' and ID_Dodavatel must stay first because InitializeLayout hides columns 0 and 1 by
            ' index.
            SqlStr = "SELECT  " & _
                    "AST_Karty.ID  ,         " & _
                    "PK.ID_Dodavatel,         " & _
                    "PK.Kod_Zbozi ,         " & _
                    "SKLAD_CIS_Nazvy.Nazev,         " & _
                    "v_KONTAKTY_Nazev.Dodavatel_Zkratka,         " & _
                    "v_KONTAKTY_Nazev.Nazev as Dodavatel,         " & _
                    "AST_Karty.MJ_Nakup ,         " & _
                    "AST_Karty.MJ_Prodej ,         " & _
                    "AST_Karty.MJ_Vraceni_Zakaznik ,         " & _
                    "AST_Karty.MJ_Vraceni_Dodavatel ,         " & _
                    "AST_Karty.MJ_Zustatek,          " & _
                    "AST_Karty.Hodnota_Zustatek " & _
                "FROM    AST_Karty         " & _
                    "LEFT JOIN         " & _
                    "SKLAD_Produkty PK ON AST_Karty.IDProdukt = PK.ID         " & _
                    "LEFT JOIN         " & _
                    "SKLAD_Produkty PPK ON AST_Karty.IDPodprodukt = PPK.ID         " & _
                    "LEFT JOIN         " & _
                    "SKLAD_CIS_Nazvy ON PK.ID_Nazev = SKLAD_CIS_Nazvy.ID         " & _
                    "LEFT JOIN         " & _
                    "v_KONTAKTY_Nazev ON PPK.ID_Dodavatel = v_KONTAKTY_Nazev.ID  "

            ' The base query has no WHERE clause; the find bar receives it and returns the text
            ' actually executed, so any filtering comes from there.
            SqlStr = AxFindBar1.SQL_GetTextQry(SqlStr)


            Dim SqlAdapter As SqlClient.SqlDataAdapter
            Dim Data As New DataSet
            SqlAdapter = New SqlClient.SqlDataAdapter(SqlStr, Core.NETCore.Database.Connection)
            SqlAdapter.Fill(Data, "Tbl")
            Core.NETCore.Database.Close(SqlAdapter)

            ' Binding raises the grid's InitializeLayout, so layout and summaries are reapplied
            ' after every load.
            Grd.SetDataBinding(Data, "Tbl")

        Catch ex As Exception
            ' On any failure the grid keeps its previous binding and the error goes to the shared
            ' handler together with this method's info.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
 
    ''' <summary>
    ''' Opens the detail only when the double-click landed on a data row; clicks on headers, the
    ''' footer or empty space find no RowUIElement and are ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As UltraWinGrid.UltraGrid = CType(sender, UltraWinGrid.UltraGrid)
        Dim Obj As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowEl As UltraWinGrid.RowUIElement
        If TypeOf Obj Is UltraWinGrid.RowUIElement Then
            rowEl = CType(Obj, UltraWinGrid.RowUIElement)
        Else
            ' A click on a cell hits a child element, so the row is found by walking up its
            ' ancestors.
            rowEl = CType(Obj.GetAncestor(GetType(UltraWinGrid.RowUIElement)), UltraWinGrid.RowUIElement)
        End If
        If rowEl Is Nothing Then Exit Sub

        ' Edit reads the selected row, not the row hit here, so this relies on the click having
        ' already selected that row.
        Edit()
    End Sub

    ''' <summary>
    ''' Runs on each binding made by Nacist, so everything here must be safe to apply repeatedly.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Bands(0).ColHeaderLines = 2
        ' Hidden by position: these are the ID and ID_Dodavatel columns from the SELECT list.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        ' The CR+LF splits each caption over the two header lines set above.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Skladové" & Chr(13) & Chr(10) & "číslo"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název" & Chr(13) & Chr(10) & "položky"
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Header.Caption = "Dodavatel" & Chr(13) & Chr(10) & "(zkratka)"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("MJ_Nakup").Header.Caption = "Nákup" & Chr(13) & Chr(10) & "MJ"
        e.Layout.Bands(0).Columns("MJ_Prodej").Header.Caption = "Prodej" & Chr(13) & Chr(10) & "MJ"
        e.Layout.Bands(0).Columns("MJ_Vraceni_Zakaznik").Header.Caption = "Vráceno" & Chr(13) & Chr(10) & "zákazníkem"
        e.Layout.Bands(0).Columns("MJ_Vraceni_Dodavatel").Header.Caption = "Vráceno" & Chr(13) & Chr(10) & "dodavateli"
        e.Layout.Bands(0).Columns("MJ_Zustatek").Header.Caption = "Aktuální" & Chr(13) & Chr(10) & "zůstatek"
        e.Layout.Bands(0).Columns("Hodnota_Zustatek").Header.Caption = "Aktuální" & Chr(13) & Chr(10) & "hodnota"

        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("MJ_Nakup").Format = "#0"
        e.Layout.Bands(0).Columns("MJ_Prodej").Format = "#0"
        e.Layout.Bands(0).Columns("MJ_Vraceni_Zakaznik").Format = "#0"
        e.Layout.Bands(0).Columns("MJ_Vraceni_Dodavatel").Format = "#0"
        e.Layout.Bands(0).Columns("MJ_Zustatek").Format = "#0"
        ' Groups thousands with spaces and keeps two decimals, e.g. 1234567.5 shows as "1 234
        ' 567.50", with the decimal separator taken from the current culture.
        e.Layout.Bands(0).Columns("Hodnota_Zustatek").Format = "# ### ##0.00"


        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("MJ_Nakup").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Prodej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Vraceni_Zakaznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Vraceni_Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Hodnota_Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Moves the supplier abbreviation ahead of the item name, unlike the SELECT order.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("MJ_Nakup").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("MJ_Prodej").Header.VisiblePosition = 6

        e.Layout.Bands(0).Columns("MJ_Vraceni_Zakaznik").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("MJ_Vraceni_Dodavatel").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("MJ_Zustatek").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Hodnota_Zustatek").Header.VisiblePosition = 10

        e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 100
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Width = 60
        e.Layout.Bands(0).Columns("Nazev").Width = 200
        e.Layout.Bands(0).Columns("Dodavatel").Width = 200
        e.Layout.Bands(0).Columns("MJ_Nakup").Width = 80
        e.Layout.Bands(0).Columns("MJ_Prodej").Width = 80
        e.Layout.Bands(0).Columns("MJ_Vraceni_Zakaznik").Width = 80
        e.Layout.Bands(0).Columns("MJ_Vraceni_Dodavatel").Width = 80
        e.Layout.Bands(0).Columns("MJ_Zustatek").Width = 80
        e.Layout.Bands(0).Columns("Hodnota_Zustatek").Width = 100

        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]


        ' Clearing first matters because this handler runs again on every reload; without it each
        ' search would add another pair of totals. The indexes 0 and 1 used below rely on this add
        ' order.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Grd.DisplayLayout.Bands(0).Summaries.Add("Zůstatek celkem", UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("MJ_Zustatek"), UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries.Add("Hodnota celkem", UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Hodnota_Zustatek"), UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Footer totals use the same formats as their columns so sums read like the cells.
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:#0}"
        Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Součet : "
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

        ' Called last, after all the defaults above are set, with the grid and a fixed key string.
        AxFindBar1.LoadVzhled(Grd, "PREHLED_AST_4654654_654567893_0454")

    End Sub

    ''' <summary>
    ''' Every search from the find bar reloads the grid via Nacist.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected; otherwise opens ASTZaloha for the first selected row's
    ''' ID, shown through the form manager with this form as owner.
    ''' </summary>
    Private Sub Edit()
        If Grd.Selected.Rows.Count < 1 Then Exit Sub
        Dim Frm As New ASTZaloha(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
        Core.NETCore.UserInterface.FormManager.Show(Frm, Me)
    End Sub


#End Region


End Class
#End Region
