' Sets up the product grid's band 0 layout once, then fills in and styles each row as the grid
' creates it. Grd_InitializeLayout hides the internal columns and sets the captions, number
' formats, alignment, visible order, widths and emphasis. Grd_InitializeRow then reads prices and
' discounts from iCeny for each row, writes them into those columns and derives the _sDPH totals
' from them. It also reveals the Akce columns when a row has Akce text, dims or hides archived
' rows, and highlights the level-2 selected product. The row handler depends on the column names
' configured here and on the form's Loaded, iIDLevel and iIDLevel2Product state.
Imports Core
Imports Core.NETCore.Database
Imports IxleZa.Cross
Imports IxleZa.Cross.ShortenQuery


Partial Public Class GetPodProdukt : Inherits Ixleza.Controls.IForm
    Implements IListProducts


#Region "Grid"
    ''' <summary>
    ''' Runs when the grid binds its layout, before rows are drawn. Columns are reached both by
    ''' index and by name, so every named column must exist in the bound data or the lookup throws.
    ''' Clicking a cell selects the whole row, and only one row can be selected at a time.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        ' Zakáže filtrování ve sloupcích
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        ' Clicking a header selects the column instead of sorting, and row filtering is turned off
        ' just above, so the row order stays as the data source delivers it.
        e.Layout.Bands(0).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select

        ' Skrytí hladiny - grupovací sloupec 
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        ' ResizeAllColumns makes the grid stretch or shrink every column to fill its width, so the
        ' pixel widths set further down are starting proportions rather than final sizes.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = 10

        ' header
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Two header lines are reserved because most captions below join two strings with a CR LF
        ' pair. For example, Skladem shows LocalizedString(57) on the first line and
        ' LocalizedString(58) on the second.
        e.Layout.Bands(0).ColHeaderLines = 2

        '' Grid - Nastavení sloupců
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' The first nine columns, indexes 0 to 8, are hidden by position whatever their names are.
        ' Changing the column order in the data source therefore changes which fields disappear.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        e.Layout.Bands(0).Columns(7).Hidden = True
        e.Layout.Bands(0).Columns(8).Hidden = True
        ' These columns are hidden here but Grd_InitializeRow still fills them. Akce, Akce_Cena
        ' and Akce_Cena_sDPH are made visible again by that handler as soon as any row carries
        ' non-blank Akce text.
        e.Layout.Bands(0).Columns("AvgPrice").Hidden = True
        e.Layout.Bands(0).Columns("Sleva1").Hidden = True
        e.Layout.Bands(0).Columns("Sleva2").Hidden = True
        e.Layout.Bands(0).Columns("Sleva3").Hidden = True
        e.Layout.Bands(0).Columns("Sleva4").Hidden = True
        e.Layout.Bands(0).Columns("ZpusobVypoctu").Hidden = True
        e.Layout.Bands(0).Columns("CenaPrumer").Hidden = True
        e.Layout.Bands(0).Columns("CenaMarze").Hidden = True
        e.Layout.Bands(0).Columns("CenaMarzeProcenta").Hidden = True
        e.Layout.Bands(0).Columns("CenaMarzeProcentaPC").Hidden = True
        e.Layout.Bands(0).Columns("Akce").Hidden = True
        e.Layout.Bands(0).Columns("Akce_Cena").Hidden = True
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").Hidden = True
        e.Layout.Bands(0).Columns("OnlineSupplierWS").Hidden = True
        e.Layout.Bands(0).Columns("OnlineSupplierWSType").Hidden = True
        e.Layout.Bands(0).Columns("ID_Dodavatel").Hidden = True

        'Nastaveni nazvu vypocitanych sloupcu
        e.Layout.Bands(0).Columns("Poradi").Header.Caption = Translator.LocalizedString(54)
        ' Most captions come from Translator.LocalizedString, but Kod_Skupiny, CenaPrumer,
        ' MJ_Dispozice_Dodavatel and CenaMarzeProcentaPC use fixed text that does not change with
        ' the language.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(55)
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Skladem").Header.Caption = Translator.LocalizedString(57) + Chr(13) & Chr(10) + Translator.LocalizedString(58)
        e.Layout.Bands(0).Columns("MJ_Rezervace").Header.Caption = Translator.LocalizedString(59) + Chr(13) & Chr(10) + Translator.LocalizedString(60)
        e.Layout.Bands(0).Columns("MJ_Dispozice").Header.Caption = Translator.LocalizedString(61) + Chr(13) & Chr(10) + Translator.LocalizedString(62)
        e.Layout.Bands(0).Columns("Akce").Header.Caption = Translator.LocalizedString(63)
        e.Layout.Bands(0).Columns("Akce_Cena").Header.Caption = Translator.LocalizedString(64) + Chr(13) & Chr(10) + Translator.LocalizedString(65)
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").Header.Caption = Translator.LocalizedString(66) + Chr(13) & Chr(10) + Translator.LocalizedString(67)
        e.Layout.Bands(0).Columns("Sleva1").Header.Caption = Translator.LocalizedString(68) + Chr(13) & Chr(10) + Translator.LocalizedString(69)
        e.Layout.Bands(0).Columns("Sleva2").Header.Caption = Translator.LocalizedString(70) + Chr(13) & Chr(10) + Translator.LocalizedString(71)
        e.Layout.Bands(0).Columns("Sleva3").Header.Caption = Translator.LocalizedString(72) + Chr(13) & Chr(10) + Translator.LocalizedString(73)
        e.Layout.Bands(0).Columns("Sleva4").Header.Caption = Translator.LocalizedString(74) + Chr(13) & Chr(10) + Translator.LocalizedString(75)
        e.Layout.Bands(0).Columns("Sleva").Header.Caption = Translator.LocalizedString(76) + Chr(13) & Chr(10) & "(%)"
        e.Layout.Bands(0).Columns("CenaPult").Header.Caption = Translator.LocalizedString(77) + Chr(13) & Chr(10) + Translator.LocalizedString(78)
        e.Layout.Bands(0).Columns("CenaZakaznik").Header.Caption = Translator.LocalizedString(79) + Chr(13) & Chr(10) + Translator.LocalizedString(80)
        e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = Translator.LocalizedString(81) + Chr(13) & Chr(10) + Translator.LocalizedString(82)
        e.Layout.Bands(0).Columns("CenaPult_sDPH").Header.Caption = Translator.LocalizedString(83) + Chr(13) & Chr(10) + Translator.LocalizedString(84)
        e.Layout.Bands(0).Columns("ZpusobVypoctu").Header.Caption = Translator.LocalizedString(85)
        e.Layout.Bands(0).Columns("CenaPrumer").Header.Caption = "Nákupní cena"
        e.Layout.Bands(0).Columns("CenaMarze").Header.Caption = Translator.LocalizedString(88) + Chr(13) & Chr(10) + Translator.LocalizedString(89)
        e.Layout.Bands(0).Columns("CenaMarzeProcenta").Header.Caption = Translator.LocalizedString(90) + Chr(13) & Chr(10) + Translator.LocalizedString(91)
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").Header.Caption = Translator.LocalizedString(92) + Chr(13) & Chr(10) + Translator.LocalizedString(93)
        e.Layout.Bands(0).Columns("CenaPriplatekBezDPH").Header.Caption = Translator.LocalizedString(94) + Chr(13) & Chr(10) + Translator.LocalizedString(95)
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").Header.Caption = "MJ" & Chr(13) & Chr(10) & "dodavatel"
        e.Layout.Bands(0).Columns("CenaMarzeProcentaPC").Header.Caption = "Marže" & Chr(13) & Chr(10) & "(%)"

        'Nastaveni formatu bunek
        e.Layout.Bands(0).Columns("Poradi").Format = ""
        ' An empty format string applies no formatting, so these cells show the value's default
        ' text.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        ' "#0.0" keeps one decimal place and always shows at least one integer digit. For example,
        ' 12.34 displays as 12.3 and 0 displays as 0.0.
        e.Layout.Bands(0).Columns("Skladem").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Rezervace").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Dispozice").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").Format = "#0.0"
        e.Layout.Bands(0).Columns("Akce").Format = ""
        ' "# ### ##0.00" groups digits with literal spaces and keeps two decimals. For example,
        ' 1234567.891 displays as 1 234 567.89, with the decimal mark taken from the current
        ' culture.
        e.Layout.Bands(0).Columns("Akce_Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva1").Format = "#0.0"
        e.Layout.Bands(0).Columns("Sleva2").Format = "#0.0"
        e.Layout.Bands(0).Columns("Sleva3").Format = "#0.0"
        e.Layout.Bands(0).Columns("Sleva4").Format = "#0.0"
        e.Layout.Bands(0).Columns("Sleva").Format = "#0.0"
        e.Layout.Bands(0).Columns("CenaPult").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("CenaZakaznik").Format = "# ### ##0.00"
        ' "#0" rounds to a whole number, so a DPHSazba of 21.0 shows as 21.
        e.Layout.Bands(0).Columns("DPHSazba").Format = "#0"
        e.Layout.Bands(0).Columns("CenaPult_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("ZpusobVypoctu").Format = ""
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("CenaPriplatekBezDPH").Format = "# ### ##0.00"

        'Nastaveni zarovnani
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Rezervace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Dispozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Akce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Akce_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sleva1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sleva2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sleva3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sleva4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sleva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaPult").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaZakaznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaPult_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ZpusobVypoctu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("CenaPrumer").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaMarze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaMarzeProcenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaPriplatekBezDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CenaMarzeProcentaPC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        'Nastaveni poradi sloupcu
        e.Layout.Bands(0).Columns("Sleva1").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("Sleva2").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("Sleva3").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("Sleva4").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("ZpusobVypoctu").Header.VisiblePosition = 0
        e.Layout.Bands(0).Columns("Poradi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Skladem").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("MJ_Rezervace").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("MJ_Dispozice").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("CenaPrumer").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("CenaMarze").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("CenaMarzeProcenta").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("CenaMarzeProcentaPC").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Akce").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Akce_Cena").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("CenaPriplatekBezDPH").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("CenaPult").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("CenaPult_sDPH").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("Sleva").Header.VisiblePosition = 18
        e.Layout.Bands(0).Columns("DPHSazba").Header.VisiblePosition = 19
        e.Layout.Bands(0).Columns("CenaZakaznik").Header.VisiblePosition = 20
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").Header.VisiblePosition = 21

        ' Nastavení šířky sloupců
        e.Layout.Bands(0).Columns("Poradi").Width = 35
        ' These widths are proportions adjusted by the ResizeAllColumns auto-fit set earlier.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 60
        e.Layout.Bands(0).Columns("Kod_Skupiny").Width = 60
        e.Layout.Bands(0).Columns("Skladem").Width = 40
        e.Layout.Bands(0).Columns("MJ_Rezervace").Width = 40
        e.Layout.Bands(0).Columns("MJ_Dispozice").Width = 40
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").Width = 40
        e.Layout.Bands(0).Columns("Akce").Width = 80
        e.Layout.Bands(0).Columns("Akce_Cena").Width = 60
        e.Layout.Bands(0).Columns("Akce_Cena_sDPH").Width = 60
        e.Layout.Bands(0).Columns("CenaPult").Width = 60
        e.Layout.Bands(0).Columns("DPHSazba").Width = 40
        e.Layout.Bands(0).Columns("CenaPult_sDPH").Width = 60
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").Width = 60
        e.Layout.Bands(0).Columns("CenaPriplatekBezDPH").Width = 60
        e.Layout.Bands(0).Columns("CenaPrumer").Width = 70
        e.Layout.Bands(0).Columns("CenaMarze").Width = 70
        e.Layout.Bands(0).Columns("CenaMarzeProcenta").Width = 70
        e.Layout.Bands(0).Columns("CenaMarzeProcentaPC").Width = 70
        ' A zero width is set on columns that are already hidden, so they take no space even if a
        ' later step unhides them.
        e.Layout.Bands(0).Columns("Sleva1").Width = 0
        e.Layout.Bands(0).Columns("Sleva2").Width = 0
        e.Layout.Bands(0).Columns("Sleva3").Width = 0
        e.Layout.Bands(0).Columns("Sleva4").Width = 0
        e.Layout.Bands(0).Columns("Sleva").Width = 40
        e.Layout.Bands(0).Columns("CenaZakaznik").Width = 60
        e.Layout.Bands(0).Columns("ZpusobVypoctu").Width = 0

        ' These bold settings are column-wide defaults. For rows with Akce, Grd_InitializeRow adds
        ' per-cell grey italic appearances on top of them, and the cell settings take precedence
        ' where they overlap.
        e.Layout.Bands(0).Columns("CenaPult").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("CenaPult_sDPH").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("CenaZakaznik").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("CenaZakaznik_sDPH").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("MJ_Dispozice").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("CenaZakaznik").CellAppearance.BackColor = Color.WhiteSmoke
        e.Layout.Bands(0).Columns("CenaPult_sDPH").CellAppearance.BackColor = Color.WhiteSmoke

        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").CellAppearance.ForeColor = Color.Black
        e.Layout.Bands(0).Columns("MJ_Dispozice_Dodavatel").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Poradi text is written per row by Grd_InitializeRow as the row index plus one followed
        ' by a dot.
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.ForeColor = Color.Gray

    End Sub
    ''' <summary>
    ''' Fires for each row the grid creates or re-initializes. Once Loaded is True it returns at
    ''' once, so rows initialized after that keep their current values and styling. The whole body
    ''' sits in a Try, so a failure on one row goes to the shared ErrorHandler instead of escaping
    ''' the grid event.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Loaded = True Then Exit Sub

            ' The named appearance is created only once and stored in the layout's Appearances
            ' collection, so every row shares it. The Exists check stops a duplicate key from
            ' being added on later rows.
            If Not Grd.DisplayLayout.Appearances.Exists("apArchivace") Then
                Dim li_appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("apArchivace")
                li_appearance.ForeColor = Color.OrangeRed
                li_appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True

                Grd.DisplayLayout.Appearances.Add(li_appearance)

            End If

            ' Appending "" turns DBNull or Nothing into an empty string, so Val returns 0 instead
            ' of failing. Only the value 1 marks a row as archived.
            If Val(e.Row.Cells("Archivace").Value & "") = 1 Then

                ' An archived row whose Skladem is zero is hidden and skips everything after this
                ' point, including prices and the selection highlight. Archived rows with a
                ' Skladem value stay visible, drawn dim grey, with Kod_Zbozi using the apArchivace
                ' style (orange-red, struck through).
                If cSysnum(e.Row.Cells("Skladem").Value & "") = 0 Then
                    e.Row.Hidden = True
                    Exit Sub
                End If

                e.Row.Appearance.ForeColor = Color.DimGray
                e.Row.Cells("Kod_Zbozi").Appearance = Grd.DisplayLayout.Appearances("apArchivace")

            End If

            ' A null or blank IDPodprodukt becomes 0 before the iCeny lookup. If the returned item
            ' is not Valid, the price cells, Poradi and the Akce handling are all skipped for this
            ' row.
            Dim id_product As Integer = Val(e.Row.Cells("IDPodprodukt").Value & "")

            Dim fprice = iCeny.ItemByIDProdukt(id_product)
            If fprice.Valid Then
                ' Every displayed price adds PriplatkyCizi. For example, a CenaPultovaCizi of 100
                ' with a PriplatkyCizi of 5 gives a CenaPult of 105, and Akce_Cena is built the
                ' same way from CenaAkcniCizi.
                e.Row.Cells("CenaPriplatekBezDPH").Value = fprice.PriplatkyCizi

                ' Akce and Akce_Cena are only overwritten when CenaAkcniNastavena is set.
                ' Otherwise they keep whatever the data source supplied, and the Akce check below
                ' reads that value.
                If fprice.CenaAkcniNastavena Then
                    e.Row.Cells("Akce").Value = fprice.CenaAkcniNazevAkce
                    e.Row.Cells("Akce_Cena").Value = fprice.CenaAkcniCizi + fprice.PriplatkyCizi
                End If

                ' The four partial values and RabatCelkem are copied as given. Only Sleva
                ' (RabatCelkem) is visible; Sleva1 to Sleva4 stay hidden.
                e.Row.Cells("Sleva1").Value = fprice.RabatZakladni
                e.Row.Cells("Sleva2").Value = fprice.RabatDodatecny
                e.Row.Cells("Sleva3").Value = fprice.RabatMnozstevni
                e.Row.Cells("Sleva4").Value = fprice.RabatSpecialni
                e.Row.Cells("Sleva").Value = fprice.RabatCelkem

                e.Row.Cells("CenaPult").Value = fprice.CenaPultovaCizi + fprice.PriplatkyCizi
                e.Row.Cells("CenaZakaznik").Value = fprice.CenaProdejniCizi + fprice.PriplatkyCizi

                ' The _sDPH values are computed from the cells just written, not from fprice
                ' directly, so these lines must stay after the CenaPult and CenaZakaznik
                ' assignments. Each one passes the cell value and the row's DPHSazba through
                ' cSysnum to CoreOld.NUMERIC_DPH_Vypocet and takes its Celkem.
                e.Row.Cells("CenaPult_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("CenaPult").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem
                e.Row.Cells("CenaZakaznik_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("CenaZakaznik").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem

                ' Row.Index starts at zero, so the first row shows "1.". The index counts hidden
                ' archived rows too, so the visible numbering can skip values.
                e.Row.Cells("Poradi").Value = (e.Row.Index + 1) & "."

                ' ! * Akce * !

                If Trim(e.Row.Cells("Akce").Value & "") <> "" Then

                    ' Any single row with non-blank Akce text unhides these three columns for the
                    ' whole band. Nothing here hides them again, so they stay visible for the rest
                    ' of the grid's rows.
                    Grd.DisplayLayout.Bands(0).Columns("Akce").Hidden = False
                    Grd.DisplayLayout.Bands(0).Columns("Akce_Cena").Hidden = False
                    Grd.DisplayLayout.Bands(0).Columns("Akce_Cena_sDPH").Hidden = False

                    ' Akce_Cena_sDPH is computed only for rows with Akce text, using Akce_Cena and
                    ' DPHSazba in the same way as the other _sDPH cells.
                    e.Row.Cells("Akce_Cena_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("Akce_Cena").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem

                    ' The regular price and Sleva cells are greyed and italicised so that the
                    ' crimson, bold Akce_Cena stands out. These per-cell settings sit on top of
                    ' the column-level bold and back colours.
                    e.Row.Cells("CenaPult").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("CenaZakaznik").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("CenaPult_sDPH").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("Sleva").Appearance.ForeColor = Color.LightGray

                    e.Row.Cells("CenaPult").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaZakaznik").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaPult_sDPH").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Sleva").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

                    e.Row.Cells("Akce_Cena").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("Akce_Cena").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    ' The Akce cell gets an icon and a white-to-peach vertical gradient. Akce_Cena
                    ' runs the gradient the other way round, peach to white.
                    e.Row.Cells("Akce").Appearance.Image = My.Resources.Calendar_WeekRed_16
                    e.Row.Cells("Akce").Appearance.BackColor = Color.White
                    e.Row.Cells("Akce").Appearance.BackColor2 = Color.PeachPuff
                    e.Row.Cells("Akce").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                    e.Row.Cells("Akce_Cena").Appearance.BackColor = Color.PeachPuff
                    e.Row.Cells("Akce_Cena").Appearance.BackColor2 = Color.White
                    e.Row.Cells("Akce_Cena").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                End If

            End If

            ' Like apArchivace, this appearance is created the first time it is needed. Every row
            ' that was not hidden as archived reaches this point, even when its price lookup was
            ' not Valid.
            If Not Grd.DisplayLayout.Appearances.Exists("apSelectedProduct") Then
                Dim li_appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("apSelectedProduct")
                li_appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                Grd.DisplayLayout.Appearances.Add(li_appearance)
            End If

            ' The highlight applies only when iIDLevel is 2. IsDBNull is tested first, and AndAlso
            ' short-circuits, so the ID comparison never sees DBNull. This assignment replaces the
            ' Kod_Zbozi appearance, so an archived selected product shows apSelectedProduct
            ' instead of apArchivace.
            If iIDLevel = 2 AndAlso Not IsDBNull(e.Row.Cells("IDPodprodukt").Value) AndAlso e.Row.Cells("IDPodprodukt").Value = iIDLevel2Product Then
                e.Row.Cells("Kod_Zbozi").Appearance = Grd.DisplayLayout.Appearances("apSelectedProduct")
            End If

        Catch ex As Exception
            ' The current method is passed along with the exception so the handler can report
            ' where the error happened.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region


End Class
