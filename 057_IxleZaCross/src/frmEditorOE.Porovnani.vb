' Compares two product lists shown side by side in GrdLeft and GrdRight, and copies OE-number
' entries that exist in only one list into the other. Porovnej marks rows through the flag icon
' and the Status cell: Ok for matched pairs, a right arrow plus a blank placeholder at the top of
' the right data set for left-only rows, and the mirror image for right-only rows. The copy
' handlers replace the target table row at the source row's index with a copy of the source, then
' call CopyConnection for the target group. They then reload both grids with Nacti and run
' Porovnej again, with isPorovnano and the two grid-clear flags carrying state between calls.
Imports ADODB

Imports Ixleza.Controls
Imports Core

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Core.Ciselniky

Partial Public Class frmEditorOE
    Inherits Ixleza.Controls.IForm


#Region "Nastaveni Gridu"

    ''' <summary>
    ''' Sets up GrdRight each time its layout is initialized: whole-row selection, columns fitted to
    ''' the grid width, multi-column sorting by header click, key columns hidden and the flag icon
    ''' column placed first. It also registers the named appearances that Porovnej later assigns to
    ''' flag cells by key, so the names here must match those lookups.
    ''' </summary>
    Private Sub GrdPravy_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdRight.InitializeLayout

        'Nastavení zobrazení jednoho řádku
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        'Nastavení automatické velikosti bunek
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        'Default selecte je možnost jednotlivého řádku (selectTypeCell nastaveno na False, selectTypeRow na true)
        e.Layout.Override.SelectTypeCell = SelectType.Default
        e.Layout.Override.SelectTypeRow = SelectType.Default
        e.Layout.Bands(0).Override.HeaderClickAction = HeaderClickAction.SortMulti

        'Skrytí sloupcu na vstupu
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Columns 0 to 3 are hidden by position, not by name; in the column order the copy
        ' handlers use, these are ID_Oem, ID_Spojeni, TypVyrobce and ID_Produkt, so reordering the
        ' data set's columns changes what is hidden.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        ' The flag column starts hidden; Porovnej shows it only once both grids contain rows.
        e.Layout.Bands(0).Columns("flag").Hidden = True
        e.Layout.Bands(0).Columns("Status").Hidden = True


        e.Layout.Bands(0).Columns("OEM_Cislo").Header.Caption = "OE číslo"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce/značka"

        'Nastavení tučného pisma
        e.Layout.Bands(0).Columns("OEM_Cislo").CellAppearance.FontData.Bold = DefaultableBoolean.True

        'Resetování hlavičky před vkládáním ZN
        e.Layout.Bands(0).Columns("flag").Header.Caption = ""

        ' Visible positions put the icon column first, then OE number, manufacturer and name,
        ' whatever the order of columns in the data set.
        e.Layout.Bands(0).Columns("flag").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("OEM_Cislo").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Vyrobce").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 4


        e.Layout.Bands(0).Columns("Nazev").Width = 150
        e.Layout.Bands(0).Columns("Vyrobce").Width = 150
        e.Layout.Bands(0).Columns("flag").Width = 26
        'Vytváření stylů pro Flag sloupec

        'Pokud neexistuje styl pro vypínat, vytváříme ho
        If (Not e.Layout.Appearances().Exists("RightArrow")) Then
            ' Each appearance is added only when its key is not yet in the layout's collection, so
            ' running InitializeLayout again on a rebind does not register the same key twice.
            Dim air As New Infragistics.Win.Appearance("RightArrow")
            air.Image = My.Resources.arrowRight
            air.ImageHAlign = HAlign.Center
            air.ImageVAlign = VAlign.Middle
            e.Layout.Appearances.Add(air)
        End If
        If (Not e.Layout.Appearances().Exists("LeftArrow")) Then
            Dim ail As New Infragistics.Win.Appearance("LeftArrow")
            ail.Image = My.Resources.ArrowLeft
            ail.ImageHAlign = HAlign.Center
            ail.ImageVAlign = VAlign.Middle
            e.Layout.Appearances.Add(ail)
        End If
        'Styl pro odstranění
        If (Not e.Layout.Appearances().Exists("Cross")) Then
            Dim air As New Infragistics.Win.Appearance("Cross")
            air.Image = My.Resources.Exit_16
            air.ImageHAlign = HAlign.Center
            air.ImageVAlign = VAlign.Middle
            e.Layout.Appearances.Add(air)
        End If
        'Styl pro testovane a aktualizovane 
        If (Not e.Layout.Appearances().Exists("Ok")) Then
            ' "Ok" marks rows found in both groups; Porovnej fetches it by this key.
            Dim air As New Infragistics.Win.Appearance("Ok")
            air.Image = My.Resources.OKBlue_16
            air.ImageHAlign = HAlign.Center
            air.ImageVAlign = VAlign.Middle
            e.Layout.Appearances.Add(air)
        End If

    End Sub

#Region "Prebarveni radky"


    ''' <summary>
    ''' Colours each left row by its TypVyrobce value: 1 gives royal blue, 2 gives green, anything
    ''' else black. Appending "" turns a DBNull or Nothing cell into an empty string, which Val
    ''' reads as 0, so rows with no type come out black; Val("2") yields 2 and thus green.
    ''' </summary>
    Private Sub GrdLevy_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdLeft.InitializeRow

        Dim i As Double = Val(e.Row.Cells("TypVyrobce").Value & "")

        If i = 1 Then
            e.Row.Appearance.ForeColor = Color.RoyalBlue
        ElseIf i = 2 Then
            e.Row.Appearance.ForeColor = Color.Green
        Else
            e.Row.Appearance.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Same colouring rule for the right grid; the copy handlers repeat it by hand after inserting
    ''' rows.
    ''' </summary>
    Private Sub GrdPravy_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdRight.InitializeRow

        Dim i As Double = Val(e.Row.Cells("TypVyrobce").Value & "")

        If i = 1 Then
            e.Row.Appearance.ForeColor = Color.RoyalBlue
        ElseIf i = 2 Then
            e.Row.Appearance.ForeColor = Color.Green
        Else
            e.Row.Appearance.ForeColor = Color.Black
        End If

    End Sub

#End Region


#End Region


#Region "Porovnani"

    ''' <summary>
    ''' Runs the comparison chosen by the three checkboxes. Each checked mode sets isPorovnano (3
    ''' equal, 1 copy right, 2 copy left); when several are checked they run in that order and the
    ''' last one's value stays. Marked rows are moved to index 0, so after the run they sit at the
    ''' top of each grid, and the scroll positions are reset to show them.
    ''' </summary>
    Private Sub Porovnej()
        Dim a As Integer, b As Integer
        ' A non-zero isPorovnano means a comparison already ran, so both grids are passed to Nacti
        ' with their group IDs and their selections cleared before new markings are applied.
        If isPorovnano <> 0 Then
            Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
            Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
            ClearSelectedRowLeft()
            ClearSelectedRowRight()
        End If
        ' vložení volných řádků do Gridů, pokud byl jeden vyčištěn
        If isRightGridClear = True Then
            ' bylo vyčištěno celé druhé seznamu zboží
            ' vložíme tolik volných řádků, kolik je položek v prvním seznamu zboží
            For a = 1 To GrdLeft.Rows.Count
                ' vložení volného řádku na 0. pozici do dataSetu
                GrdRight.iDataSet.Tables(0).Rows.InsertAt(getClearRowRightRetezce("Doprava"), 0)
            Next
            ' The flag is reset so padding happens once per clearing. Example: if the left grid
            ' has 4 rows and the right was cleared, the loop above inserts 4 zero-filled rows at
            ' the top of the right data set.
            isRightGridClear = False
        End If
        If isLeftGridClear = True Then
            ' bylo vyčištěno celé první seznamu zboží
            ' vložíme tolik volných řádků, kolik je položek ve druhém seznamu zboží
            For b = 1 To GrdRight.Rows.Count
                ' vložení volného řádku na 0. pozici do dataSetu
                GrdLeft.iDataSet.Tables(0).Rows.InsertAt(getClearRowLeftRetezce("Doleva"), 0)
            Next
            isLeftGridClear = False
        End If
        ' Both grids need at least one row; otherwise nothing is marked and only a warning is
        ' shown, while SetTlacitka and the scroll reset below still run.
        If (GrdLeft.Rows.Count > 0 And GrdRight.Rows.Count > 0) Then

            ' zobrazení sloupce s ikonami
            GrdLeft.DisplayLayout.Bands(0).Columns("flag").Hidden = False
            GrdRight.DisplayLayout.Bands(0).Columns("flag").Hidden = False

            ' Equal mode compares every visible right row with every visible left row; a pair
            ' matches only when both OE number and manufacturer are equal.
            If chkEqual.Checked Then
                ' existence co jen to jde na levo i na pravo
                isPorovnano = 3
                Dim prvniRadek As UltraGridRow, druhyRadek As UltraGridRow
                For Each prvniRadek In GrdRight.Rows
                    If prvniRadek.IsFilteredOut Then Continue For
                    For Each druhyRadek In GrdLeft.Rows
                        If druhyRadek.IsFilteredOut Then Continue For
                        ' Rows with a DBNull OEM number or manufacturer, in either grid, are never
                        ' marked as equal. A match needs both OEM_Cislo and Vyrobce to be equal.
                        If Not IsDBNull(druhyRadek.Cells("OEM_Cislo").Value) And Not IsDBNull(druhyRadek.Cells("Vyrobce").Value) And Not IsDBNull(prvniRadek.Cells("OEM_Cislo").Value) And Not IsDBNull(prvniRadek.Cells("Vyrobce").Value) Then
                            If (prvniRadek.Cells("OEM_Cislo").Value = druhyRadek.Cells("OEM_Cislo").Value) And (prvniRadek.Cells("Vyrobce").Value = druhyRadek.Cells("Vyrobce").Value) Then

                                ' v obou gridech jsou stejné položky
                                GrdRight.Rows.Move(prvniRadek, 0)
                                GrdLeft.Rows.Move(druhyRadek, 0)

                                ' nastavení vlastností, pokud byl nalezen objekt v druhé skupině
                                prvniRadek.Cells("Status").Value = DruhPrenosu.RovnaSe
                                ' Both rows of the pair get the Ok icon and status RovnaSe; since
                                ' the inner loop keeps going after a match, one right row can pair
                                ' with several left rows that repeat the same OE number and
                                ' manufacturer.
                                prvniRadek.Cells("flag").Appearance = GrdLeft.DisplayLayout.Appearances("Ok")
                                druhyRadek.Cells("flag").Appearance = GrdLeft.DisplayLayout.Appearances("Ok")
                                druhyRadek.Cells("Status").Value = DruhPrenosu.RovnaSe
                            End If
                        End If
                    Next
                Next
            End If


            ' Copy-right mode looks for left rows that have no visible right row with the same OE
            ' number and manufacturer.
            If chkCopyRight.Checked Then
                ' existence co jen to jde do prava
                isPorovnano = 1

                ' vJedneSkupine stays True while no matching right row has been found for the
                ' current left row; a match sets it False, and it is reset to True at the end of
                ' each outer pass.
                Dim vJedneSkupine As Boolean = True
                Dim prvniRadek As UltraGridRow, druhyRadek As UltraGridRow
                For Each druhyRadek In GrdLeft.Rows
                    If druhyRadek.IsFilteredOut Then Continue For
                    For Each prvniRadek In GrdRight.Rows
                        If prvniRadek.IsFilteredOut Then Continue For
                        If Not IsDBNull(prvniRadek.Cells("OEM_Cislo").Value) And Not IsDBNull(druhyRadek.Cells("OEM_Cislo").Value) Then
                            If (prvniRadek.Cells("OEM_Cislo").Value = druhyRadek.Cells("OEM_Cislo").Value) And (prvniRadek.Cells("Vyrobce").Value = druhyRadek.Cells("Vyrobce").Value) Then
                                'patři do jedné skupiny
                                vJedneSkupine = False
                            End If
                        End If
                    Next
                    ' Example: with left rows A, B and C and a right grid holding only A's OE
                    ' number and manufacturer, B and C are moved to the top with a right arrow and
                    ' Status Doprava, and two DBNull placeholder rows are inserted at the top of
                    ' the right data set.
                    If vJedneSkupine Then
                        ' přesunutí na začátek
                        GrdLeft.Rows.Move(druhyRadek, 0)
                        ' změna ikony
                        druhyRadek.Cells("flag").Appearance = GrdRight.DisplayLayout.Appearances("RightArrow")
                        ' nastavení status
                        druhyRadek.Cells("Status").Value = DruhPrenosu.Doprava

                        ' vložení volného řádku na 0. pozici do dataSetu
                        GrdRight.iDataSet.Tables(0).Rows.InsertAt(getClearRowRight("Doprava"), 0)
                    End If
                    vJedneSkupine = True
                Next


            End If

            ' Copy-left mode mirrors copy-right: right rows with no matching visible left row get
            ' a left arrow and Status Doleva, and each one adds a placeholder at the top of the
            ' left data set.
            If chkCopyLeft.Checked Then
                ' existence co jen to jde do leva
                isPorovnano = 2

                Dim vJedneSkupine As Boolean = True
                Dim prvniRadek As UltraGridRow, druhyRadek As UltraGridRow
                For Each prvniRadek In GrdRight.Rows
                    If prvniRadek.IsFilteredOut Then Continue For
                    For Each druhyRadek In GrdLeft.Rows
                        If druhyRadek.IsFilteredOut Then Continue For
                        If Not IsDBNull(druhyRadek.Cells("OEM_Cislo").Value) And Not IsDBNull(prvniRadek.Cells("OEM_Cislo").Value) Then
                            If (prvniRadek.Cells("OEM_Cislo").Value = druhyRadek.Cells("OEM_Cislo").Value) And (prvniRadek.Cells("Vyrobce").Value = druhyRadek.Cells("Vyrobce").Value) Then
                                'patři do jedné skupiny
                                vJedneSkupine = False
                            End If
                        End If
                    Next
                    If vJedneSkupine Then
                        ' přesunutí na začátek
                        GrdRight.Rows.Move(prvniRadek, 0)
                        ' změna ikony
                        prvniRadek.Cells("flag").Appearance = GrdRight.DisplayLayout.Appearances("LeftArrow")
                        ' nastavení status
                        prvniRadek.Cells("Status").Value = DruhPrenosu.Doleva
                        ' vložení volného řádku na 0. pozici do dataSetu
                        GrdLeft.iDataSet.Tables(0).Rows.InsertAt(getClearRowLeft("Doleva"), 0)
                    End If
                    vJedneSkupine = True
                Next

            End If


        Else
            MsgboxTranslated("Pro porovnani je potřeba mít inicializované obě tabulky.", MsgBoxStyle.Exclamation, "Upozornění", "")
        End If

        ' SetTlacitka runs after every comparison, including the one that only warned.
        SetTlacitka()
        'zajisteni toho, aby se v gridu videl aktivni radek. ... jinak se to zde seka
        GrdLeft.ActiveRowScrollRegion.ScrollPosition = 0
        GrdRight.ActiveRowScrollRegion.ScrollPosition = 0
    End Sub
#End Region

#Region "Zíksání volného řádku"
    ''' <summary>
    ''' Builds a detached placeholder row from the left table's schema; the caller must insert it.
    ''' In the column order used by the copy handlers, TypVyrobce and OE number are DBNull, so the
    ''' row is coloured black and never matches in Porovnej. Manufacturer and name are empty
    ''' strings, column 9 carries the given status text, and column 0 keeps its schema default.
    ''' </summary>
    Private Function getClearRowLeft(ByVal status As String) As DataRow
        Dim dr As DataRow = GrdLeft.iDataSet.Tables(0).NewRow()
        dr.Item(1) = System.DBNull.Value
        dr.Item(2) = System.DBNull.Value
        dr.Item(3) = System.DBNull.Value
        dr.Item(4) = System.DBNull.Value
        dr.Item(5) = ""
        dr.Item(6) = ""
        dr.Item(7) = System.DBNull.Value
        dr.Item(8) = System.DBNull.Value
        dr.Item(9) = status
        Return dr
    End Function

    ''' <summary>
    ''' Same placeholder for the right table, used when copy-right mode finds a left-only row.
    ''' </summary>
    Private Function getClearRowRight(ByVal status As String) As DataRow
        Dim dr As DataRow = GrdRight.iDataSet.Tables(0).NewRow()
        dr.Item(1) = System.DBNull.Value
        dr.Item(2) = System.DBNull.Value
        dr.Item(3) = System.DBNull.Value
        dr.Item(4) = System.DBNull.Value
        dr.Item(5) = ""
        dr.Item(6) = ""
        dr.Item(7) = System.DBNull.Value
        dr.Item(8) = System.DBNull.Value
        dr.Item(9) = status
        Return dr
    End Function
    ''' <summary>
    ''' Padding variant used when a whole grid was cleared: the numeric columns and the flag get 0
    ''' instead of DBNull, so unlike the other placeholders these rows pass the DBNull checks in
    ''' Porovnej, and TypVyrobce 0 still colours them black.
    ''' </summary>
    Private Function getClearRowRightRetezce(ByVal status As String) As DataRow
        Dim dr As DataRow = GrdRight.iDataSet.Tables(0).NewRow()
        dr.Item(1) = 0
        dr.Item(2) = 0
        dr.Item(3) = 0
        dr.Item(4) = 0
        dr.Item(5) = ""
        dr.Item(6) = ""
        dr.Item(7) = 0
        dr.Item(8) = 0
        dr.Item(9) = status
        Return dr
    End Function

    ''' <summary>
    ''' Left-table counterpart of getClearRowRightRetezce, inserted once per right row when the left
    ''' grid was cleared.
    ''' </summary>
    Private Function getClearRowLeftRetezce(ByVal status As String) As DataRow
        Dim dr As DataRow = GrdLeft.iDataSet.Tables(0).NewRow()
        dr.Item(1) = 0
        dr.Item(2) = 0
        dr.Item(3) = 0
        dr.Item(4) = 0
        dr.Item(5) = ""
        dr.Item(6) = ""
        dr.Item(7) = 0
        dr.Item(8) = 0
        dr.Item(9) = status
        Return dr
    End Function
#End Region

#Region "Kopirovani"
    ''' <summary>
    ''' Copies the selected left rows marked Doprava into the right group. After the loop the right
    ''' grid is recoloured, both grids are reloaded through Nacti and compared again, and both
    ''' selections are cleared.
    ''' </summary>
    Private Sub btnCopyRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyRight.Click
        If GrdLeft.Selected.Rows.Count > 0 Then
            Dim row As UltraGridRow
            For Each row In GrdLeft.Selected.Rows
                ' Any other selected row shows a warning, once per such row, and the loop moves on
                ' to the next selection.
                If row.Cells("Status").Value = "Doprava" Then

                    Dim rozsirenyRadek As DataRow

                    ' The right table row at the source row's grid index is removed and the copy
                    ' is inserted at that same index, so the right table keeps its row count; for
                    ' example, a source row at index 2 replaces right row 2.
                    GrdRight.iDataSet.Tables(0).Rows.RemoveAt(row.Index)
                    rozsirenyRadek = GrdRight.iDataSet.Tables(0).NewRow()
                    ' Cells are mapped to table columns 0 to 9 by position, so this order must
                    ' match the right table's column order.
                    rozsirenyRadek.Item(0) = row.Cells("ID_Oem").Value
                    rozsirenyRadek.Item(1) = row.Cells("ID_Spojeni").Value
                    rozsirenyRadek.Item(2) = row.Cells("TypVyrobce").Value
                    rozsirenyRadek.Item(3) = row.Cells("ID_Produkt").Value
                    rozsirenyRadek.Item(4) = row.Cells("OEM_Cislo").Value
                    rozsirenyRadek.Item(5) = row.Cells("Vyrobce").Value
                    rozsirenyRadek.Item(6) = row.Cells("Nazev").Value
                    rozsirenyRadek.Item(7) = row.Cells("TecDocBrandID").Value
                    rozsirenyRadek.Item(8) = row.Cells("flag").Value
                    rozsirenyRadek.Item(9) = row.Cells("Status").Value
                    GrdRight.iDataSet.Tables(0).Rows.InsertAt(rozsirenyRadek, row.Index)

                    ' CopyConnection receives the copied row's ID_Oem and the destination group's
                    ' ID.
                    CopyConnection((row.Cells("ID_Oem").Value), IDSkupinyPravy)


                Else
                    MsgboxTranslated("Pro kopírování je nutné mít vybranou položku ze seznamu která chybí ve skupině do které se kopíruje.", MsgBoxStyle.Exclamation, "Upozornění", "")
                End If
            Next

            Dim radek As UltraGridRow
            ' Recolours every right row with the same TypVyrobce rule as GrdPravy_InitializeRow.
            For Each radek In GrdRight.Rows

                Dim i As Double = Val(radek.Cells("TypVyrobce").Value & "")

                If i = 1 Then
                    radek.Appearance.ForeColor = Color.RoyalBlue
                ElseIf i = 2 Then
                    radek.Appearance.ForeColor = Color.Green
                Else
                    radek.Appearance.ForeColor = Color.Black
                End If

            Next

            ' Both grids are reloaded for their group IDs before Porovnej re-marks them; Porovnej
            ' itself calls Nacti again when isPorovnano is already non-zero.
            Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
            Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)


            Porovnej()


            ClearSelectedRowRight()
            ClearSelectedRowLeft()

        Else
            MsgboxTranslated("Pro kopírování jednotlivých položek je nutné mít vybranou položku ze seznamu.", MsgBoxStyle.Exclamation, "Upozornění", "")
        End If
    End Sub

    ''' <summary>
    ''' Copies every left row with Status "Doprava", selected or not, into the right group in the
    ''' same way as btnCopyRight_Click, with no selection needed and no warning for other rows.
    ''' </summary>
    Private Sub btnCopyVseRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyVseRight.Click
        Dim radek As UltraGridRow
        For Each radek In GrdLeft.Rows
            If radek.Cells("Status").Value = "Doprava" Then

                Dim rozsirenyRadek As DataRow

                GrdRight.iDataSet.Tables(0).Rows.RemoveAt(radek.Index)
                rozsirenyRadek = GrdRight.iDataSet.Tables(0).NewRow()
                rozsirenyRadek.Item(0) = radek.Cells("ID_Oem").Value
                rozsirenyRadek.Item(1) = radek.Cells("ID_Spojeni").Value
                rozsirenyRadek.Item(2) = radek.Cells("TypVyrobce").Value
                rozsirenyRadek.Item(3) = radek.Cells("ID_Produkt").Value
                rozsirenyRadek.Item(4) = radek.Cells("OEM_Cislo").Value
                rozsirenyRadek.Item(5) = radek.Cells("Vyrobce").Value
                rozsirenyRadek.Item(6) = radek.Cells("Nazev").Value
                rozsirenyRadek.Item(7) = radek.Cells("TecDocBrandID").Value
                rozsirenyRadek.Item(8) = radek.Cells("flag").Value
                rozsirenyRadek.Item(9) = radek.Cells("Status").Value
                GrdRight.iDataSet.Tables(0).Rows.InsertAt(rozsirenyRadek, radek.Index)


                CopyConnection((radek.Cells("ID_Oem").Value), IDSkupinyPravy)

            End If
        Next

        Dim novyRadek As UltraGridRow
        For Each novyRadek In GrdRight.Rows

            Dim i As Double = Val(novyRadek.Cells("TypVyrobce").Value & "")

            If i = 1 Then
                novyRadek.Appearance.ForeColor = Color.RoyalBlue
            ElseIf i = 2 Then
                novyRadek.Appearance.ForeColor = Color.Green
            Else
                novyRadek.Appearance.ForeColor = Color.Black
            End If

        Next


        Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
        Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)

        Porovnej()

        ClearSelectedRowRight()
        ClearSelectedRowLeft()


    End Sub

    ''' <summary>
    ''' Mirror of btnCopyRight_Click: selected right rows with Status "Doleva" replace the left
    ''' table row at the same index and CopyConnection is called with the left group's ID. The left
    ''' grid is then recoloured, and both grids are reloaded and compared again.
    ''' </summary>
    Private Sub btnCopyLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyLeft.Click

        If GrdRight.Selected.Rows.Count > 0 Then
            Dim radek As UltraGridRow
            For Each radek In GrdRight.Selected.Rows
                ' Each other selected row triggers its own warning, and the loop continues with
                ' the next one.
                If radek.Cells("Status").Value = "Doleva" Then
                    ' mam tuhle vec kopirovat do leve skupiny zbozi
                    Dim zaradek As DataRow
                    GrdLeft.iDataSet.Tables(0).Rows.RemoveAt(radek.Index)
                    zaradek = GrdLeft.iDataSet.Tables(0).NewRow()
                    zaradek.Item(0) = radek.Cells("ID_Oem").Value
                    zaradek.Item(1) = radek.Cells("ID_Spojeni").Value
                    zaradek.Item(2) = radek.Cells("TypVyrobce").Value
                    zaradek.Item(3) = radek.Cells("ID_Produkt").Value
                    zaradek.Item(4) = radek.Cells("OEM_Cislo").Value
                    zaradek.Item(5) = radek.Cells("Vyrobce").Value
                    zaradek.Item(6) = radek.Cells("Nazev").Value
                    zaradek.Item(7) = radek.Cells("TecDocBrandID").Value
                    zaradek.Item(8) = radek.Cells("flag").Value
                    zaradek.Item(9) = radek.Cells("Status").Value
                    GrdLeft.iDataSet.Tables(0).Rows.InsertAt(zaradek, radek.Index)
                    ' The destination here is IDSkupinyLevy, the left group's ID.
                    CopyConnection((radek.Cells("ID_Oem").Value), IDSkupinyLevy)
                Else
                    MsgboxTranslated("Pro kopírování je nutné mít vybranou položku ze seznamu která chybí ve skupině do které se kopíruje.", MsgBoxStyle.Exclamation, "Upozornění", "")
                End If
            Next

            Dim novyRadek As UltraGridRow
            For Each novyRadek In GrdLeft.Rows

                Dim i As Double = Val(novyRadek.Cells("TypVyrobce").Value & "")

                If i = 1 Then
                    novyRadek.Appearance.ForeColor = Color.RoyalBlue
                ElseIf i = 2 Then
                    novyRadek.Appearance.ForeColor = Color.Green
                Else
                    novyRadek.Appearance.ForeColor = Color.Black
                End If

            Next

            ' As in the copy-right handlers, both grids are reloaded before Porovnej runs, and
            ' selections are cleared afterwards.
            Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
            Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)

            Porovnej()

            ClearSelectedRowRight()
            ClearSelectedRowLeft()
        Else
            MsgboxTranslated("Pro kopírování jednotlivých položek je nutné mít vybranou položku ze seznamu.", MsgBoxStyle.Exclamation, "Upozornění", "")
        End If

    End Sub

#End Region

End Class
