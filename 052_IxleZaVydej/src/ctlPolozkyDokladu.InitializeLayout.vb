' Shapes the item grid of this user control when Grd raises InitializeLayout. It configures the
' parent band and the first child band with the same column order, captions, alignment and number
' formats. It then adds sum summaries and asks CtlVzhled1 to load a stored layout. The JeZaloha
' and JeDobropis flags decide whether CisloVydejky, Objednavka and DokladZdroj are shown, so their
' values when the event fires are the ones used. The stored layout key depends on whether the
' document in IDDoklad is an invoice bonus. All steps run inside one Try block, so a failure stops
' configuration at that point.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore.UI


Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Runs each time the grid builds its layout from the bound data, so everything here is
    ''' reapplied on every rebind and reads JeZaloha, JeDobropis and IDDoklad as they are at that
    ''' moment.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Any exception thrown below ends the handler at the failing statement. Settings made
        ' before it stay in place, and the later steps (band 1, summaries, stored layout) are
        ' skipped.
        Try

            With e.Layout

                ' Extended selection lets the user select several rows at once with Ctrl and
                ' Shift, instead of a single row.
                .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
                ' Hiding the expansion indicator removes the plus/minus glyph, so child rows
                ' cannot be collapsed or expanded from it.
                .Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
                ' This None value is replaced by Dotted near the end of the handler, and Dotted is
                ' the value in force when the handler finishes.
                .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
                ' ResizeAllColumns scales the visible columns to fill the grid width. The Width
                ' values set below act as starting proportions rather than fixed pixel sizes,
                ' except for columns whose width is locked.
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                ' Keeps a small two-pixel gap between parent rows and their child band rows.
                .InterBandSpacing = 2

                ' Band 0 holds the top-level item rows; band 1 further down repeats most of this
                ' setup for the child rows.
                With .Bands(0)
                    .ColHeadersVisible = True
                    ' Free sizing lets the user drag a column width independently of the other
                    ' bands.
                    .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
                    ' Button style with ButtonDisplayStyle Always draws a button in every
                    ' CisloVydejky cell, not only in the active one. Objednavka gets its display
                    ' style later in this block.
                    .Columns("CisloVydejky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("CisloVydejky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .Columns("Objednavka").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                    ' Two header lines give room for the captions below that embed a line break.
                    ' For example, "MOC" & Chr(13) & Chr(10) & "za MJ" shows MOC on the first line
                    ' and za MJ on the second.
                    .ColHeaderLines = 2

                    ' Hides the first eighteen columns by ordinal, whatever their names. This
                    ' depends on the column order of the bound data. Any named column later set to
                    ' Hidden = False is shown again even if it falls in this range, because that
                    ' later assignment wins.
                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True
                    .Columns(4).Hidden = True
                    .Columns(5).Hidden = True
                    .Columns(6).Hidden = True
                    .Columns(7).Hidden = True
                    .Columns(8).Hidden = True
                    .Columns(9).Hidden = True
                    .Columns(10).Hidden = True
                    .Columns(11).Hidden = True
                    .Columns(12).Hidden = True
                    .Columns(13).Hidden = True
                    .Columns(14).Hidden = True
                    .Columns(15).Hidden = True
                    .Columns(16).Hidden = True
                    .Columns(17).Hidden = True

                    ' Named hides after the ordinal ones cover data columns kept in the row but
                    ' not shown in band 0. They still receive captions and positions below, so
                    ' they look right if they are made visible.
                    .Columns("Poznamka").Hidden = True

                    .Columns("Nazev").Hidden = True
                    .Columns("Sleva_Castka").Hidden = True
                    .Columns("Kod_Zbozi").Hidden = True
                    .Columns("Znacka").Hidden = True
                    .Columns("Kod_Produktu").Hidden = True
                    .Columns("Dodavatel").Hidden = True

                    ' Purchase price and margin columns are hidden here but still get captions,
                    ' formats and right alignment further down.
                    .Columns("Cena_Sklad").Hidden = True
                    .Columns("Obchodni_Marze").Hidden = True
                    .Columns("Obchodni_Marze_Procenta").Hidden = True
                    .Columns("Cena_Sklad_MJ").Hidden = True

                    .Columns("MinMax").Hidden = True

                    ' JeZaloha is tested first, so if both flags are True the JeZaloha branch
                    ' wins. With JeZaloha all three document-link columns are hidden. With
                    ' JeDobropis only Objednavka is hidden. Otherwise only DokladZdroj is hidden.
                    If JeZaloha Then

                        .Columns("CisloVydejky").Hidden = True
                        .Columns("Objednavka").Hidden = True
                        .Columns("DokladZdroj").Hidden = True

                    ElseIf JeDobropis Then

                        ' Setting Hidden = False explicitly also reverses any hide from the
                        ' ordinal loop above if this column sits in that range.
                        .Columns("CisloVydejky").Hidden = False
                        .Columns("Objednavka").Hidden = True
                        .Columns("DokladZdroj").Hidden = False

                    Else

                        .Columns("CisloVydejky").Hidden = False
                        .Columns("Objednavka").Hidden = False
                        .Columns("DokladZdroj").Hidden = True

                    End If

                    ' Points stays hidden in band 0 even though a Sum summary is later requested
                    ' for it.
                    .Columns("Points").Hidden = True

                    ' Captions use Chr(13) & Chr(10) to split text across the two header lines
                    ' allowed by ColHeaderLines.
                    .Columns("Kod_Zbozi_Nazev").Header.Caption = "Fakturovaná" & Chr(13) & Chr(10) & "položka"
                    .Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & Chr(13) & Chr(10) & "(katalogové číslo)"
                    .Columns("Znacka").Header.Caption = "Výrobce"
                    .Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & Chr(13) & Chr(10) & "(skladové číslo)"
                    .Columns("Dodavatel").Header.Caption = "Dodavatel"
                    .Columns("Nazev").Header.Caption = "Název"
                    .Columns("Mnozstvi_Vydej").Header.Caption = "Množství"
                    .Columns("Cena_MJ").Header.Caption = "MOC" & Chr(13) & Chr(10) & "za MJ"
                    .Columns("Cena_Celkem").Header.Caption = "MOC" & Chr(13) & Chr(10) & "celkem"
                    .Columns("Cena_MJ_PoSleve").Header.Caption = "PC" & Chr(13) & Chr(10) & "za MJ"
                    .Columns("Cena_Celkem_PoSleve").Header.Caption = "PC" & Chr(13) & Chr(10) & "celkem"
                    .Columns("DPHSazba").Header.Caption = "DPH" & Chr(13) & Chr(10) & "(%)"
                    .Columns("Sleva_Procenta").Header.Caption = "Sleva" & Chr(13) & Chr(10) & "(%)"
                    .Columns("Sleva_Castka").Header.Caption = "Sleva" & Chr(13) & Chr(10) & "(částka)"
                    .Columns("CisloVydejky").Header.Caption = "Výdejka"
                    .Columns("MJ_Zkratka").Header.Caption = "MJ"
                    .Columns("Cena_Sklad").Header.Caption = "NC" & Chr(13) & Chr(10) & "celkem"
                    .Columns("Cena_Sklad_MJ").Header.Caption = "NC" & Chr(13) & Chr(10) & "za MJ"
                    ' These two margin captions break the line with Chr(13) alone.
                    .Columns("Obchodni_Marze").Header.Caption = "Marže" & Chr(13) & "(částka)"
                    .Columns("Obchodni_Marze_Procenta").Header.Caption = "Marže" & Chr(13) & "(%)"
                    .Columns("DokladZdroj").Header.Caption = "Původní" & Chr(13) & Chr(10) & "doklad"
                    .Columns("Mena").Header.Caption = "Měna"
                    .Columns("MinMax").Header.Caption = "Min / Max" & Chr(13) & Chr(10) & " sklad. skup."

                    ' Points receives a caption and format even while hidden, so it shows
                    ' correctly if the stored layout or a user makes it visible.
                    .Columns("Points").Header.Caption = "Bodová" & Chr(13) & Chr(10) & "hodnota"


                    ' VisiblePosition fixes the left-to-right order: Stav first, then the item
                    ' columns, quantity, prices, discounts, Mena and DokladZdroj last at 20.
                    ' Hidden columns keep their slot, so unhiding one puts it back in this order.
                    .Columns("Stav").Header.VisiblePosition = 0
                    .Columns("Kod_Zbozi_Nazev").Header.VisiblePosition = 1

                    .Columns("Kod_Zbozi").Header.VisiblePosition = 2
                    .Columns("Znacka").Header.VisiblePosition = 3
                    .Columns("Kod_Produktu").Header.VisiblePosition = 4
                    .Columns("Dodavatel").Header.VisiblePosition = 5

                    .Columns("Nazev").Header.VisiblePosition = 6
                    .Columns("Mnozstvi_Vydej").Header.VisiblePosition = 7
                    .Columns("MJ_Zkratka").Header.VisiblePosition = 8

                    ' Positions 9 to 11 are given to the hidden purchase price and margin columns,
                    ' so the price columns that follow start at 12.
                    .Columns("Cena_Sklad").Header.VisiblePosition = 9
                    .Columns("Obchodni_Marze").Header.VisiblePosition = 10
                    .Columns("Obchodni_Marze_Procenta").Header.VisiblePosition = 11

                    .Columns("Cena_MJ").Header.VisiblePosition = 12
                    .Columns("Cena_Celkem").Header.VisiblePosition = 13
                    .Columns("DPHSazba").Header.VisiblePosition = 14
                    .Columns("Sleva_Procenta").Header.VisiblePosition = 15
                    .Columns("Sleva_Castka").Header.VisiblePosition = 16
                    .Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 17
                    .Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 18
                    .Columns("Mena").Header.VisiblePosition = 19
                    .Columns("DokladZdroj").Header.VisiblePosition = 20


                    ' Text columns are left-aligned and numeric ones right-aligned, so digits of
                    ' amounts line up in each column.
                    .Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                    .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Sleva_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Sleva_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("MJ_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Columns("Cena_Sklad_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obchodni_Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obchodni_Marze_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ' Objednavka is centered and gets its caption and Always button display here.
                    ' Its Button style was set at the top of the block.
                    .Columns("Objednavka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .Columns("Objednavka").Header.Caption = "Objednávka"
                    .Columns("Objednavka").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                    .Columns("MinMax").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                    .Columns("Points").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ' An empty Format leaves the value to the grid's default display. This applies
                    ' to Kod_Zbozi, Nazev, DPHSazba and Sleva_Procenta.
                    .Columns("Kod_Zbozi").Format = ""
                    .Columns("Nazev").Format = ""
                    ' "##0.00" always shows two decimals. For example, a quantity of 2.5 displays
                    ' as 2.50, using the current culture's decimal separator.
                    .Columns("Mnozstvi_Vydej").Format = "##0.00"
                    ' Spaces between the digit placeholders in "# ### ##0.00" are inserted into
                    ' the output as group gaps, and two decimals are always shown.
                    .Columns("Cena_MJ").Format = "# ### ##0.00"
                    ' The three following columns copy Cena_MJ's format, so they must be assigned
                    ' after Cena_MJ. Changing Cena_MJ's format changes all four columns.
                    .Columns("Cena_Celkem").Format = .Columns("Cena_MJ").Format
                    .Columns("Cena_MJ_PoSleve").Format = .Columns("Cena_MJ").Format
                    .Columns("Cena_Celkem_PoSleve").Format = .Columns("Cena_MJ").Format
                    .Columns("DPHSazba").Format = ""
                    .Columns("Sleva_Procenta").Format = ""
                    ' These formats match the price format but end with a space, so the displayed
                    ' text carries that trailing space.
                    .Columns("Sleva_Castka").Format = "# ### ##0.00 "

                    .Columns("Cena_Sklad_MJ").Format = "# ### ##0.00 "
                    .Columns("Cena_Sklad").Format = "# ### ##0.00 "
                    .Columns("Obchodni_Marze").Format = "# ### ##0.00 "
                    ' "#0.00" gives at least one integer digit and two decimals. For example, 15
                    ' displays as 15.00.
                    .Columns("Obchodni_Marze_Procenta").Format = "#0.00 "

                    .Columns("Points").Format = "#0.00"

                    ' With AutoFitStyle ResizeAllColumns these widths set the relative share of
                    ' the grid width. Kod_Zbozi_Nazev at 180 gets roughly twice the room of an
                    ' 80-wide price column.
                    .Columns("Kod_Zbozi_Nazev").Width = 180
                    .Columns("Mnozstvi_Vydej").Width = 80
                    .Columns("MJ_Zkratka").Width = 40
                    .Columns("Cena_MJ").Width = 80
                    .Columns("Cena_Celkem").Width = 80
                    .Columns("Cena_MJ_PoSleve").Width = 80
                    .Columns("DPHSazba").Width = 45
                    .Columns("Sleva_Procenta").Width = 50
                    .Columns("Sleva_Castka").Width = 70
                    .Columns("Cena_Celkem_PoSleve").Width = 80
                    .Columns("CisloVydejky").Width = 65

                    .Columns("Objednavka").Width = 65
                    .Columns("Stav").Width = 25

                    ' Nazev's width is set although the column is hidden in band 0, so it only
                    ' matters once the column is shown.
                    .Columns("Nazev").Width = 110

                    .Columns("DokladZdroj").Width = 80

                    .Columns("Mena").Width = 45

                    ' AutoSizeMode None turns off the column's own auto-sizing, so only the width
                    ' above and the grid's autofit affect Kod_Zbozi_Nazev.
                    With .Columns("Kod_Zbozi_Nazev")
                        .AutoSizeMode = ColumnAutoSizeMode.None
                    End With

                    ' Mena, Stav and MJ_Zkratka share three settings: no row-filter UI,
                    ' LockedWidth to keep the set width when the autofit resizes the other
                    ' columns, and no auto-sizing.
                    With .Columns("Mena")
                        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                        .LockedWidth = True
                        .AutoSizeMode = ColumnAutoSizeMode.None
                    End With

                    With .Columns("Stav")
                        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                        .LockedWidth = True
                        .AutoSizeMode = ColumnAutoSizeMode.None

                        ' Stav shows no caption text and an image from the project resources
                        ' instead, centered both ways in the header.
                        .Header.Caption = ""
                        .Header.Appearance.Image = My.Resources.Info_161
                        .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                        .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End With

                    With .Columns("MJ_Zkratka")
                        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                        .LockedWidth = True
                        .AutoSizeMode = ColumnAutoSizeMode.None
                    End With

                    ' Centers whatever image the Stav cells carry, matching the centered header
                    ' image.
                    .Columns("Stav").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Columns("Stav").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle


                End With

                ' Band 1 holds the child rows under each item. It receives the same hiding,
                ' captions, positions, alignment and formats as band 0, with the differences noted
                ' below.
                With .Bands(1)
                    ' Child rows show no column headers and no indentation, so they start at the
                    ' same left edge as the parent rows. Their visible captions are the ones in
                    ' band 0's header.
                    .ColHeadersVisible = False
                    .Indentation = 0
                    .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
                    ' The same button setup as band 0 is applied, so the document-link columns in
                    ' child rows render as buttons in every cell.
                    .Columns("CisloVydejky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("CisloVydejky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .Columns("Objednavka").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                    ' Hides the first eighteen columns by ordinal, just as in band 0. This relies
                    ' on band 1 having the same column order.
                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True
                    .Columns(4).Hidden = True
                    .Columns(5).Hidden = True
                    .Columns(6).Hidden = True
                    .Columns(7).Hidden = True
                    .Columns(8).Hidden = True
                    .Columns(9).Hidden = True
                    .Columns(10).Hidden = True
                    .Columns(11).Hidden = True
                    .Columns(12).Hidden = True
                    .Columns(13).Hidden = True
                    .Columns(14).Hidden = True
                    .Columns(15).Hidden = True
                    .Columns(16).Hidden = True
                    .Columns(17).Hidden = True

                    ' Unlike band 0, this band does not hide MinMax or Points and sets no caption
                    ' for them.
                    .Columns("Poznamka").Hidden = True

                    .Columns("Nazev").Hidden = True
                    .Columns("Sleva_Castka").Hidden = True
                    .Columns("Kod_Zbozi").Hidden = True
                    .Columns("Znacka").Hidden = True
                    .Columns("Kod_Produktu").Hidden = True
                    .Columns("Dodavatel").Hidden = True

                    .Columns("Cena_Sklad").Hidden = True
                    .Columns("Obchodni_Marze").Hidden = True
                    .Columns("Obchodni_Marze_Procenta").Hidden = True
                    .Columns("Cena_Sklad_MJ").Hidden = True

                    ' Uses the same flag order and outcome as band 0, so parent and child rows
                    ' always agree on which document-link columns are visible.
                    If JeZaloha Then

                        .Columns("CisloVydejky").Hidden = True
                        .Columns("Objednavka").Hidden = True
                        .Columns("DokladZdroj").Hidden = True

                    ElseIf JeDobropis Then

                        .Columns("CisloVydejky").Hidden = False
                        .Columns("Objednavka").Hidden = True
                        .Columns("DokladZdroj").Hidden = False

                    Else

                        .Columns("CisloVydejky").Hidden = False
                        .Columns("Objednavka").Hidden = False
                        .Columns("DokladZdroj").Hidden = True

                    End If


                    ' Several captions here are single-line and some differ slightly from band 0.
                    ' These headers are not displayed, because ColHeadersVisible is False.
                    .Columns("Kod_Zbozi_Nazev").Header.Caption = "Fakturovaná" & Chr(13) & Chr(10) & "položka"
                    .Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & Chr(13) & Chr(10) & "(katalogové číslo)"
                    .Columns("Znacka").Header.Caption = "Výrobce/značka"
                    .Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & Chr(13) & Chr(10) & "(skladové číslo)"
                    .Columns("Dodavatel").Header.Caption = "Dodavatel"
                    .Columns("Nazev").Header.Caption = "Název"
                    .Columns("Mnozstvi_Vydej").Header.Caption = "Množství"
                    .Columns("Cena_MJ").Header.Caption = "MOC za MJ"
                    .Columns("Cena_Celkem").Header.Caption = "MOC celkem"
                    .Columns("Cena_MJ_PoSleve").Header.Caption = "PC za MJ"
                    .Columns("Cena_Celkem_PoSleve").Header.Caption = "PC celkem"
                    .Columns("DPHSazba").Header.Caption = "DPH" & Chr(13) & Chr(10) & "(%)"
                    .Columns("Sleva_Procenta").Header.Caption = "Sleva" & Chr(13) & Chr(10) & "(%)"
                    .Columns("Sleva_Castka").Header.Caption = "Sleva" & Chr(13) & Chr(10) & "(částka)"
                    .Columns("CisloVydejky").Header.Caption = "Výdejka"
                    .Columns("MJ_Zkratka").Header.Caption = "MJ"
                    .Columns("Cena_Sklad").Header.Caption = "NC velkem"
                    .Columns("Cena_Sklad_MJ").Header.Caption = "NC za MJ"
                    .Columns("Obchodni_Marze").Header.Caption = "Marže" & Chr(13) & "(částka)"
                    .Columns("Obchodni_Marze_Procenta").Header.Caption = "Marže" & Chr(13) & "(%)"
                    .Columns("DokladZdroj").Header.Caption = "Původní" & Chr(13) & Chr(10) & "doklad"

                    ' Uses the same positions as band 0, so each child cell sits under the parent
                    ' column with the same data.
                    .Columns("Stav").Header.VisiblePosition = 0
                    .Columns("Kod_Zbozi_Nazev").Header.VisiblePosition = 1

                    .Columns("Kod_Zbozi").Header.VisiblePosition = 2
                    .Columns("Znacka").Header.VisiblePosition = 3
                    .Columns("Kod_Produktu").Header.VisiblePosition = 4
                    .Columns("Dodavatel").Header.VisiblePosition = 5

                    .Columns("Nazev").Header.VisiblePosition = 6
                    .Columns("Mnozstvi_Vydej").Header.VisiblePosition = 7
                    .Columns("MJ_Zkratka").Header.VisiblePosition = 8

                    .Columns("Cena_Sklad").Header.VisiblePosition = 9
                    .Columns("Obchodni_Marze").Header.VisiblePosition = 10

                    .Columns("Obchodni_Marze_Procenta").Header.VisiblePosition = 11

                    .Columns("Cena_MJ").Header.VisiblePosition = 12
                    .Columns("Cena_Celkem").Header.VisiblePosition = 13
                    .Columns("DPHSazba").Header.VisiblePosition = 14
                    .Columns("Sleva_Procenta").Header.VisiblePosition = 15
                    .Columns("Sleva_Castka").Header.VisiblePosition = 16
                    .Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 17
                    .Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 18
                    .Columns("Mena").Header.VisiblePosition = 19
                    .Columns("DokladZdroj").Header.VisiblePosition = 20


                    ' Alignment matches band 0 column by column.
                    .Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                    .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Sleva_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Sleva_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("MJ_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .Columns("Cena_Sklad_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obchodni_Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obchodni_Marze_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Objednavka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .Columns("Objednavka").Header.Caption = "Objednávka"
                    .Columns("Objednavka").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                    ' The formats repeat band 0's. Cena_Celkem, Cena_MJ_PoSleve and
                    ' Cena_Celkem_PoSleve again copy Cena_MJ, which must be set first.
                    .Columns("Kod_Zbozi").Format = ""
                    .Columns("Nazev").Format = ""
                    .Columns("Mnozstvi_Vydej").Format = "##0.00"
                    .Columns("Cena_MJ").Format = "# ### ##0.00"
                    .Columns("Cena_Celkem").Format = .Columns("Cena_MJ").Format
                    .Columns("Cena_MJ_PoSleve").Format = .Columns("Cena_MJ").Format
                    .Columns("Cena_Celkem_PoSleve").Format = .Columns("Cena_MJ").Format
                    .Columns("DPHSazba").Format = ""
                    .Columns("Sleva_Procenta").Format = ""
                    .Columns("Sleva_Castka").Format = "# ### ##0.00 "

                    .Columns("Cena_Sklad_MJ").Format = "# ### ##0.00 "
                    .Columns("Cena_Sklad").Format = "# ### ##0.00 "
                    .Columns("Obchodni_Marze").Format = "# ### ##0.00 "
                    .Columns("Obchodni_Marze_Procenta").Format = "#0.00 "

                    ' Band 1 gets the Stav image alignment but none of the locked-width or
                    ' auto-size settings applied in band 0.
                    .Columns("Stav").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Columns("Stav").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle


                End With

                ' Adds Sum summaries for quantity, discounted total and Points through the grid's
                ' own SummariesAdd. Quantity and Points share the MnozstvíSummary format, while
                ' the total uses Default. Because they are added on every layout initialization, a
                ' rebind runs these calls again.
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi_Vydej", Core.IxleZaGrid.SummaryField.SummaryFormat.MnozstvíSummary)
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Default)
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Points", Core.IxleZaGrid.SummaryField.SummaryFormat.MnozstvíSummary)

                ' Sets the row connectors to Dotted. This replaces the None assigned at the start,
                ' so Dotted is the final setting.
                .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted

                ' Loads the stored look for the grid under one of two keys. The key with the
                ' _bonus suffix is used only when IsInvoiceBonus returns True for IDDoklad.
                ' Because the load runs after all the defaults above, whatever it applies is laid
                ' over them.
                If Core.NETCore.Doklady.Vydane.Doklad.IsInvoiceBonus(Me.IDDoklad) = False Then
                    Me.CtlVzhled1.GridLayout.LoadVzhled(Grd, "POLOZKY_VYDANEHO_DOKLADU_V_7_00_111")
                Else
                    Me.CtlVzhled1.GridLayout.LoadVzhled(Grd, "POLOZKY_VYDANEHO_DOKLADU_V_7_00_111_bonus")
                End If

            End With

        Catch ex As Exception
            ' Reports the exception together with the current method's metadata. The handler then
            ' returns normally, leaving the grid in the partly configured state it reached.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
