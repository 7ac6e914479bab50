' Builds and runs the cross-reference search. Hledat turns the search text, the match method
' (cboMetoda) and the search mode (cboRezim) into one SQL string, wraps it in filter, row-limit
' and sort layers, and hands it to a background LocalProcess kept in bgtest. Modes 1, 3 and 5
' start from OE numbers, and modes 2, 4 and 8 start from product cards. grd_InitializeLayout and
' grd_InitializeRow read the same cboRezim value to choose column grouping, order, the bold key
' column and the arrow marker. Both queries return the same column names, with the same six ID and
' extra-number columns first, and the layout relies on that when it hides columns by position.
Imports Core.NETCore.ThreadProcessing
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.UI.ErrorHandler
Imports Infragistics.Win
Imports System.Reflection
Partial Public Class ctlCross
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only one search may run at a time. While the LocalProcess from the previous call still
    ''' reports IsWorking, the user is told to wait, and nothing is built or added to history.
    ''' </summary>
    Public Sub Hledat()
        'pozustane tu kvuli dedicnosti od tabvety
        If Not bgtest Is Nothing Then
            If bgtest.IsWorking Then
                Ixleza.Controls.UI.MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.Information, , "")
                Exit Sub
            End If
        End If
        Try
            ' The text goes to history before the query is built, so it is recorded even if a
            ' later step throws into the Catch below.
            AddHistory(txtHledani.Text)

            Dim cSql As String

            'pripravene promenne
            Dim vStringOEStartWith As String = ""
            Dim vStringOEStartWithContaining As String = ""


            ' Turns the text into LIKE patterns: 1 starts with, 2 ends with, 3 contains, 4 exact.
            ' Both variables get the same pattern here and differ only after the clean-up below.
            ' Any other value leaves both empty.
            Select Case CInt(cboMetoda.SelectedItem.DataValue)
                Case 3
                    'obsahuje
                    vStringOEStartWith = "%" & txtHledani.Text & "%"
                    vStringOEStartWithContaining = "%" & txtHledani.Text & "%"
                Case 2
                    'konci
                    vStringOEStartWith = "%" & txtHledani.Text
                    vStringOEStartWithContaining = "%" & txtHledani.Text
                Case 4
                    'je stejny
                    vStringOEStartWith = txtHledani.Text
                    vStringOEStartWithContaining = txtHledani.Text
                Case 1
                    'zacina
                    vStringOEStartWith = txtHledani.Text & "%"
                    vStringOEStartWithContaining = txtHledani.Text & "%"
            End Select

            ' The name pattern keeps spaces and punctuation and only doubles apostrophes, so the
            ' text stays inside its SQL quotes. Example with text "12-34 5" and method 1: the name
            ' pattern is "12-34 5%", the stripped pattern is "12345%" and the lightly cleaned
            ' pattern is "12-345%".
            Dim vStringNazev As String = vStringOEStartWith.Replace("'", "''")
            'prohozeni možností
            vStringOEStartWith = vStringOEStartWith.Replace(" ", "").Replace(".", "").Replace("-", "").Replace("/", "").Replace("'", "''")
            ' Codes are searched in two forms. The first strips spaces, dots, hyphens and slashes,
            ' and this one strips only spaces. That lets modes 1 and 2 match a code stored compact
            ' as well as one stored with its separators.
            vStringOEStartWithContaining = vStringOEStartWithContaining.Replace(" ", "").Replace("'", "''")
            'zakladni nacteni
            cSql = ""
            ' Modes 1, 3 and 5 query from the OE side with LEFT JOINs. Every OE number can match
            ' even when no product is linked, and the product columns are then NULL.
            Select Case CInt(cboRezim.SelectedItem.DataValue)
                'Sql pro hledani podle OE
                Case 1, 3, 5
                    ' The first six columns (ID_Oem, ID_Skupina, ID_Connection, ArchivaceSkupina,
                    ' OEM_Cislo_EX1, OEM_Cislo_EX2) must stay first and in this order, because
                    ' grd_InitializeLayout hides columns 0 to 5 by position. Arrow is an empty
                    ' text column that grd_InitializeRow only decorates.
                    cSql = "SELECT        CROSS_Oem.ID as ID_Oem, " & _
                                "            SKLAD_Produkty.ID as ID_Skupina , " & _
                                "            CROSS_Connection.ID as ID_Connection, " & _
                                "            CASE WHEN isnull(SKLAD_Produkty.Archivace,0) =1 THEN 1 ELSE 0 END as ArchivaceSkupina, " & _
                                "            CROSS_Oem.OEM_Cislo_EX1 ," & _
                                "            CROSS_Oem.OEM_Cislo_EX2 ," & _
                                "            CROSS_Oem.Oem_Cislo," & _
                                "            CROSS_Oem.Nazev_2 as NazevOem," & _
                                "            CROSS_Vyrobci.Nazev as Vyrobce , " & _
                                "            CROSS_Vyrobci.TecDocBrandID," & _
                                "            '' as Arrow ," & _
                                "            SKLAD_Produkty.Kod_Zbozi," & _
                                "            SKLAD_Produkty.TecDoc_BrandName as ZnackaSkupina ," & _
                                "            NazvySkupina.Nazev as NazevSkupina," & _
                                "            SKLAD_CIS_Sortimenty.Nazev as Sortiment, " & _
                                "            CASE WHEN isnull(SKLAD_Produkty.Archivace,0) =1 THEN 'ANO' ELSE 'NE' END as ArchivaceSkupinaText " & _
                                " FROM       CROSS_Oem with (nolock) " & _
                                "            LEFT JOIN" & _
                                "            CROSS_Vyrobci with (nolock) ON CROSS_Oem.ID_Vyrobce=CROSS_Vyrobci.ID" & _
                                "            LEFT JOIN" & _
                                "            CROSS_Connection  ON CROSS_Connection.ID_Oem=CROSS_Oem.ID" & _
                                "            LEFT JOIN" & _
                                "            SKLAD_Produkty with (nolock) ON CROSS_Connection.ID_Produkt=SKLAD_Produkty.ID" & _
                                "            LEFT JOIN" & _
                                "            SKLAD_CIS_Nazvy NazvySkupina with (nolock) ON SKLAD_Produkty.ID_Nazev=NazvySkupina.ID" & _
                                "            LEFT JOIN" & _
                                "            SKLAD_CIS_Sortimenty with (nolock) ON NazvySkupina.ID_Sortiment=SKLAD_CIS_Sortimenty.ID  " & _
                                "            "
                    'now let's insert condition
                    Select Case CInt(cboRezim.SelectedItem.DataValue)
                        ' Each condition wraps the base query as the derived table DTBL, so the
                        ' WHERE can use aliases defined inside it, such as NazevOem and Vyrobce.
                        Case 1
                            ' Number search tests OEM_Cislo and OEM_Cislo_EX1 against both the
                            ' stripped and the lightly cleaned pattern. A row that matches any of
                            ' the four tests is kept.
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE OEM_Cislo like '" & vStringOEStartWith & "' OR OEM_Cislo_EX1 Like '" & vStringOEStartWith & "' OR OEM_Cislo Like '" & vStringOEStartWithContaining & "' OR OEM_Cislo_EX1 Like '" & vStringOEStartWithContaining & "' "
                        ' Mode 3 matches the OE name and mode 5 the OE manufacturer. Both use the
                        ' uncleaned name pattern, so spaces and punctuation must match as typed.
                        Case 3
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE NazevOem like '" & vStringNazev & "'  "
                        Case 5
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE Vyrobce like '" & vStringNazev & "'  "
                    End Select
                    'provedeni filtru
                    If iFilterSetting.Enabled Then
                        ' Each active filter wraps the query text once more, so filters combine as
                        ' AND. cFilterInfo collects one label per filter, each ending in a comma,
                        ' for the info label.
                        InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.FilterType
                        Dim cFilterInfo As String = "Filtrování výběru karet je zapnuto ("
                        'platne filtry
                        'Filtr podle značky výrobce OE
                        If iFilterSetting.Filter_BrandOE Then
                            ' Brand filters always match anywhere in the name, whatever search
                            ' method is chosen.
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Vyrobce Like '%" & Replace(iFilterSetting.Filter_BrandOE_Name, "'", "''") & "%' "
                            cFilterInfo = cFilterInfo & "jen značka OE :" & iFilterSetting.Filter_BrandOE_Name & ","
                        End If
                        If iFilterSetting.Filter_BrandGroup Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ZnackaSkupina Like '%" & Replace(iFilterSetting.Filter_BrandGroup_Name, "'", "''") & "%' "
                            cFilterInfo = cFilterInfo & "jen značka skupiny :" & iFilterSetting.Filter_BrandGroup_Name & ","
                        End If
                        'Jen neachivovane
                        'nebo jen archivovane
                        Select Case iFilterSetting.ViewArchived
                            ' ViewArchived filters on the 0/1 ArchivaceSkupina column: ShowTrue
                            ' keeps only archived groups and ShowFalse only active ones. Any other
                            ' setting adds no condition.
                            Case Filtr.FilterBoolean.ShowTrue
                                cFilterInfo = cFilterInfo & "jen archivované skupiny,"
                                cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ArchivaceSkupina=1"
                            Case Filtr.FilterBoolean.ShowFalse
                                cFilterInfo = cFilterInfo & "jen aktivní skupiny,"
                                cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ArchivaceSkupina=0"
                        End Select
                        'jestlize je povolen filtr kodu
                        'filtr OE cisla
                        If iFilterSetting.ViewCardsNumOE Then
                            ' Range filters compare strings, so they follow text order, not
                            ' numeric order. With From "100" and To "200", the code "1500" is
                            ' inside the range because "15" sorts between "10" and "20".
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Oem_Cislo>='" & Replace(iFilterSetting.ViewCardsNumOE_From, "'", "''") & "' AND Oem_Cislo<='" & Replace(iFilterSetting.ViewCardsNumOE_To, "'", "''") & "'"
                            cFilterInfo = cFilterInfo & "jen od kódu OE:" & iFilterSetting.ViewCardsNumOE_From & " do kódu:" & iFilterSetting.ViewCardsNumOE_To & ","
                        End If
                        If iFilterSetting.ViewCardsNumGroup Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Kod_Zbozi>='" & Replace(iFilterSetting.ViewCardsNumGroup_From, "'", "''") & "' AND Kod_Zbozi<='" & Replace(iFilterSetting.ViewCardsNumGroup_To, "'", "''") & "'"
                            cFilterInfo = cFilterInfo & "jen od kódu OE:" & iFilterSetting.ViewCardsNumGroup_From & " do kódu:" & iFilterSetting.ViewCardsNumGroup_To & ","
                        End If
                        ' Keeps only rows whose OE manufacturer has a TecDocBrandID that is set
                        ' and not zero.
                        If iFilterSetting.ViewOnlyWithTecDocID Then
                            ' TecDoc
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE TecDocBrandID !=0 AND TecDocBrandID is not null "
                            cFilterInfo = cFilterInfo & "jen s uvedením TecDoc výrobce,"
                        End If
                        ' Mid drops one final character, the comma left by the last filter's
                        ' label, before the closing bracket is added.
                        InfoLabel1.SetInfoText(Mid(cFilterInfo, 1, cFilterInfo.Length - 1) & ")", 0)
                        InfoLabel1.Visible = True
                    Else
                        ' With filtering off, the label is reset and hidden, so no stale filter
                        ' text remains from an earlier search.
                        InfoLabel1.ResetInfoText()
                        InfoLabel1.Visible = False
                    End If

                    'Typ vystupu
                    If cboMaxItems.SelectedItem.DataValue > 0 Then
                        ' Reached only for a positive limit from cboMaxItems. A value of 0 or
                        ' below returns every matching row.
                        cSql = "SELECT TOP " & cboMaxItems.SelectedItem.DataValue & " * FROM (" & cSql & ") DTBL "
                    End If
                    ' ORDER BY is added last, outside every derived table, because SQL Server
                    ' rejects ORDER BY inside a derived table that has no TOP. In the same SELECT
                    ' as TOP it also decides which rows are kept: with a limit of 100, the 100
                    ' lowest OE numbers in text order come back.
                    cSql = cSql & "  ORDER BY Oem_Cislo "
                ' Modes 2, 4 and 8 start from product cards. The RIGHT JOINs keep every product,
                ' including those with no OE link, and the WHERE keeps only products with ID_Level
                ' 1.
                Case 2, 4, 8    'Sql pro hlad
                    ' Same column names as the OE query, with the same first six columns, so the
                    ' filters below and the grid layout work in either mode. Only the order after
                    ' the sixth column differs.
                    cSql = "SELECT     CROSS_Oem.ID as ID_Oem, " & _
                                "           SKLAD_Produkty.ID as ID_Skupina , " & _
                                "           CROSS_Connection.ID as ID_Connection, " & _
                                "            CASE WHEN isnull(SKLAD_Produkty.Archivace,0) =1 THEN 1 ELSE 0 END as ArchivaceSkupina, " & _
                                "            CROSS_Oem.OEM_Cislo_EX1 ," & _
                                "            CROSS_Oem.OEM_Cislo_EX2 ," & _
                                "            SKLAD_Produkty.Kod_Zbozi," & _
                                "            SKLAD_Produkty.TecDoc_BrandName as ZnackaSkupina ," & _
                                "            NazvySkupina.Nazev as NazevSkupina," & _
                                "            SKLAD_CIS_Sortimenty.Nazev as Sortiment, " & _
                                "            '' as Arrow ," & _
                                "            CROSS_Oem.Oem_Cislo," & _
                                "            CROSS_Oem.Nazev_2 as NazevOem," & _
                                "            CROSS_Vyrobci.Nazev as Vyrobce, " & _
                                "            CROSS_Vyrobci.TecDocBrandID," & _
                                "            CASE WHEN isnull(SKLAD_Produkty.Archivace,0) =1 THEN 'ANO' ELSE 'NE' END as ArchivaceSkupinaText " & _
                                " FROM       CROSS_Oem with (nolock) " & _
                                "            RIGHT JOIN" & _
                                "            CROSS_Vyrobci with (nolock) ON CROSS_Oem.ID_Vyrobce=CROSS_Vyrobci.ID" & _
                                "            RIGHT JOIN" & _
                                "            CROSS_Connection  ON CROSS_Connection.ID_Oem=CROSS_Oem.ID" & _
                                "            RIGHT JOIN" & _
                                "            SKLAD_Produkty with (nolock) ON CROSS_Connection.ID_Produkt=SKLAD_Produkty.ID" & _
                                "            LEFT JOIN" & _
                                "            SKLAD_CIS_Nazvy NazvySkupina with (nolock) ON SKLAD_Produkty.ID_Nazev=NazvySkupina.ID" & _
                                "            LEFT JOIN" & _
                                "            SKLAD_CIS_Sortimenty with (nolock) ON NazvySkupina.ID_Sortiment=SKLAD_CIS_Sortimenty.ID" & _
                                "   WHERE SKLAD_Produkty.ID_Level=1 "
                    Select Case CInt(cboRezim.SelectedItem.DataValue)
                        'Podle kodu zbozi
                        Case 2
                            ' Product-code search tests Kod_Zbozi against both the stripped and
                            ' the lightly cleaned pattern.
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE Kod_Zbozi like '" & vStringOEStartWith & "'  OR Kod_Zbozi like '" & vStringOEStartWithContaining & "' "
                        ' Mode 4 matches the group name and mode 8 the group brand, both with the
                        ' uncleaned name pattern.
                        Case 4
                            'Podle nazvu skupiny
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE NazevSkupina like '" & vStringNazev & "'  "
                        Case 8
                            'Podle vyrobce,znacek
                            cSql = "SELECT * FROM (" & cSql & ") DTBL WHERE ZnackaSkupina like '" & vStringNazev & "'  "
                    End Select
                    'provedeni filtru
                    If iFilterSetting.Enabled Then
                        ' The filter, limit and label steps here repeat the OE-mode block
                        ' condition for condition. A change to one block needs the same change in
                        ' the other.
                        InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.FilterType
                        Dim cFilterInfo As String = "Filtrování výběru karet je zapnuto ("
                        'platne filtry
                        'Filtr podle značky výrobce OE
                        If iFilterSetting.Filter_BrandOE Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Vyrobce Like '%" & Replace(iFilterSetting.Filter_BrandOE_Name, "'", "''") & "%' "
                            cFilterInfo = cFilterInfo & "jen značka OE :" & iFilterSetting.Filter_BrandOE_Name & ","
                        End If
                        If iFilterSetting.Filter_BrandGroup Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ZnackaSkupina Like '%" & Replace(iFilterSetting.Filter_BrandGroup_Name, "'", "''") & "%' "
                            cFilterInfo = cFilterInfo & "jen značka skupiny :" & iFilterSetting.Filter_BrandGroup_Name & ","
                        End If
                        'Jen neachivovane
                        'nebo jen archivovane
                        Select Case iFilterSetting.ViewArchived
                            Case Filtr.FilterBoolean.ShowTrue
                                cFilterInfo = cFilterInfo & "jen archivované skupiny,"
                                cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ArchivaceSkupina=1"
                            Case Filtr.FilterBoolean.ShowFalse
                                cFilterInfo = cFilterInfo & "jen aktivní skupiny,"
                                cSql = "SELECT * from (" & cSql & ") DTBL  WHERE ArchivaceSkupina=0"
                        End Select
                        'jestlize je povolen filtr kodu
                        'filtr OE cisla
                        If iFilterSetting.ViewCardsNumOE Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Oem_Cislo>='" & Replace(iFilterSetting.ViewCardsNumOE_From, "'", "''") & "' AND Oem_Cislo<='" & Replace(iFilterSetting.ViewCardsNumOE_To, "'", "''") & "'"
                            cFilterInfo = cFilterInfo & "jen od kódu OE:" & iFilterSetting.ViewCardsNumOE_From & " do kódu:" & iFilterSetting.ViewCardsNumOE_To & ","
                        End If
                        If iFilterSetting.ViewCardsNumGroup Then
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE Kod_Zbozi>='" & Replace(iFilterSetting.ViewCardsNumGroup_From, "'", "''") & "' AND Kod_Zbozi<='" & Replace(iFilterSetting.ViewCardsNumGroup_To, "'", "''") & "'"
                            cFilterInfo = cFilterInfo & "jen od kódu OE:" & iFilterSetting.ViewCardsNumGroup_From & " do kódu:" & iFilterSetting.ViewCardsNumGroup_To & ","
                        End If
                        If iFilterSetting.ViewOnlyWithTecDocID Then
                            ' TecDoc
                            cSql = "SELECT * from (" & cSql & ") DTBL  WHERE TecDocBrandID !=0 AND TecDocBrandID is not null "
                            cFilterInfo = cFilterInfo & "jen s uvedením TecDoc výrobce,"
                        End If
                        InfoLabel1.SetInfoText(Mid(cFilterInfo, 1, cFilterInfo.Length - 1) & ")", 0)
                        InfoLabel1.Visible = True
                    Else
                        InfoLabel1.ResetInfoText()
                        InfoLabel1.Visible = False
                    End If
                    'Typ vystupu
                    If cboMaxItems.SelectedItem.DataValue > 0 Then
                        cSql = "SELECT TOP " & cboMaxItems.SelectedItem.DataValue & " * FROM (" & cSql & ") DTBL "
                    End If
                    ' Product modes sort by product code, so with a row limit the lowest codes in
                    ' text order are the ones kept.
                    cSql = cSql & "  ORDER BY Kod_Zbozi "

            End Select
            ' The finished query runs as a background LocalProcess kept in bgtest. The busy check
            ' at the top of Hledat reads this field, so the next search is refused until this one
            ' stops working.
            bgtest = New Core.NETCore.ThreadProcessing.LocalProcess(cSql, 600000, Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.Recordset, True, True, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.High, "IxleZa.Cross")


            bgtest.Start()

        Catch ex As Exception
            ' Any exception while building or starting the query goes to HandleErr, and no search
            ' starts. One example is a combo box with no selected item.
            HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Reads cboRezim again, so the layout follows the mode currently selected. Both queries return
    ''' the same column names, so every lookup by name below succeeds in either mode.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' A click selects the whole row and a header click adds to a multi-column sort. Two header
        ' lines fit the captions that are split with vbCrLf.
        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).Override.HeaderClickAction = UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Bands(0).ColHeaderLines = 2
        With e.Layout.Bands(0)
            ' Groups are cleared and re-added on each layout. The order of Add decides which group
            ' comes first: OE first in OE modes, the product group first in product modes.
            .Groups.Clear()
            Select Case CInt(cboRezim.SelectedItem.DataValue)
                Case 1, 3, 5
                    'GROUP SYSTEM
                    'OEM
                    .Groups.Add("OE", "OE číslo")
                    'Group
                    .Groups.Add("GR", "Skupina (karta produktu - skupina)")
                Case 2, 4, 8
                    'GROUP SYSTEM
                    'Group
                    .Groups.Add("GR", "Skupina (karta produktu - skupina)")
                    'OEM
                    .Groups.Add("OE", "OE číslo")
            End Select
            ' The product group is shaded in every mode, so the two sides can be told apart.
            .Groups("GR").CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke

            Select Case CInt(cboRezim.SelectedItem.DataValue)
                'OE
                Case 1, 3, 5
                    ' Columns 0 to 5 are hidden by index. They are the three IDs, the archive flag
                    ' and the two extra OE numbers, which both queries list first.
                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True
                    .Columns(4).Hidden = True
                    .Columns(5).Hidden = True
                    'caption
                    .Columns("Oem_Cislo").Header.Caption = "OE číslo"

                    .Columns("NazevOem").Header.Caption = "Název" & vbCrLf & "(OE číslo)"
                    .Columns("Vyrobce").Header.Caption = "Výrobce/značka" & vbCrLf & "(OE číslo)"
                    .Columns("Arrow").Header.Caption = ""
                    .Columns("Kod_Zbozi").Header.Caption = "Číslo" & vbCrLf & "skupiny"
                    .Columns("ZnackaSkupina").Header.Caption = "Výrobce/značka" & vbCrLf & "(skupina)"
                    .Columns("NazevSkupina").Header.Caption = "Název" & vbCrLf & "(skupina)"
                    .Columns("Sortiment").Header.Caption = "Sortiment" & vbCrLf & "(skupina)"
                    .Columns("ArchivaceSkupinaText").Header.Caption = "Archivace"
                    .Columns("ArchivaceSkupinaText").Width = 35


                    'umistime si sloupce corektne
                    .Columns("Oem_Cislo").Header.VisiblePosition = 1
                    .Columns("NazevOem").Header.VisiblePosition = 2
                    .Columns("Vyrobce").Header.VisiblePosition = 3
                    .Columns("Arrow").Header.VisiblePosition = 4
                    .Columns("Kod_Zbozi").Header.VisiblePosition = 5
                    .Columns("ZnackaSkupina").Header.VisiblePosition = 6
                    .Columns("NazevSkupina").Header.VisiblePosition = 7
                    .Columns("Sortiment").Header.VisiblePosition = 8
                    ' OE columns take positions 1 to 3, Arrow 4 and product columns 5 to 9, so the
                    ' arrow sits between the searched OE side and the linked product.
                    .Columns("ArchivaceSkupinaText").Header.VisiblePosition = 9

                    .Columns("Oem_Cislo").Group = .Groups("OE")
                    .Columns("NazevOem").Group = .Groups("OE")
                    .Columns("Vyrobce").Group = .Groups("OE")
                    ' TecDocBrandID gets no caption or position here, but it joins the OE group.
                    .Columns("TecDocBrandID").Group = .Groups("OE")
                    .Columns("Arrow").Group = .Groups("OE")
                    .Columns("Kod_Zbozi").Group = .Groups("GR")
                    .Columns("ZnackaSkupina").Group = .Groups("GR")
                    .Columns("NazevSkupina").Group = .Groups("GR")
                    .Columns("Sortiment").Group = .Groups("GR")

                    .Columns("ArchivaceSkupinaText").Group = .Groups("GR")
                    ' In OE modes the linked product code is bold, not the OE number that was
                    ' searched.
                    .Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
                    .Columns("Oem_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]

                Case 2, 4, 8
                    .Columns(0).Hidden = True
                    .Columns(1).Hidden = True
                    .Columns(2).Hidden = True
                    .Columns(3).Hidden = True
                    .Columns(4).Hidden = True
                    .Columns(5).Hidden = True
                    'caption
                    .Columns("Kod_Zbozi").Header.Caption = "Číslo" & vbCrLf & "skupiny"

                    .Columns("ZnackaSkupina").Header.Caption = "Výrobce/značka" & vbCrLf & "(skupina)"

                    .Columns("NazevSkupina").Header.Caption = "Název" & vbCrLf & "(skupina)"
                    .Columns("Sortiment").Header.Caption = "Sortiment" & vbCrLf & "(skupina)"
                    .Columns("Arrow").Header.Caption = ""
                    .Columns("Oem_Cislo").Header.Caption = "OE číslo"
                    .Columns("NazevOem").Header.Caption = "Název" & vbCrLf & "(OE číslo)"
                    .Columns("Vyrobce").Header.Caption = "Výrobce/značka" & vbCrLf & "(OE číslo)"
                    'ArchivaceSkupinaText
                    .Columns("ArchivaceSkupinaText").Header.Caption = "Archivace"

                    .Columns("ArchivaceSkupinaText").Width = 35

                    'umistime si sloupce corektne
                    .Columns("Kod_Zbozi").Header.VisiblePosition = 1
                    .Columns("ZnackaSkupina").Header.VisiblePosition = 2
                    .Columns("NazevSkupina").Header.VisiblePosition = 3
                    .Columns("Sortiment").Header.VisiblePosition = 4
                    .Columns("ArchivaceSkupinaText").Header.VisiblePosition = 5


                    ' In product modes Arrow joins the product group at position 6, between the
                    ' product columns and the OE columns.
                    .Columns("Arrow").Header.VisiblePosition = 6
                    .Columns("Oem_Cislo").Header.VisiblePosition = 7
                    .Columns("NazevOem").Header.VisiblePosition = 8
                    .Columns("Vyrobce").Header.VisiblePosition = 9

                    .Columns("Kod_Zbozi").Group = .Groups("GR")
                    .Columns("ZnackaSkupina").Group = .Groups("GR")
                    .Columns("NazevSkupina").Group = .Groups("GR")
                    .Columns("Sortiment").Group = .Groups("GR")
                    .Columns("Arrow").Group = .Groups("GR")


                    .Columns("Oem_Cislo").Group = .Groups("OE")
                    .Columns("NazevOem").Group = .Groups("OE")
                    .Columns("Vyrobce").Group = .Groups("OE")
                    .Columns("TecDocBrandID").Group = .Groups("OE")

                    .Columns("ArchivaceSkupinaText").Group = .Groups("GR")

                    .Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
                    ' In product modes the bold column is the linked OE number.
                    .Columns("Oem_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

            End Select
        End With

        ' This runs after the defaults above, so any saved look it loads is applied on top of
        ' them.
        AxFindBar1.LoadVzhled(grd, "NEW_CROSS_7_1_GLOBALSEARCHGRID")

    End Sub


    ''' <summary>
    ''' Runs for each row. It puts the arrow image in Arrow when the row has a linked record on the
    ''' other side.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        Try
            ' The appearance is created once per layout under the key apArrow and then shared by
            ' every row.
            If Not e.Row.Band.Layout.Appearances.Exists("apArrow") Then
                Dim apArrow As New Appearance("apArrow")
                apArrow.Image = My.Resources.arrowRight
                apArrow.ImageHAlign = HAlign.Center
                apArrow.ImageVAlign = VAlign.Middle

                e.Row.Band.Layout.Appearances.Add(apArrow)
            End If

            Select Case CInt(cboRezim.SelectedItem.DataValue)
                Case 1, 3, 5
                    ' Joining the value to "" before Val turns a NULL ID into 0. OE rows with no
                    ' linked product, which the outer joins leave in the result, therefore get no
                    ' arrow.
                    If Val(e.Row.Cells("ID_Skupina").Value & "") > 0 Then
                        e.Row.Cells("Arrow").Appearance = e.Row.Band.Layout.Appearances("apArrow")
                    End If
                Case 2, 4, 8

                    ' In product modes the arrow marks rows that have a linked OE number instead.
                    If Val(e.Row.Cells("ID_Oem").Value & "") > 0 Then
                        e.Row.Cells("Arrow").Appearance = e.Row.Band.Layout.Appearances("apArrow")
                    End If
            End Select

        Catch ex As Exception
            HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Find starts a search, and back and fwd move the selection in lstHistory. Any other key does
    ''' nothing.
    ''' </summary>
    Private Sub txtHledani_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtHledani.EditorButtonClick
        If e.Button.Key.Equals("Find") Then Hledat() : Exit Sub
        If e.Button.Key.Equals("back") Then
            ' back moves to a higher index and stops at the last item.
            If lstHistory.SelectedIndex < lstHistory.Items.Count - 1 Then
                lstHistory.SelectedIndex += 1
            End If
            Exit Sub
        End If
        If e.Button.Key.Equals("fwd") Then
            ' fwd moves to a lower index. From index 0 it goes to -1, which leaves nothing
            ' selected.
            If lstHistory.SelectedIndex > -1 Then
                lstHistory.SelectedIndex -= 1
            End If
            Exit Sub
        End If
    End Sub

    Private Sub txtHledani_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHledani.KeyPress
        ' Enter (13) searches the same way as the Find button. Other keys are left to the box.
        If Asc(e.KeyChar) = 13 Then
            Hledat()
        End If
    End Sub
End Class
