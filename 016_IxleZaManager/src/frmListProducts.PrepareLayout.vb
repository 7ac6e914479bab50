' Sets up the product-list grid Grd when Infragistics raises InitializeLayout for it. Grid-wide
' settings come first: whole-row single selection, no row filtering, no row selectors and
' auto-fitted columns. Then, for the root band, it hides columns, sets two-line header captions,
' number formats, alignment, display order, colours and fixed widths. Columns are looked up by
' key, and the first eleven by index, so the bound data must supply every name used here in a
' matching order. Several columns are set more than once, and the last assignment is the one that
' stays.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.PriceUtils

Partial Public Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts

#Region "PrepareLayout"
    ''' <summary>
    ''' Everything is assigned inside this handler, so each time the grid initializes its layout,
    ''' such as when a data source is bound, this layout replaces column settings made earlier.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' With RowSelect, a click on any cell selects its whole row instead of entering the cell.
        ' With SelectTypeRow Single, only one row can be selected at a time.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        ' ResizeAllColumns stretches or shrinks columns to fill the grid width. Columns given
        ' equal MinWidth and MaxWidth below keep their width, so the auto-fit applies only to
        ' columns without those limits.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = 10

        ' Band 0 is the top-level band, so every setting in this block applies only to the root
        ' rows.
        With e.Layout.Bands(0)
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .ColHeadersVisible = True
            ' Two header lines leave room for the captions below that are split with vbNewLine. A
            ' caption split into a third line would not fit.
            .ColHeaderLines = 2

            ' These columns are hidden by position, not by key. If the data source changes its
            ' column order, different fields are hidden and the keyed settings below still apply
            ' to their own names.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True 'ZACIATOK - NOVA CENA 1 - OSVOBODENE
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True
            .Columns(6).Hidden = True
            .Columns(7).Hidden = True 'NOVA CENA 2 - OSVOBODENE
            .Columns(8).Hidden = True
            .Columns(9).Hidden = True
            .Columns(10).Hidden = True

            ' Hiding keeps these fields in the row data, so code can still read them. Some of them
            ' still get captions, formats, positions and colours further down, which show only if
            ' the column is un-hidden.
            .Columns("AvgPrice").Hidden = True
            .Columns("Sleva1").Hidden = True
            .Columns("Sleva2").Hidden = True
            .Columns("Sleva3").Hidden = True
            .Columns("Sleva4").Hidden = True
            .Columns("ZpusobVypoctu").Hidden = True
            .Columns("CenaPrumer").Hidden = True
            .Columns("CenaMarze").Hidden = True
            .Columns("CenaMarzeProcenta").Hidden = True
            .Columns("CenaMarzeProcentaPC").Hidden = True
            .Columns("Akce").Hidden = True
            .Columns("Akce_Cena").Hidden = True
            .Columns("Akce_Cena_sDPH").Hidden = True
            .Columns("OnlineSupplierWS").Hidden = True
            .Columns("OnlineSupplierWSType").Hidden = True
            .Columns("ID_Dodavatel").Hidden = True
            ' Kod_Skupiny is the only column whose visibility depends on runtime state.
            ' PriceViewConfig.HideSupplier is read on each layout initialization, so a change to
            ' it shows after the next one.
            .Columns("Kod_Skupiny").Hidden = PriceViewConfig.HideSupplier


            .Columns("Poradi").Header.Caption = " "
            ' Kod_Zbozi and Poradi get captions here, but the later With blocks for those columns
            ' set the caption to an empty string, so their headers show no text.
            .Columns("Kod_Zbozi").Header.Caption = "Skladové" & vbNewLine & "číslo"
            .Columns("Kod_Skupiny").Header.Caption = "Dodavatel"
            .Columns("Skladem").Header.Caption = "Skladem" & vbNewLine & "MJ"
            .Columns("MJ_Rezervace").Header.Caption = "Rezervace" & vbNewLine & "MJ"
            .Columns("MJ_Dispozice").Header.Caption = "Dispozice" & vbNewLine & "MJ"
            .Columns("MJ_Dispozice_Ostatni").Header.Caption = "Pobočky" & vbNewLine & "MJ"
            .Columns("MJ_Dispozice_Dodavatel").Header.Caption = "Dodavatel" & vbNewLine & "MJ"
            .Columns("MJ_Dispozice_Dodavatel_Spec").Header.Caption = "DS" & vbNewLine & "MJ"

            ' The Akce captions come from Translator.LocalizedString by numeric id rather than
            ' literal text. For the two price columns, two strings are joined on separate header
            ' lines.
            .Columns("Akce").Header.Caption = Translator.LocalizedString(63)
            .Columns("Akce_Cena").Header.Caption = Translator.LocalizedString(64) & vbNewLine & Translator.LocalizedString(65)
            .Columns("Akce_Cena_sDPH").Header.Caption = Translator.LocalizedString(66) & vbNewLine & Translator.LocalizedString(67)
            .Columns("Sleva").Header.Caption = "Sleva" & vbNewLine & "(%)"

            .Columns("CenaPult").Header.Caption = "MOC"
            .Columns("CenaZakaznik").Header.Caption = "PC"

            .Columns("DPHSazba").Header.Caption = "DPH" & vbNewLine & "sazba"
            .Columns("CenaPult_sDPH").Header.Caption = "MOC" & vbNewLine & "s DPH"

            .Columns("CenaPrumer").Header.Caption = "NC"
            .Columns("CenaMarze").Header.Caption = "Marže" & vbNewLine & "k MOC"
            .Columns("CenaMarzeProcenta").Header.Caption = "Marže %" & vbNewLine & "k MOC"
            .Columns("CenaZakaznik_sDPH").Header.Caption = "PC" & vbNewLine & "s DPH"

            .Columns("CenaPriplatekBezDPH").Header.Caption = "Příplatky"

            .Columns("CenaMarzeProcentaPC").Header.Caption = "Marže %" & vbNewLine & "k PC"

            .Columns("TimeToOrder").Header.Caption = "Objed." & vbNewLine & "do"

            .Columns("Vyprodej").Header.Caption = "V"

            ' The formats are .NET custom numeric and date formats. With "#0.0" the zero
            ' placeholder always prints a digit, so 0 shows as 0.0 and 5 as 5.0. With "#0",
            ' DPHSazba shows no decimals. An empty Format leaves the value's default text.
            .Columns("Poradi").Format = ""
            .Columns("Kod_Zbozi").Format = ""
            .Columns("Skladem").Format = "#0.0"
            .Columns("MJ_Rezervace").Format = "#0.0"
            .Columns("MJ_Dispozice").Format = "#0.0"
            .Columns("MJ_Dispozice_Ostatni").Format = "#0.0"
            .Columns("MJ_Dispozice_Dodavatel").Format = "#0.0"
            .Columns("MJ_Dispozice_Dodavatel_Spec").Format = "#0.0"
            .Columns("Akce").Format = ""
            .Columns("Akce_Cena").Format = "# ### ##0.00"
            .Columns("Akce_Cena_sDPH").Format = "# ### ##0.00"
            .Columns("Sleva1").Format = "#0.0"
            .Columns("Sleva2").Format = "#0.0"
            .Columns("Sleva3").Format = "#0.0"
            .Columns("Sleva4").Format = "#0.0"
            .Columns("Sleva").Format = "#0.0"
            .Columns("CenaPult").Format = "# ### ##0.00"
            .Columns("CenaZakaznik").Format = "# ### ##0.00"
            .Columns("DPHSazba").Format = "#0"
            .Columns("CenaPult_sDPH").Format = "# ### ##0.00"
            .Columns("CenaZakaznik_sDPH").Format = "# ### ##0.00"
            .Columns("CenaPriplatekBezDPH").Format = "# ### ##0.00"
            ' "HH:mm" shows a DateTime in 24-hour time, so half past two in the afternoon shows as
            ' 14:30.
            .Columns("TimeToOrder").Format = "HH:mm"

            ' Alignment is set per column. Most values are centred, Kod_Zbozi is left-aligned, and
            ' Akce, TimeToOrder and Vyprodej are right-aligned.
            .Columns("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("MJ_Rezervace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("MJ_Dispozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("MJ_Dispozice_Ostatni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("MJ_Dispozice_Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("MJ_Dispozice_Dodavatel_Spec").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Akce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Akce_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Akce_Cena_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Sleva1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Sleva2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Sleva3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Sleva4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Sleva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaPult").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaZakaznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaPult_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaPrumer").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaMarze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaMarzeProcenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaZakaznik_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaPriplatekBezDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("CenaMarzeProcentaPC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns("TimeToOrder").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Vyprodej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The hidden Sleva1 to Sleva4 all get position 0. The shown columns then follow in
            ' order from 1 to 24. The Poradi, Ico1 and Ico2 blocks at the end also assign
            ' positions 1 to 3, after these lines.
            .Columns("Sleva1").Header.VisiblePosition = 0
            .Columns("Sleva2").Header.VisiblePosition = 0
            .Columns("Sleva3").Header.VisiblePosition = 0
            .Columns("Sleva4").Header.VisiblePosition = 0

            .Columns("Poradi").Header.VisiblePosition = 1
            .Columns("Vyprodej").Header.VisiblePosition = 2
            .Columns("Kod_Zbozi").Header.VisiblePosition = 3
            .Columns("Kod_Skupiny").Header.VisiblePosition = 4
            .Columns("Skladem").Header.VisiblePosition = 5
            .Columns("MJ_Rezervace").Header.VisiblePosition = 6
            .Columns("MJ_Dispozice").Header.VisiblePosition = 7
            .Columns("MJ_Dispozice_Ostatni").Header.VisiblePosition = 8 'POBOCKY MJ
            .Columns("MJ_Dispozice_Dodavatel_Spec").Header.VisiblePosition = 9 'DODAVATEL SPEC MJ
            .Columns("MJ_Dispozice_Dodavatel").Header.VisiblePosition = 10 'DODAVATEL MJ
            .Columns("CenaPrumer").Header.VisiblePosition = 11
            .Columns("CenaMarze").Header.VisiblePosition = 12
            .Columns("CenaMarzeProcenta").Header.VisiblePosition = 13
            .Columns("CenaMarzeProcentaPC").Header.VisiblePosition = 14
            .Columns("Akce").Header.VisiblePosition = 15
            .Columns("Akce_Cena").Header.VisiblePosition = 16
            .Columns("Akce_Cena_sDPH").Header.VisiblePosition = 17
            .Columns("CenaPriplatekBezDPH").Header.VisiblePosition = 18
            .Columns("CenaPult").Header.VisiblePosition = 19
            .Columns("CenaPult_sDPH").Header.VisiblePosition = 20
            .Columns("Sleva").Header.VisiblePosition = 21
            .Columns("DPHSazba").Header.VisiblePosition = 22
            .Columns("CenaZakaznik").Header.VisiblePosition = 23
            .Columns("CenaZakaznik_sDPH").Header.VisiblePosition = 24


            ' Equal Width, MinWidth and MaxWidth, together with LockedWidth, keep Kod_Zbozi at 80
            ' pixels under the auto-fit. The empty caption replaces the two-line caption set
            ' earlier.
            With .Columns("Kod_Zbozi")
                .Header.Caption = ""
                .LockedWidth = True
                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
            End With

            ' The 38-pixel width set here is replaced by the later TimeToOrder block, which sets
            ' 50, so the column ends up 50 wide. The header shows a clock image aligned right
            ' instead of text, and the cells use a smaller grey font.
            With .Columns("TimeToOrder")
                .Header.Caption = ""
                .LockedWidth = True
                .Width = 38
                .MinWidth = 38
                .MaxWidth = 38

                .CellAppearance.FontData.SizeInPoints = 8
                .CellAppearance.ForeColor = Color.FromArgb(70, 70, 70)

                .Header.Appearance.Image = My.Resources.clock_info_16
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right

            End With

            'PRIRAZKA PRO VYPRODEJ
            With e.Layout.Bands(0).Columns("Vyprodej")
                ' Vyprodej cells are drawn in bold crimson in a fixed 25-pixel column. Filtering
                ' is turned off again on the column itself, matching the grid-wide setting.
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.ForeColor = Color.Crimson

                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

                .LockedWidth = True
                .Width = 25
                .MinWidth = 25
                .MaxWidth = 25
            End With

            ' The four shown price columns are drawn in bold, as is MJ_Dispozice below.
            .Columns("CenaPult").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("CenaPult_sDPH").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("CenaZakaznik").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("CenaZakaznik_sDPH").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            .Columns("MJ_Dispozice").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            'POZADI BUNEK S CENAMI VPRAVO
            .Columns("CenaZakaznik").CellAppearance.BackColor = Color.WhiteSmoke
            .Columns("CenaPult_sDPH").CellAppearance.BackColor = Color.WhiteSmoke

            'DODAVATEL MJ
            .Columns("MJ_Dispozice_Dodavatel").CellAppearance.ForeColor = Color.Black
            .Columns("MJ_Dispozice_Dodavatel").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            'MJ_Dispozice_Dodavatel_Spec
            .Columns("MJ_Dispozice_Dodavatel_Spec").CellAppearance.ForeColor = Color.Black
            .Columns("MJ_Dispozice_Dodavatel_Spec").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' This grey background goes to four columns that are hidden above, so it shows only if
            ' those columns are made visible.
            .Columns("CenaPrumer").CellAppearance.BackColor = Color.Gainsboro
            .Columns("CenaMarze").CellAppearance.BackColor = Color.Gainsboro
            .Columns("CenaMarzeProcenta").CellAppearance.BackColor = Color.Gainsboro
            .Columns("CenaMarzeProcentaPC").CellAppearance.BackColor = Color.Gainsboro

            'SIKANI SLOUPCU
            With .Columns("Skladem")
                ' The width blocks that follow pin each column by giving it equal Width, MinWidth
                ' and MaxWidth. With the other fixed columns, the pinned shown columns add up to
                ' 1025 pixels: Poradi 35, Vyprodej 25, Kod_Zbozi 80, six quantity columns at 60,
                ' TimeToOrder 50, CenaPriplatekBezDPH 60, four price columns at 75, Sleva and
                ' DPHSazba at 45, and Ico1 25. Only unpinned columns, such as Kod_Skupiny when it
                ' is shown, take the rest of the grid width.
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            With .Columns("MJ_Rezervace")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            With .Columns("MJ_Dispozice")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With

            With .Columns("MJ_Dispozice_Ostatni")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With
            With .Columns("MJ_Dispozice_Dodavatel")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With
            With .Columns("MJ_Dispozice_Dodavatel_Spec")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With
            ' This is the final width for TimeToOrder and overrides the 38 set in its earlier
            ' block.
            With .Columns("TimeToOrder")
                .Width = 50
                .MaxWidth = 50
                .MinWidth = 50
            End With
            With .Columns("CenaPriplatekBezDPH")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With
            With .Columns("CenaPult")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With
            With .Columns("CenaPult_sDPH")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With
            With .Columns("Sleva")
                .Width = 45
                .MaxWidth = 45
                .MinWidth = 45
            End With
            With .Columns("CenaZakaznik")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With
            With .Columns("CenaZakaznik_sDPH")
                .Width = 75
                .MaxWidth = 75
                .MinWidth = 75
            End With
            With .Columns("DPHSazba")
                .Width = 45
                .MaxWidth = 45
                .MinWidth = 45
            End With
            With .Columns("CenaPrumer")
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
            End With

            With .Columns("CenaMarze")
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
            End With

            With .Columns("CenaMarzeProcenta")
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
            End With

            With .Columns("CenaMarzeProcentaPC")
                .Width = 60
                .MaxWidth = 60
                .MinWidth = 60
            End With
        End With

        'SPECIALNI HLAVICKA - PORADI
        With e.Layout.Bands(0).Columns("Poradi")
            ' Poradi is configured again outside the main With block. It gets an empty caption and
            ' no header image, keeps position 1, and is fixed at 35 pixels.
            .Header.Caption = ""
            .Header.Appearance.Image = Nothing
            .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right

            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
            .Header.VisiblePosition = 1
            .Width = 35
            .MinWidth = 35
            .MaxWidth = 35
            .LockedWidth = True
        End With

        'SPECIAL HLAVICKA - KONFIGURACE POZNAMEK
        With e.Layout.Bands(0).Columns("Ico1")

        End With
        'NOTE ICO
        With e.Layout.Bands(0).Columns("Ico1")
            ' Ico1 shows an info icon in its header in place of text, sits at position 2 and is
            ' fixed at 25 pixels. ImageHAlign is set to Right twice, both to the same value, so
            ' the second assignment changes nothing.
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.Info_16
            .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right

            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
            .Header.VisiblePosition = 2
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True

            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With

        ' Ico2 gets the same header, filtering and width settings as Ico1, at position 3, but is
        ' then hidden. Setting Hidden to False here would show a second 25-pixel icon column.
        With e.Layout.Bands(0).Columns("Ico2")
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.Info_16
            .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right

            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
            .Header.VisiblePosition = 3
            .Width = 25
            .MinWidth = 25
            .MaxWidth = 25
            .LockedWidth = True
            .Hidden = True
        End With


    End Sub
#End Region

End Class
