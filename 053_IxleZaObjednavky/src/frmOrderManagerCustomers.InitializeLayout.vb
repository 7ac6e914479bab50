' Sets up a three-level order grid and marks each top-level row by comparing its MJObjednat value
' with the MJObjednat total of its child rows. grd_InitializeLayout configures band 0, then bands
' 1 and 2 when a second band exists, and finally hands the grid to CtlVzhled1.LoadVzhled under a
' fixed key. RefreshRowState registers six named appearances once in the layout's shared
' Appearances collection and then points a given parent row, and its MJObjednat cell, at one pair
' of them. It reads child bands 0 and 1 of that row, so it needs a row from a band with at least
' two child bands. grd_KeyDown changes Up, Down and Enter so the user moves between rows and stays
' in edit mode.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.Drawing
Imports Core
Imports Core.NETCore.UI
Imports Ixleza.Controls

Partial Public Class frmOrderManagerCustomers
    Inherits IForm

#Region " Events "

    ''' <summary>
    ''' Precondition: i must have at least two child bands. Worked example: parent MJObjednat 10,
    ''' band 0 children 4 and DBNull, band 1 child 6 gives a sum of 10, so OKRow/OKCell; a sum of 8
    ''' gives WarnRow/WarnCell, and a sum of 12 gives TooMuchRow/TooMuchCell.
    ''' </summary>
    Private Sub RefreshRowState(ByVal i As Infragistics.Win.UltraWinGrid.UltraGridRow)
        ' Each appearance is created only when its key is not yet in the layout collection, so
        ' repeated calls reuse the same objects and every row refers to them by key. Editing a
        ' named appearance therefore changes every row that uses it.
        If Not Me.grd.DisplayLayout.Appearances.Exists("WarnRow") Then
            Dim a_war_row As New Infragistics.Win.Appearance("WarnRow")
            a_war_row.ForeColor = Color.Crimson
            Me.grd.DisplayLayout.Appearances.Add(a_war_row)
        End If

        ' WarnCell and TooMuchCell both carry Warning_16. Only the row ForeColor (crimson or dark
        ' gray) separates too little from too much.
        If Not Me.grd.DisplayLayout.Appearances.Exists("WarnCell") Then
            Dim a_war_cell As New Infragistics.Win.Appearance("WarnCell")
            a_war_cell.Image = My.Resources.Warning_16
            Me.grd.DisplayLayout.Appearances.Add(a_war_cell)
        End If

        ' OKRow sets ForeColor explicitly to black. A row that moves from a warning state back to
        ' a match has its crimson or gray text replaced instead of keeping it.
        If Not Me.grd.DisplayLayout.Appearances.Exists("OKRow") Then
            Dim a_ok_row As New Infragistics.Win.Appearance("OKRow")
            a_ok_row.ForeColor = Color.Black
            Me.grd.DisplayLayout.Appearances.Add(a_ok_row)
        End If

        If Not Me.grd.DisplayLayout.Appearances.Exists("OKCell") Then
            Dim a_ok_cell As New Infragistics.Win.Appearance("OKCell")
            a_ok_cell.Image = My.Resources.ok_16
            Me.grd.DisplayLayout.Appearances.Add(a_ok_cell)
        End If

        If Not Me.grd.DisplayLayout.Appearances.Exists("TooMuchRow") Then
            Dim a_too_much_row As New Infragistics.Win.Appearance("TooMuchRow")
            a_too_much_row.ForeColor = Color.DarkGray
            Me.grd.DisplayLayout.Appearances.Add(a_too_much_row)
        End If

        ' TooMuchCell uses the same image as WarnCell, not a separate one.
        If Not Me.grd.DisplayLayout.Appearances.Exists("TooMuchCell") Then
            Dim a_too_much_cell As New Infragistics.Win.Appearance("TooMuchCell")
            a_too_much_cell.Image = My.Resources.Warning_16
            Me.grd.DisplayLayout.Appearances.Add(a_too_much_cell)
        End If

        ' Running total in Double. Empty child bands leave it at 0, so a parent with a positive
        ' MJObjednat and no children falls into the warning branch.
        Dim do_order As Double = 0

        ' Sums the rows of child band 0. Cells holding DBNull are skipped, which counts them as
        ' zero instead of letting CDbl throw.
        For Each r As UltraGridRow In i.ChildBands(0).Rows
            If Not IsDBNull(r.Cells("MJObjednat").Value) Then
                do_order += CDbl(r.Cells("MJObjednat").Value)
            End If
        Next

        ' Rows of child band 1 add to the same total, so an amount in either child band counts
        ' toward the parent equally.
        For Each r As UltraGridRow In i.ChildBands(1).Rows
            If Not IsDBNull(r.Cells("MJObjednat").Value) Then
                do_order += CDbl(r.Cells("MJObjednat").Value)
            End If
        Next

        ' Only one of the three branches can match for a given value. Row and cell appearances are
        ' set in the same branch, so the row color and the MJObjednat icon always describe the
        ' same state.
        With i
            ' The parent cell Value is an Object compared with a Double, so the comparison relies
            ' on late-bound conversion of the cell value.
            If do_order < i.Cells("MJObjednat").Value Then
                i.CellAppearance = Me.grd.DisplayLayout.Appearances("WarnRow")
                i.Cells("MJObjednat").Appearance = Me.grd.DisplayLayout.Appearances("WarnCell")
            ElseIf (do_order = i.Cells("MJObjednat").Value) Then
                i.CellAppearance = Me.grd.DisplayLayout.Appearances("OKRow")
                i.Cells("MJObjednat").Appearance = Me.grd.DisplayLayout.Appearances("OKCell")
            ElseIf (do_order > i.Cells("MJObjednat").Value) Then
                i.CellAppearance = Me.grd.DisplayLayout.Appearances("TooMuchRow")
                i.Cells("MJObjednat").Appearance = Me.grd.DisplayLayout.Appearances("TooMuchCell")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles grd.InitializeLayout: grid-wide settings come first, then band 0, an early return
    ''' when there is only one band, then bands 1 and 2, and last LoadVzhled. Every column is looked
    ''' up by key or index. A key that is not in the band throws, and the catch stops all settings
    ''' after that point.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            With e.Layout
                ' Sets the view style, last-column autofit and dashed black row connectors for the
                ' whole grid. RowSizing AutoFree here is the grid default, and each band overrides
                ' it below.
                .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .RowConnectorStyle = RowConnectorStyle.Dashed
                .RowConnectorColor = Color.Black
                .Override.RowSizing = RowSizing.AutoFree

                '############################################
                'Zakázky - Položky
                '############################################
                With .Bands(0)
                    ' Band 0 gets a 2-pixel RoyalBlue border on the active cell. Band 1 repeats
                    ' this, but band 2 does not set it.
                    .Override.RowSizing = RowSizing.AutoFixed
                    .Override.ActiveCellBorderThickness = 2
                    .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue

                    ' The band header is hidden, so this caption does not appear as a band header
                    ' in the grid.
                    .HeaderVisible = False
                    .Header.Caption = "Položka objednávky"
                    ' Visibility is set explicitly for both hidden and shown columns, so the
                    ' result does not depend on the bound data's column defaults.
                    .Columns("CustomerInfo1").Hidden = True
                    .Columns("CustomerInfo2").Hidden = True
                    .Columns("CustomerInfo3").Hidden = True

                    .Columns("KodSkupiny").Hidden = False
                    .Columns("Znacka").Hidden = False
                    .Columns("NazevSkupiny").Hidden = False

                    .Columns("Odberatel").Hidden = False

                    .Columns("DatumObjednavky").Hidden = True
                    .Columns("Cislo").Hidden = True
                    .Columns("NazevDopravy").Hidden = False
                    .Columns("MJObjednat").Hidden = False

                    .Columns("WorkStateID").Hidden = False
                    .Columns("ObjednavkaPoznamka").Hidden = False
                    .Columns("ObjednavkaSkupina").Hidden = True

                    .Columns("Zavedl").Hidden = True

                    ' Width and MinWidth are equal, so the user can widen these columns but never
                    ' make them narrower than their starting width.
                    With .Columns("KodSkupiny")
                        .Width = 100
                        .MinWidth = 100
                    End With

                    With .Columns("Znacka")
                        .Width = 100
                        .MinWidth = 100
                    End With

                    With .Columns("NazevSkupiny")
                        .Width = 230
                        .MinWidth = 230
                    End With


                    ' vbNewLine splits a caption over two header lines. Bands 1 and 2 set
                    ' ColHeaderLines = 2 for this; band 0 does not.
                    .Columns("KodSkupiny").Header.Caption = "Číslo skupiny" & vbNewLine & "kat. číslo"
                    .Columns("NazevSkupiny").Header.Caption = "Název"
                    .Columns("Znacka").Header.Caption = "Výrobce"

                    .Columns("DatumObjednavky").Header.Caption = "Datum" & vbNewLine & "objednání"
                    .Columns("Cislo").Header.Caption = "Objednávka"
                    .Columns("ObjednavkaSkupina").Header.Caption = "Skupina"

                    .Columns("MJObjednat").Header.Caption = "Potřeba" & vbNewLine & "(MJ)"
                    .Columns("NazevDopravy").Header.Caption = "Doprava"

                    ' Custom .NET date format: hours and minutes, then day.month.two-digit year,
                    ' with a trailing space.
                    .Columns("DatumObjednavky").Format = "HH:mm dd.MM.yy "
                    .Columns("MJObjednat").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MJObjednat").CellAppearance.FontData.Bold = DefaultableBoolean.True
                    ' "#0.00" always shows two decimals and at least one integer digit, so 3.5
                    ' displays as "3.50" and 0 as "0.00".
                    .Columns("MJObjednat").Format = "#0.00"
                    .Columns("Znacka").CellAppearance.FontData.Bold = DefaultableBoolean.True

                    ' WorkStateID uses cboStavZpracovani as its editor. DropDownList style limits
                    ' entry to that control's list, and the drop-down button is always shown, not
                    ' only while editing.
                    With .Columns("WorkStateID")
                        .Header.Caption = "Status"

                        .EditorComponent = Me.cboStavZpracovani

                        .CellDisplayStyle = CellDisplayStyle.PlainText
                        .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                        .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList

                    End With

                End With

                ' Exit Sub inside the Try leaves before LoadVzhled, so a grid with only the parent
                ' band never gets the saved look. When this check passes, .Bands(2) is still used
                ' without a count check, so a grid with exactly two bands throws there and ends in
                ' the catch.
                If .Bands.Count < 2 Then Exit Sub
                '############################################
                'Zakázky - Položky - Dodovatele položky
                '############################################
                With .Bands(1)
                    ' Clicking a cell in band 1 selects the whole row. Column headers get two
                    ' lines so the two-part captions below fit.
                    .Override.RowSizing = RowSizing.AutoFree
                    .Override.CellClickAction = CellClickAction.RowSelect
                    .Override.ActiveCellBorderThickness = 2
                    .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue
                    .ColHeaderLines = 2
                    .HeaderVisible = True
                    .Header.Caption = "Dodavatelé položky"

                    ' These first seven columns are hidden by position, not by key. Reordering the
                    ' columns of band 1's data changes which columns disappear.
                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True
                    .Columns(4).Hidden = True
                    .Columns(5).Hidden = True
                    .Columns(6).Hidden = True

                    ' Dodavatel and ReferencniNakupniCena are hidden, yet they still receive
                    ' captions, alignment and formats below, so they look right if they are shown
                    ' again.
                    .Columns("Dodavatel").Hidden = True
                    .Columns("ReferencniNakupniCena").Hidden = True
                    .Columns("BonusEnabled").Hidden = True

                    .Columns("KodProduktu").Header.Caption = "Číslo" & vbNewLine & "produktu"
                    .Columns("Dodavatel").Header.Caption = "Dodavatel"
                    .Columns("DodavatelZkratka").Header.Caption = "Dodavatel" & vbNewLine & "(zkratka)"
                    .Columns("NakupniCena").Header.Caption = "Nákupní" & vbNewLine & "cena"
                    .Columns("ReferencniNakupniCena").Header.Caption = "Referenční" & vbNewLine & "nák. cena"

                    .Columns("MJObjednat").Header.Caption = "Objednat" & vbNewLine & "(MJ)"
                    .Columns("ObjednaciCislo").Header.Caption = "Objednací" & vbNewLine & "číslo"
                    .Columns("SklademDodavatel").Header.Caption = "MJ skladem" & vbNewLine & "(dodavatel)"
                    .Columns("Cena_MJ").Header.Caption = "Cena MJ" & vbNewLine & "(po slevě)"
                    .Columns("MarzeProcenta").Header.Caption = "Marže" & vbNewLine & "(%)"
                    .Columns("Info_VraceniZbozi").Header.Caption = "Info" & vbNewLine & "vrácení"

                    ' All listed display columns are read-only. MJObjednat is made editable
                    ' separately below, so it is the only column in this band that this method
                    ' opens for typing.
                    .Columns("KodProduktu").CellActivation = Activation.NoEdit
                    .Columns("Dodavatel").CellActivation = Activation.NoEdit
                    .Columns("DodavatelZkratka").CellActivation = Activation.NoEdit
                    .Columns("NakupniCena").CellActivation = Activation.NoEdit
                    .Columns("ReferencniNakupniCena").CellActivation = Activation.NoEdit
                    .Columns("SklademDodavatel").CellActivation = Activation.NoEdit
                    .Columns("Cena_MJ").CellActivation = Activation.NoEdit
                    .Columns("MarzeProcenta").CellActivation = Activation.NoEdit

                    .Columns("KodProduktu").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("Dodavatel").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("DodavatelZkratka").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("NakupniCena").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("ReferencniNakupniCena").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MJObjednat").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("SklademDodavatel").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MarzeProcenta").CellAppearance.TextHAlign = HAlign.Right

                    .Columns("KodProduktu").Format = ""
                    .Columns("Dodavatel").Format = ""
                    .Columns("DodavatelZkratka").Format = ""
                    ' Prices use two decimals, with literal spaces between the digit groups.
                    ' Quantities and percentages use "#0.00".
                    .Columns("NakupniCena").Format = "# ### ##0.00"
                    .Columns("ReferencniNakupniCena").Format = "# ### ##0.00"
                    .Columns("MJObjednat").Format = "#0.00"
                    .Columns("SklademDodavatel").Format = "#0.00"
                    .Columns("Cena_MJ").Format = "# ### ##0.00"
                    .Columns("MarzeProcenta").Format = "#0.00"

                    ' MJObjednat in band 1 is edited through nmObjednat, shown as plain text with
                    ' its button always visible. Band 2 attaches the same nmObjednat control to
                    ' its own MJObjednat column.
                    .Columns("MJObjednat").CellActivation = Activation.AllowEdit
                    .Columns("MJObjednat").CellDisplayStyle = CellDisplayStyle.PlainText
                    .Columns("MJObjednat").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("MJObjednat").EditorComponent = Me.nmObjednat

                    ' These three alignments repeat values already set a few lines above.
                    .Columns("SklademDodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("NakupniCena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ' ThisButton is a fixed 25-pixel button column with a left-arrow image and no
                    ' caption. It is kept out of row filtering and group-by, and autosizing cannot
                    ' change its width.
                    .Columns("ThisButton").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("ThisButton").CellButtonAppearance.Image = My.Resources.navigate_left_16
                    .Columns("ThisButton").CellButtonAppearance.ImageHAlign = HAlign.Center
                    .Columns("ThisButton").CellButtonAppearance.ImageVAlign = VAlign.Middle
                    .Columns("ThisButton").Width = 25
                    .Columns("ThisButton").AllowRowFiltering = DefaultableBoolean.False
                    .Columns("ThisButton").AllowGroupBy = DefaultableBoolean.False
                    .Columns("ThisButton").LockedWidth = True
                    .Columns("ThisButton").AutoSizeMode = ColumnAutoSizeMode.None
                    .Columns("ThisButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .Columns("ThisButton").Header.Caption = ""

                    ' Office2007Button is set for this band only; band 2 sets the same style for
                    ' itself.
                    .Override.ButtonStyle = UIElementButtonStyle.Office2007Button

                    ' Gray text marks the reference price apart from NakupniCena. The column is
                    ' hidden above, so this only shows if it is unhidden.
                    .Columns("ReferencniNakupniCena").CellAppearance.ForeColor = Color.Gray

                    ' Info_VraceniZbozi moves to the first header position and is locked at 20
                    ' pixels (Width, MinWidth and MaxWidth all 20). It has no caption, only a
                    ' warning icon. TipStyleCell.Show lets the cell's content appear as a tooltip,
                    ' since the column is too narrow to show much text.
                    With .Columns("Info_VraceniZbozi")
                        .AllowRowFiltering = DefaultableBoolean.False
                        .SortIndicator = SortIndicator.None
                        .CellActivation = Activation.NoEdit

                        .Header.VisiblePosition = 0

                        .Width = 20
                        .MaxWidth = 20
                        .MinWidth = 20
                        .LockedWidth = True

                        .CellAppearance.ImageVAlign = VAlign.Middle

                        .Header.Caption = ""
                        .Header.Appearance.Image = My.Resources.Warning_16
                        .Header.Appearance.ImageVAlign = VAlign.Middle
                        .Header.Appearance.ImageHAlign = HAlign.Center

                        .TipStyleCell = TipStyle.Show
                    End With

                End With

                ' Band 2 follows the same pattern as band 1 for a different data set. The first
                ' four columns are hidden by position, and Dodavatel, KodProduktu, MJ_Min and
                ' MJ_Max are hidden by key.
                With .Bands(2)
                    .Override.RowSizing = RowSizing.AutoFree
                    .Override.CellClickAction = CellClickAction.RowSelect

                    .ColHeaderLines = 2
                    .HeaderVisible = True
                    .Header.Caption = "Ostatní sklady"

                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True

                    .Columns("Dodavatel").Hidden = True
                    .Columns("KodProduktu").Hidden = True

                    .Columns("MJ_Min").Hidden = True
                    .Columns("MJ_Max").Hidden = True

                    .Columns("KodProduktu").Header.Caption = "Číslo" & vbNewLine & "produktu"
                    .Columns("Dodavatel").Header.Caption = "Dodavatel"
                    .Columns("DodavatelZkratka").Header.Caption = "Dodavatel" & vbNewLine & "(zkratka)"
                    .Columns("NakupniCena").Header.Caption = "Skladová" & vbNewLine & "cena"
                    .Columns("MJObjednat").Header.Caption = "Objednat" & vbNewLine & "(MJ)"
                    .Columns("Sklad").Header.Caption = "Sklad"
                    .Columns("Skladem").Header.Caption = "MJ skladem"

                    .Columns("Cena_MJ").Header.Caption = "Cena MJ" & vbNewLine & "(po slevě)"
                    .Columns("MarzeProcenta").Header.Caption = "Marže" & vbNewLine & "(%)"
                    .Columns("Info_VraceniZbozi").Header.Caption = "Info" & vbNewLine & "vrácení"

                    .Columns("MJ_Min").Header.Caption = "Minimum" & vbNewLine & "(MJ)"
                    .Columns("MJ_Max").Header.Caption = "Maximum" & vbNewLine & "(MJ)"

                    ' Every descriptive column, including the hidden MJ_Min and MJ_Max, is
                    ' read-only, which leaves MJObjednat as the editable column in this band.
                    .Columns("KodProduktu").CellActivation = Activation.NoEdit
                    .Columns("Sklad").CellActivation = Activation.NoEdit

                    .Columns("Dodavatel").CellActivation = Activation.NoEdit
                    .Columns("DodavatelZkratka").CellActivation = Activation.NoEdit
                    .Columns("NakupniCena").CellActivation = Activation.NoEdit
                    .Columns("Skladem").CellActivation = Activation.NoEdit
                    .Columns("Cena_MJ").CellActivation = Activation.NoEdit
                    .Columns("MarzeProcenta").CellActivation = Activation.NoEdit
                    .Columns("MJ_Min").CellActivation = Activation.NoEdit
                    .Columns("MJ_Max").CellActivation = Activation.NoEdit

                    .Columns("KodProduktu").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("Dodavatel").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("DodavatelZkratka").CellAppearance.TextHAlign = HAlign.Left
                    .Columns("NakupniCena").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MJObjednat").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("Skladem").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MarzeProcenta").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MJ_Min").CellAppearance.TextHAlign = HAlign.Right
                    .Columns("MJ_Max").CellAppearance.TextHAlign = HAlign.Right

                    .Columns("KodProduktu").Format = ""
                    .Columns("Dodavatel").Format = ""
                    .Columns("DodavatelZkratka").Format = ""
                    ' Same formats as band 1: prices with spaced digit groups and two decimals,
                    ' quantities with "#0.00".
                    .Columns("NakupniCena").Format = "# ### ##0.00"
                    .Columns("MJObjednat").Format = "#0.00"
                    .Columns("Skladem").Format = "#0.00"
                    .Columns("Cena_MJ").Format = "# ### ##0.00"
                    .Columns("MarzeProcenta").Format = "#0.00"
                    .Columns("MJ_Min").Format = "#0.00"
                    .Columns("MJ_Max").Format = "#0.00"

                    ' Same editor setup as band 1. Both child bands share the single nmObjednat
                    ' component.
                    .Columns("MJObjednat").CellActivation = Activation.AllowEdit
                    .Columns("MJObjednat").CellDisplayStyle = CellDisplayStyle.PlainText
                    .Columns("MJObjednat").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("MJObjednat").EditorComponent = Me.nmObjednat

                    .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("NakupniCena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ' Same fixed-width arrow button column as in band 1.
                    .Columns("ThisButton").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    .Columns("ThisButton").CellButtonAppearance.Image = My.Resources.navigate_left_16
                    .Columns("ThisButton").CellButtonAppearance.ImageHAlign = HAlign.Center
                    .Columns("ThisButton").CellButtonAppearance.ImageVAlign = VAlign.Middle
                    .Columns("ThisButton").Width = 25
                    .Columns("ThisButton").AllowRowFiltering = DefaultableBoolean.False
                    .Columns("ThisButton").AllowGroupBy = DefaultableBoolean.False
                    .Columns("ThisButton").LockedWidth = True
                    .Columns("ThisButton").AutoSizeMode = ColumnAutoSizeMode.None
                    .Columns("ThisButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .Columns("ThisButton").Header.Caption = ""

                    .Override.ButtonStyle = UIElementButtonStyle.Office2007Button

                    ' Same 20-pixel warning column as in band 1, moved to the front of band 2's
                    ' headers.
                    With .Columns("Info_VraceniZbozi")
                        .AllowRowFiltering = DefaultableBoolean.False
                        .SortIndicator = SortIndicator.None
                        .CellActivation = Activation.NoEdit

                        .Header.VisiblePosition = 0

                        .Width = 20
                        .MaxWidth = 20
                        .MinWidth = 20
                        .LockedWidth = True

                        .CellAppearance.ImageVAlign = VAlign.Middle

                        .Header.Caption = ""
                        .Header.Appearance.Image = My.Resources.Warning_16
                        .Header.Appearance.ImageVAlign = VAlign.Middle
                        .Header.Appearance.ImageHAlign = HAlign.Center

                        .TipStyleCell = TipStyle.Show
                    End With

                End With


                ' Runs after all settings above, so whatever LoadVzhled applies from the stored
                ' look under this key comes last. It is reached only when the grid has at least
                ' three bands and nothing above threw.
                Me.CtlVzhled1.LoadVzhled(Me.grd, "ORDER_WIZARD_CUSTOMERS_7_1_101")
            End With
        Catch ex As Exception
            ' Any failure is passed on with the current method's info, and the grid keeps whatever
            ' settings were applied before the failing line.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Up and Down move to the row above or below, and Enter behaves like Down. Each key leaves
    ''' edit mode, moves the active row, then enters edit mode again, so typing can continue
    ''' straight into the next row. Other keys keep the grid's normal handling.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        Select Case e.KeyCode

            Case Keys.Up
                ' Edit mode is left before moving, so the active row can change while a cell is
                ' being edited.
                Me.grd.PerformAction(UltraGridAction.ExitEditMode)
                Me.grd.PerformAction(UltraGridAction.AboveRow)
                ' Marking the key handled stops the grid from also running its own action for Up,
                ' so the row moves once.
                e.Handled = True

                ' Re-entering edit mode puts the newly active cell straight into editing without
                ' an extra click.
                Me.grd.PerformAction(UltraGridAction.EnterEditMode)

            Case Keys.Down
                Me.grd.PerformAction(UltraGridAction.ExitEditMode)
                Me.grd.PerformAction(UltraGridAction.BelowRow)
                e.Handled = True

                Me.grd.PerformAction(UltraGridAction.EnterEditMode)

            ' Enter repeats the Down sequence, so confirming a value moves on to the next row
            ' instead of only ending the edit.
            Case Keys.Enter
                Me.grd.PerformAction(UltraGridAction.ExitEditMode)
                Me.grd.PerformAction(UltraGridAction.BelowRow)
                e.Handled = True

                Me.grd.PerformAction(UltraGridAction.EnterEditMode)

        End Select
    End Sub

#End Region


End Class
