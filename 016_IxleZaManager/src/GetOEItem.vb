' Lets the user pick one partner OE price-list row whose OE number starts with a given search
' prefix. The query runs as soon as the form is built, and its results load into the grid. When
' the grid builds its layout, it hides the key columns and sets captions, formats and widths. As
' each row loads, the grid adds an icon to rows that match a stock product. Validation stops the
' form from accepting when no row is selected.
Imports Ixleza.Controls.UI
Imports Ixleza.Controls
Imports Core
Imports Infragistics.Win.UltraWinGrid

Public Class GetOEItem
    Inherits Ixleza.Controls.NForm
#Region "Deklarace"
    'zmenna do ktere se bude ukladat filtr hledaneho vyrazu
    Private Search As String = ""
#End Region
    Public Sub New(ByVal Search As String)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must be assigned before Nacist runs, because the query is built from Me.Search.
        Me.Search = Search
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            Dim SQL As String = ""
            ' IDSkupina is -1 when no product matches. InSystem is 1 only for a matched product
            ' with a positive ID. InSystemIco is an empty placeholder column that the grid later
            ' fills with an icon.
            SQL += "SELECT	SYSTEM_Kontakty_CenikOE.ID , " & _
                   "		SYSTEM_Kontakty_CenikOE.ID_Partner, " & _
                   "		isnull(Skupiny.ID,-1) as IDSkupina, " & _
                   "		CASE WHEN isnull(Skupiny.ID,0) > 0 THEN 1 ELSE 0 END as InSystem, " & _
                   "		'' as InSystemIco, " & _
                   "		SYSTEM_Kontakty_CenikOE.OENumber, " & _
                   "		SYSTEM_Kontakty_CenikOE.OEBrand, " & _
                   "		SYSTEM_Kontakty_CenikOE.OEName, " & _
                   "		SYSTEM_Kontakty_CenikOE.SortGroup, " & _
                   "		SYSTEM_Kontakty_CenikOE.SortSubgroup, " & _
                   "		SYSTEM_Kontakty_CenikOE.SortSortiment, " & _
                   "		SYSTEM_Kontakty_CenikOE.WHQty as Skladem,  " & _
                   "		v_KONTAKTY_Nazev.Nazev as Dodavatel,  " & _
                   "		SYSTEM_Kontakty_CenikOE.WHName as Sklad,  " & _
                   "		SYSTEM_Kontakty_CenikOE.BuyPrice1, " & _
                   "		SYSTEM_Kontakty_CenikOE.BuyPrice2, " & _
                   "		SYSTEM_Kontakty_CenikOE.SellPrice, " & _
                   "		SYSTEM_Kontakty_CenikOE.DateUpdated "
            ' The left joins keep price-list rows that have no supplier name or matching product.
            ' The product match needs both the code and the brand to be equal. If several products
            ' share a code and brand, the price-list row appears once for each of them.
            SQL += "FROM	SYSTEM_Kontakty_CenikOE with (nolock) " & _
                   "		LEFT JOIN " & _
                   "		v_KONTAKTY_Nazev  with (nolock)  ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty_CenikOE.ID_Partner " & _
                   "		LEFT JOIN " & _
                   "		SKLAD_Produkty  Skupiny with (nolock)  ON Skupiny.Kod_Zbozi=SYSTEM_Kontakty_CenikOE.OENumber AND Skupiny.TecDoc_BrandName=SYSTEM_Kontakty_CenikOE.OEBrand "

            ' Doubling single quotes keeps the search text inside the SQL literal. For example,
            ' AB'1 becomes 'AB''1%'. The trailing % turns the filter into a prefix match.
            SQL += "WHERE	OENumber Like '" & Replace(Me.Search, "'", "''") & "%' "
            ' Wrapping the query as a derived table applies TOP and ORDER BY to the whole joined
            ' result. At most 1000 rows come back, sorted by OE number.
            SQL = "SELECT TOP 1000 * FROM (" & SQL & ") DTBL ORDER BY	OENumber "

            IxleZaGrid1.LoadData(SQL, True)

        Catch ex As System.Exception
            ' A failed query is reported here instead of being thrown, so the form still opens.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Setting Valid to False keeps the form open until the user selects a row. The message text
    ''' comes from a translation key, with the Czech string as its default.
    ''' </summary>
    Private Sub GetOEItem_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If IxleZaGrid1.Selected.Rows.Count = 0 Then
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "NotSelectedItem", "Není vybrán žádný záznam."), MsgBoxStyle.Information)
            Valid = False
        End If
    End Sub
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)

            ' These positions follow the SELECT order: ID, ID_Partner, IDSkupina, InSystem.
            ' Reordering the query changes which columns are hidden.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns("SortGroup").Hidden = True
            .Columns("SortSubgroup").Hidden = True
            .Columns("SortSortiment").Hidden = True

            .Columns("OENumber").Header.Caption = "OE" & vbNewLine & "číslo"
            .Columns("OEBrand").Header.Caption = "OE" & vbNewLine & "výrobce"
            .Columns("OEName").Header.Caption = "OE" & vbNewLine & "název"

            .Columns("SortGroup").Header.Caption = "Skupina"
            .Columns("SortSubgroup").Header.Caption = "Podskupina"
            .Columns("SortSortiment").Header.Caption = "Sortiment"

            .Columns("Skladem").Header.Caption = "Skladem" & vbNewLine & "MJ"
            .Columns("Dodavatel").Header.Caption = "Dodavatel"
            .Columns("Sklad").Header.Caption = "Sklad"
            .Columns("BuyPrice1").Header.Caption = "NC 1"
            .Columns("BuyPrice2").Header.Caption = "NC 2"
            .Columns("SellPrice").Header.Caption = "Prodejní" & vbNewLine & "cena"
            .Columns("DateUpdated").Header.Caption = "Datum" & vbNewLine & "(aktualizace)"

            ' Stock quantity shows two decimals, and prices show three decimals with grouped
            ' thousands.
            .Columns("Skladem").Format = "#0.00"
            .Columns("BuyPrice1").Format = "# ### ##0.000"
            .Columns("BuyPrice2").Format = "# ### ##0.000"
            .Columns("SellPrice").Format = "# ### ##0.000"
            .Columns("DateUpdated").Format = "dd.MM.yyyy HH:mm"

            .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("BuyPrice1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("BuyPrice2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("SellPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DateUpdated").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns("OENumber").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("OENumber").Width = 110
            .Columns("OEBrand").Width = 100
            .Columns("OEName").Width = 120

            .Columns("Skladem").Width = 70
            .Columns("Dodavatel").Width = 100
            .Columns("Sklad").Width = 70
            .Columns("BuyPrice1").Width = 80
            .Columns("BuyPrice2").Width = 70
            .Columns("SellPrice").Width = 70
            .Columns("DateUpdated").Width = 70

            .Columns("OENumber").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("BuyPrice1").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("SellPrice").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' The icon column has no caption, only a header image. VisiblePosition 2 moves it to
            ' the front of the visible columns, and its width is locked at 25.
            .Columns("InSystemIco").Header.Caption = ""
            .Columns("InSystemIco").Header.Appearance.Image = My.Resources.Document_Disabled16
            .Columns("InSystemIco").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("InSystemIco").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("InSystemIco").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("InSystemIco").Header.VisiblePosition = 2
            .Columns("InSystemIco").Width = 25
            .Columns("InSystemIco").MinWidth = 25
            .Columns("InSystemIco").MaxWidth = 25
            .Columns("InSystemIco").LockedWidth = True

        End With
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Try
            ' The shared appearance is created once, on the first row, and reused for every later
            ' row.
            If IxleZaGrid1.DisplayLayout.Appearances.Exists("OEInSystem") = False Then
                Dim Appearance1 As New Infragistics.Win.Appearance("OEInSystem")
                Appearance1.Image = My.Resources.Document_16
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance1)
            End If
            ' Concatenating with an empty string lets a null value read as 0 in Val. Rows that are
            ' not 1 keep the plain, empty icon cell.
            If Val(e.Row.Cells("InSystem").Value & "") = 1 Then
                e.Row.Cells("InSystemIco").Appearance = IxleZaGrid1.DisplayLayout.Appearances.Item("OEInSystem")
            End If
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
