' Imports rows from a chosen data file as items of one received document for one supplier. The
' user maps file columns to item fields in combo boxes: PopulateColumns fills them from the file's
' column names, and LoadImportFields then restores the mapping saved for the supplier. The start
' button validates the file and runs the import loop on the UI thread. The loop reads each row,
' works out prices and discounts, finds the product either through a Minicross lookup or by system
' group ID, and creates the item. Started and Stopped are shared by the loop and the buttons, and
' DoEvents inside SetProgress lets a Stop click be handled between rows. The mapping is saved only
' after the loop returns.
Imports Infragistics.Win.UltraWinEditors
Imports Core
Imports Core.NETCore.Database
Imports Core.NETCore.Doklady.Prijate.Enums

Public Class Import_Polozky
    Inherits Ixleza.Controls.IForm

    Private Loaded As Boolean = False
    ''' <summary>
    ''' Supplier whose column mapping is loaded and saved, and whose ID is used in item and product
    ''' lookups; -1 until the constructor sets it.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Document that every created item is added to, including chained items.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Exchange rate passed to every CreateItem call; chained-item prices are also divided by it,
    ''' so a price of 250 at rate 25 becomes 10.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Display type passed through unchanged to every CreateItem call.
    ''' </summary>
    Private iTypZobrazeni As TypZobrazeniPolozek
    ''' <summary>
    ''' Passed through unchanged to every CreateItem call as the BezDPH flag.
    ''' </summary>
    Private iBezDPH As Boolean = False

    ''' <summary>
    ''' Stores the document context before the controls read it, presets two check boxes from global
    ''' configuration and fills the reference-price rule combo. Brand and prefix mapping are enabled
    ''' only for suppliers that use brand or prefix resolution. File selection comes last, once the
    ''' supplier ID and the controls are set up.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer, _
                   ByVal IDDoklad As Integer, _
                   ByVal Kurz As Double, _
                   ByVal IDMena As Integer, _
                   ByVal IDMenaCizi As Integer, _
                   ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, _
                   ByVal BezDPH As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iIDDodavatel = IDDodavatel
        iIDDoklad = IDDoklad
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iTypZobrazeni = TypZobrazeni
        iKurz = Kurz
        iBezDPH = BezDPH

        ' Add any initialization after the InitializeComponent() call.
        chkHledatPodobne.Checked = IIf(Config.Global.Documents.Input.O.CompareCodesExact, False, True)
        chkPriplatky.Checked = Config.Global.Documents.Input.O.CreateChainedItems
        NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(Me.cboRefCena, -1, False)

        ' SetTlacitka later re-enables the brand combo whenever system numbers are selected,
        ' whatever this supplier setting says.
        cboDodavatelZnacka.Enabled = NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(IDDodavatel)
        cboPrefix.Enabled = NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(IDDodavatel)
        Loaded = True
        ' The overload with no arguments hides the progress bar and its label until an import
        ' runs.
        SetProgress()
        SetTlacitka()
        CtlDataSource1.SelectDataFile()

    End Sub

    ''' <summary>
    ''' Rebuilds every mapping combo from the file's column names, using each name as both value and
    ''' text. StartTHR later reads row fields by that text. The brand, note and prefix combos also
    ''' get a leading entry with value -1, which means the field is not imported.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloDodavatele.Items.Clear()
        cbo_Mnozstvi.Items.Clear()
        cbo_CenaMJCizi.Items.Clear()
        cbo_CenaCelkemCizi.Items.Clear()

        cbo_SlevaProcenta.Items.Clear()
        cbo_SlevaCastkaCelkemCizi.Items.Clear()
        cboDodavatelZnacka.Items.Clear()
        cboPoznamka.Items.Clear()
        cboPrefix.Items.Clear()

        ' Añadimos items a los comboboxs
        cboDodavatelZnacka.Items.Add(-1, Translator.LocalizedString(1496))
        cboPoznamka.Items.Add(-1, "<neimportovat>")
        cboPrefix.Items.Add(-1, "<neimportovat>")

        For Each sName As String In Cols
            ' objednací číslo dodavatele
            cbo_CisloDodavatele.Items.Add(sName, sName)
            cbo_CisloDodavatele.SelectedIndex = 0

            ' množství -> celkem
            cbo_Mnozstvi.Items.Add(sName, sName)
            cbo_Mnozstvi.SelectedIndex = 0

            cbo_CenaMJCizi.Items.Add(sName, sName)
            cbo_CenaMJCizi.SelectedIndex = 0

            cbo_CenaCelkemCizi.Items.Add(sName, sName)
            cbo_CenaCelkemCizi.SelectedIndex = 0

            ' sleva v procentech
            cbo_SlevaProcenta.Items.Add(sName, sName)
            cbo_SlevaProcenta.SelectedIndex = 0

            ' sleva v korunach celkem
            cbo_SlevaCastkaCelkemCizi.Items.Add(sName, sName)
            cbo_SlevaCastkaCelkemCizi.SelectedIndex = 0

            ' výrobce položky
            cboDodavatelZnacka.Items.Add(sName, sName)
            cboDodavatelZnacka.SelectedIndex = 0

            ' poznámka položky
            cboPoznamka.Items.Add(sName, sName)
            cboPoznamka.SelectedIndex = 0

            ' prefix položky
            cboPrefix.Items.Add(sName, sName)
            cboPrefix.SelectedIndex = 0

        Next
        ' Must run after the combos are filled, because it restores the saved mapping by searching
        ' combo items for matching column names.
        LoadImportFields()

    End Sub

    ''' <summary>
    ''' Stores the current mapping for the supplier as one string of name:::value pairs joined by
    ''' #|#, with no separator after the last pair. Code type is saved as 0 or 1, price mode as 0 to
    ''' 2 and discount mode as 0 to 2. Each index stays 0 when none of its options is checked. An
    ''' example start is typkodu:::0#|#typhled:::1#|#cisdod:::Kod.
    ''' </summary>
    Private Sub SaveImportFields()
        Try
            Dim iOptType As Integer
            iOptType = 0
            If optMinicrossNumber.Checked Then
                iOptType = 0  ' Minicross
            ElseIf optSystemNumber.Checked Then
                iOptType = 1 ' Systémové
            End If
            Dim iOptCena As Integer = 0
            If Me.OptCenaMJ.Checked Then
                iOptCena = 0
            ElseIf Me.OptCenaCelkem.Checked Then
                iOptCena = 1
            ElseIf optCenaPravidlem.Checked Then
                iOptCena = 2
            End If
            Dim iOptSleva As Integer = 0
            If Me.OptSlevaNeni.Checked Then
                iOptSleva = 0
            ElseIf Me.optSlevaProcenta.Checked Then
                iOptSleva = 1
            ElseIf Me.OptSlevaCastka.Checked Then
                iOptSleva = 2
            End If
            Dim sString As String = ""

            sString &= "typkodu" & ":::" & iOptType & "#|#"
            sString &= "typhled" & ":::" & IIf(Me.chkHledatPodobne.Checked, "1", "0") & "#|#"

            ' Column combos store the column name as their value, and the optional combos store -1
            ' for their not-imported entry. A combo with no selection raises an exception here, so
            ' the error handler runs and nothing is stored.
            sString &= "cisdod" & ":::" & cbo_CisloDodavatele.SelectedItem.DataValue() & "#|#"
            sString &= "mnozs" & ":::" & cbo_Mnozstvi.SelectedItem.DataValue() & "#|#"
            sString &= "cenamj" & ":::" & cbo_CenaMJCizi.SelectedItem.DataValue() & "#|#"
            sString &= "cenacelkem" & ":::" & cbo_CenaCelkemCizi.SelectedItem.DataValue() & "#|#"
            sString &= "slevaproc" & ":::" & cbo_SlevaProcenta.SelectedItem.DataValue() & "#|#"
            sString &= "slevacastka" & ":::" & cbo_SlevaCastkaCelkemCizi.SelectedItem.DataValue() & "#|#"
            sString &= "znacka" & ":::" & Me.cboDodavatelZnacka.SelectedItem.DataValue() & "#|#"
            sString &= "prefix" & ":::" & Me.cboPrefix.SelectedItem.DataValue() & "#|#"
            ' Percentage markup applied to every imported price.
            sString &= "procadd" & ":::" & Me.nmNavyseni.Value.ToString() & "#|#"

            sString &= "poznamka" & ":::" & Me.cboPoznamka.SelectedItem.DataValue() & "#|#"
            sString &= "optcena" & ":::" & iOptCena & "#|#"
            sString &= "optsleva" & ":::" & iOptSleva & "#|#"
            sString &= "addchitems" & ":::" & IIf(Me.chkPriplatky.Checked, "1", "0") & "#|#"
            sString &= "imfiletype" & ":::" & CStr(CtlDataSource1.ImportFileType)
            ' Double quotes are stored as ||. LoadImportFields turns them back into quotes before
            ' parsing.
            NETCore.Partneri.Dodavatel.Dodavatel.ImportFields(iIDDodavatel) = Strings.Replace(sString, """", "||")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod(), CType(3, Core.Login.Enums.InterfaceTypes))
        End Try

    End Sub

    ''' <summary>
    ''' Restores the saved mapping onto the freshly filled combos and options. It returns at once
    ''' when the file gave no columns. Pairs that do not split into exactly two parts on ::: are
    ''' skipped, so a value that contains ::: is ignored. Unknown names are ignored too. Any field
    ''' that is missing or does not match keeps the default chosen in PopulateColumns.
    ''' </summary>
    Private Sub LoadImportFields()
        Try
            If cbo_CisloDodavatele.Items.Count = 0 Then

                Exit Sub
            End If
            Dim sString As String
            sString = NETCore.Partneri.Dodavatel.Dodavatel.ImportFields(iIDDodavatel)
            ' Reverses the quote replacement done in SaveImportFields.
            sString = IIf(sString.Contains("||"), Strings.Replace(sString, "||", """"), sString)
            ' An empty saved string leaves every default in place.
            If sString.Length > 0 Then

                Dim sFields() As String = Strings.Split(sString, "#|#")

                For Each sField As String In sFields
                    If Strings.Split(sField, ":::").Length = 2 Then
                        Dim sFldName As String = Strings.Split(sField, ":::")(0)
                        Dim sFldVal As String = Strings.Split(sField, ":::")(1)
                        Dim i As Integer

                        Select Case sFldName
                            Case "typkodu"
                                ' Val gives 0 for non-numeric text, so an unreadable value selects
                                ' Minicross numbers. Numbers other than 0 and 1 change nothing.
                                If Val(sFldVal & "") = 0 Then Me.optMinicrossNumber.Checked = True
                                If Val(sFldVal & "") = 1 Then Me.optSystemNumber.Checked = True
                            Case "typhled"
                                If Val(sFldVal & "") = 0 Then Me.chkHledatPodobne.Checked = False
                                If Val(sFldVal & "") = 1 Then Me.chkHledatPodobne.Checked = True
                            Case "addchitems"
                                If Val(sFldVal & "") = 0 Then Me.chkPriplatky.Checked = False
                                If Val(sFldVal & "") = 1 Then Me.chkPriplatky.Checked = True
                            Case "cisdod"
                                With Me.cbo_CisloDodavatele
                                    For i = 0 To .Items.Count - 1
                                        ' Columns are matched by trimmed, case-insensitive name,
                                        ' so a saved " kod " selects a column named "KOD". When no
                                        ' column matches, the current selection stays.
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "mnozs"
                                With Me.cbo_Mnozstvi
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "cenamj"
                                With Me.cbo_CenaMJCizi
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "cenacelkem"
                                With Me.cbo_CenaCelkemCizi
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "slevaproc"
                                With Me.cbo_SlevaProcenta
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "slevacastka"
                                With Me.cbo_SlevaCastkaCelkemCizi
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "znacka"
                                With Me.cboDodavatelZnacka
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "prefix"
                                With Me.cboPrefix
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                            Case "procadd"
                                Me.nmNavyseni.Value = cSysnum(sFldVal)

                            Case "optcena"

                                ' Values other than 0, 1 and 2 leave the price option as it is;
                                ' the discount option below follows the same rule.
                                Select Case Val(sFldVal & "")
                                    Case 0
                                        Me.OptCenaMJ.Checked = True
                                    Case 1
                                        Me.OptCenaCelkem.Checked = True
                                    Case 2
                                        Me.optCenaPravidlem.Checked = True
                                End Select

                            Case "optsleva"

                                Select Case Val(sFldVal & "")
                                    Case 0
                                        Me.OptSlevaNeni.Checked = True
                                    Case 1
                                        Me.optSlevaProcenta.Checked = True
                                    Case 2
                                        Me.OptSlevaCastka.Checked = True
                                End Select

                            Case "imfiletype"
                                ' Restores the file type kept with the mapping onto the data
                                ' source control.
                                CtlDataSource1.ImportFileType = Val(sFldVal & "")

                            Case "poznamka"
                                With Me.cboPoznamka
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sFldVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next i
                                End With
                        End Select
                    End If
                Next
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod(), CType(3, Core.Login.Enums.InterfaceTypes))
        End Try
    End Sub

    ''' <summary>
    ''' Sets Started and locks the controls before the loop runs. The loop runs synchronously on
    ''' this thread, so Start returns only after the import ends or is stopped.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Reads the file row by row and creates one document item per row, plus chained items when
    ''' requested. Each row's fields are read by the column name shown in the matching combo. Price
    ''' and discount are derived for the chosen modes, the values are forced negative for negative
    ''' quantities, and the product is then resolved by the selected code type. Variables are
    ''' declared outside the loop, so a value that no branch sets in a row keeps the previous row's
    ''' value.
    ''' </summary>
    Private Sub StartTHR()
        Try

            Dim sNazevPolozkyDodavatele, sZnacka, sPrefix As String
            Dim dPocet As Double
            Dim dNakupMJVal, dNakupCelkemVal, dSlevaProc, dSlevaCastec1, dSlevaCastec2 As Double
            Dim sPoznamka As String
            Dim MinicrossItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem
            Dim iIDItem As Integer
            Dim iIDSkupina As Integer

            Dim i As Integer
            sNazevPolozkyDodavatele = ""
            dPocet = 0
            dNakupMJVal = 0
            dNakupCelkemVal = 0
            dSlevaProc = 0
            dSlevaCastec1 = 0
            dSlevaCastec2 = 0
            sPoznamka = ""
            i = 0

            ' Stopped is checked at the start of each row, so a Stop click handled during the
            ' previous row's progress update ends the loop before the next row is used. The flag
            ' is reset so a later import can run.
            While CtlDataSource1.Data.Read()

                If Stopped Then
                    Stopped = False
                    Started = False

                    Exit While
                End If
                sNazevPolozkyDodavatele = Strings.Replace(Strings.Trim(CtlDataSource1.Data(cbo_CisloDodavatele.SelectedItem.DisplayText) & ""), """", "")
                dPocet = cSysnum(Strings.Replace(CtlDataSource1.Data(cbo_Mnozstvi.SelectedItem.DisplayText) & "", """", ""))
                sZnacka = ""
                ' The -1 entry means the brand is not imported, so an empty brand is used for the
                ' lookup and the item.
                If Val(cboDodavatelZnacka.SelectedItem.DataValue() & "") = -1 Then
                    sZnacka = ""
                Else
                    sZnacka = Strings.Replace(Strings.Trim(CtlDataSource1.Data(cboDodavatelZnacka.SelectedItem.DisplayText) & ""), """", "")
                End If
                sPrefix = ""
                If Val(cboPrefix.SelectedItem.DataValue() & "") = -1 Then
                    sPrefix = ""
                Else
                    sPrefix = Strings.Replace(Strings.Trim(CtlDataSource1.Data(cboPrefix.SelectedItem.DisplayText) & ""), """", "")
                End If
                If sNazevPolozkyDodavatele Is Nothing Then sNazevPolozkyDodavatele = ""
                If sZnacka Is Nothing Then sZnacka = ""

                ' In unit mode, markup is applied to the unit price and the total follows from it:
                ' 100 with a 10 % markup gives 110, and at quantity 3 the total is 330. In total
                ' mode it runs the other way: a total of 330 with no markup, divided by quantity
                ' 3, gives 110. With the rule option, neither branch runs, and the price is set
                ' after the product is found.
                If Me.OptCenaMJ.Checked Then
                    dNakupMJVal = cSysnum(Strings.Replace(CtlDataSource1.Data(cbo_CenaMJCizi.SelectedItem.DisplayText) & "", """", ""))
                    dNakupMJVal *= (1 + Me.nmNavyseni.Value / 100)
                    dNakupCelkemVal = dNakupMJVal * dPocet

                ElseIf Me.OptCenaCelkem.Checked Then
                    dNakupCelkemVal = cSysnum(Strings.Replace(CtlDataSource1.Data(cbo_CenaCelkemCizi.SelectedItem.DisplayText) & "", """", ""))
                    dNakupCelkemVal *= (1 + Me.nmNavyseni.Value / 100)
                    dNakupMJVal = dNakupCelkemVal / dPocet
                End If

                If Me.optSlevaProcenta.Checked Then
                    dSlevaProc = cSysnum(Strings.Replace(CtlDataSource1.Data(cbo_SlevaProcenta.SelectedItem.DisplayText) & "", """", ""))
                    ' dSlevaCastec1 here is the per-unit discount: 200 at 10 % gives 20.
                    ' dSlevaCastec2 then multiplies that by the quantity, e.g. 20 * 4 = 80.
                    dSlevaCastec1 = dNakupMJVal / 100 * dSlevaProc
                    dSlevaCastec2 = dSlevaCastec1 * dPocet

                ElseIf Me.OptSlevaCastka.Checked Then
                    ' In amount mode the file gives the total discount. At quantity 4 and a total
                    ' of 800, an 80 discount gives 20 per unit and 100 / 800 * 80 = 10 %. With a
                    ' quantity or total of 0, the Double division gives Infinity or NaN rather
                    ' than an error.
                    dSlevaCastec2 = cSysnum(Strings.Replace(CtlDataSource1.Data(cbo_SlevaCastkaCelkemCizi.SelectedItem.DisplayText) & "", """", ""))
                    dSlevaCastec1 = dSlevaCastec2 / dPocet
                    dSlevaProc = 100 / dNakupCelkemVal * dSlevaCastec2
                ElseIf Me.OptSlevaNeni.Checked Then
                    dSlevaProc = 0
                    dSlevaCastec1 = 0
                    dSlevaCastec2 = 0
                End If

                If Val(Me.cboPoznamka.SelectedItem.DataValue() & "") = -1 Then
                    sPoznamka = ""
                Else
                    sPoznamka = Strings.Replace(Strings.Trim(CtlDataSource1.Data(Me.cboPoznamka.SelectedItem.DisplayText) & ""), """", "")
                End If

                'pokud je položka záporná
                If dPocet < 0 Then
                    dNakupMJVal = Math.Abs(dNakupMJVal) * -1
                    dNakupCelkemVal = Math.Abs(dNakupCelkemVal) * -1
                    dSlevaProc = Math.Abs(dSlevaProc) * -1
                    dSlevaCastec1 = Math.Abs(dSlevaCastec1) * -1
                    dSlevaCastec2 = Math.Abs(dSlevaCastec2) * -1
                End If
                ' Looks up the Minicross item by supplier code, supplier, brand, prefix and the
                ' similar-search flag. The item supplies the group and the package size used for
                ' CreateItem.
                If Me.optMinicrossNumber.Checked Then
                    MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(sNazevPolozkyDodavatele, iIDDodavatel, sZnacka, sPrefix, chkHledatPodobne.Checked)
                    If Me.optCenaPravidlem.Checked Then
                        ' The reference price comes from the found group, the current session
                        ' warehouse, the selected rule and the always-by-rule flag, at the
                        ' wholesale-without-VAT level. The markup is then applied and the total is
                        ' recomputed from the quantity.
                        dNakupMJVal = Core.NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(MinicrossItem.IDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CInt(Me.cboRefCena.SelectedItem.DataValue), Me.chkVzdyPravidlem.Checked, Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.VelkoobchodBezDPH)
                        dNakupMJVal *= (1 + Me.nmNavyseni.Value / 100)
                        dNakupCelkemVal = dNakupMJVal * dPocet
                    End If
                    ' Converts packages to units: the quantity is multiplied and each unit amount
                    ' divided by UnitPerPackage. For example, 3 packages of 10 at 50 per package
                    ' become 30 units at 5. The totals and the discount percentage are passed unchanged.
                    Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, iTypZobrazeni, iBezDPH, iKurz, dPocet * MinicrossItem.UnitPerPackage, MinicrossItem.IDSkupina, sNazevPolozkyDodavatele, MinicrossItem.NazevPolozkyDodavatele, sZnacka, dNakupMJVal / MinicrossItem.UnitPerPackage, dNakupCelkemVal, dSlevaProc, dSlevaCastec1 / MinicrossItem.UnitPerPackage, dSlevaCastec2, sPoznamka, True)

                ElseIf Me.optSystemNumber.Checked Then
                    ' Resolves the product group directly from the supplier code and brand. The
                    ' group is activated before the item is created. No supplier item name is
                    ' passed on this path.
                    iIDSkupina = Core.NETCore.Produkty.Skupina.GetID(sNazevPolozkyDodavatele, sZnacka, chkHledatPodobne.Checked)

                    If Me.optCenaPravidlem.Checked Then
                        dNakupMJVal = Core.NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(iIDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CInt(Me.cboRefCena.SelectedItem.DataValue), Me.chkVzdyPravidlem.Checked, Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.VelkoobchodBezDPH)
                        dNakupMJVal *= (1 + Me.nmNavyseni.Value / 100)
                        dNakupCelkemVal = dNakupMJVal * dPocet
                    End If
                    Core.NETCore.Produkty.Skupina.Aktivovat(iIDSkupina)
                    iIDItem = Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, iTypZobrazeni, iBezDPH, iKurz, dPocet, iIDSkupina, sNazevPolozkyDodavatele, "", sZnacka, dNakupMJVal, dNakupCelkemVal, dSlevaProc, dSlevaCastec1, dSlevaCastec2, sPoznamka, True)
                    ' Chained items are added only when the main item was created, with an ID
                    ' above 0, and the option is checked. They are looked up through the
                    ' supplier's product for the group.
                    If iIDItem > 0 And Me.chkPriplatky.Checked Then
                        Dim iIDProdukt As Integer = Core.NETCore.Produkty.Produkt.GetID(iIDSkupina, iIDDodavatel, False)

                        If iIDProdukt > 0 Then
                            Dim cItems As SortedList(Of Integer, Core.NETCore.Produkty.Produkt.ChainedItem) = Core.NETCore.Produkty.Produkt.ChainedItems(iIDProdukt, True, -1, False)
                            Dim iID As Integer
                            For Each mItem As Core.NETCore.Produkty.Produkt.ChainedItem In cItems.Values
                                ' Each chained item gets the same quantity and no discount. Its
                                ' price is converted by the exchange rate: a price of 50 at rate
                                ' 25 and quantity 4 gives a unit price of 2 and a total of 8.
                                iID = Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, iTypZobrazeni, iBezDPH, iKurz, dPocet, mItem.IDProdukt, "", "", sZnacka, mItem.Cena / iKurz, mItem.Cena / iKurz * dPocet, 0, 0, 0, "", True)
                            Next
                        End If
                    End If
                End If

                ' The counter is raised after the progress update, so the first row shows as 0 of
                ' the row count.
                SetProgress(CtlDataSource1.DataRowsCount, i, Translator.LocalizedString(1136) & " " & i & " z " & CtlDataSource1.DataRowsCount & "...")
                i = i + 1

            End While

            ' Reached when the file ends or after a stop. It clears both flags, hides the progress
            ' and unlocks the controls so another import can start.
            Started = False
            Stopped = False

            SetProgress()
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            ' Clears the same state as a normal finish so the form stays usable. Items created for
            ' earlier rows are not removed here.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        Finally

        End Try

    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' DoEvents here is the only point in the loop where messages are processed, which is what lets
    ''' the Stop button and repainting work during an import.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Checks only that a readable file is selected; the column mapping is not checked here.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If CtlDataSource1.DataReadable = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán soubor nebo je prázdný", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Started is true while the import loop runs and decides how SetTlacitka locks the form.
    ''' Stopped is set by the Stop button and read and cleared by the loop.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    ''' <summary>
    ''' Has no effect while an import is running. The mapping is saved only after Start returns, so
    ''' it is also saved when the import was stopped or ended in an error.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            If Not ValidateForm() Then Exit Sub
            Start()
            If Me.chkSaveImport.Checked Then
                SaveImportFields()
            End If
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop sees it at the start of the next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' During an import, it disables start, cancel, the data source and the mapping group, and
    ''' enables only Stop. It then enables just the column or rule controls that the selected price
    ''' and discount modes use.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbimporteddata.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbimporteddata.Enabled = True
            btnStop.Enabled = False
        End If

        If Me.OptCenaMJ.Checked Then
            Me.cbo_CenaMJCizi.Enabled = True
            Me.cbo_CenaCelkemCizi.Enabled = False
            Me.cboRefCena.Enabled = False
            Me.chkVzdyPravidlem.Enabled = False
        ElseIf Me.OptCenaCelkem.Checked Then
            Me.cbo_CenaMJCizi.Enabled = False
            Me.cbo_CenaCelkemCizi.Enabled = True
            Me.cboRefCena.Enabled = False
            Me.chkVzdyPravidlem.Enabled = False
        ElseIf Me.optCenaPravidlem.Checked Then
            Me.cbo_CenaMJCizi.Enabled = False
            Me.cbo_CenaCelkemCizi.Enabled = False
            Me.cboRefCena.Enabled = True
            Me.chkVzdyPravidlem.Enabled = True
        End If

        If Me.OptSlevaCastka.Checked Then
            Me.cbo_SlevaCastkaCelkemCizi.Enabled = True
            Me.cbo_SlevaProcenta.Enabled = False
        ElseIf Me.optSlevaProcenta.Checked Then
            Me.cbo_SlevaCastkaCelkemCizi.Enabled = False
            Me.cbo_SlevaProcenta.Enabled = True
        ElseIf Me.OptSlevaNeni.Checked Then
            Me.cbo_SlevaCastkaCelkemCizi.Enabled = False
            Me.cbo_SlevaProcenta.Enabled = False
        End If

        ' System-number mode always enables brand mapping. Switching back to Minicross does not
        ' disable it again.
        If Me.optSystemNumber.Checked Then
            cboDodavatelZnacka.Enabled = True
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every price, discount and code-type option change refreshes which mapping controls are
    ''' enabled.
    ''' </summary>
    Private Sub optSlevaProcenta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSlevaProcenta.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptSlevaCastka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSlevaCastka.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptSlevaNeni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSlevaNeni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptCenaMJ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCenaMJ.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptCenaCelkem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCenaCelkem.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optCenaPravidlem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCenaPravidlem.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnPravidla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPravidla.Click
        Core.NETCore.Ceny.UI.GetInterface.ShowUI_RCPravidla()
        ' Refills the rule combo after the rules interface is shown, this time passing the
        ' configured reference-price rule for the wholesale-without-VAT level, so rules changed
        ' there are offered.
        NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(Me.cboRefCena, Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny(Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.VelkoobchodBezDPH), True)
    End Sub

    Private Sub cboRefCena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRefCena.ValueChanged
    End Sub

    Private Sub chkVzdyPravidlem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVzdyPravidlem.CheckedChanged

    End Sub

    Private Sub optMinicrossNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMinicrossNumber.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optSystemNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSystemNumber.CheckedChanged
        SetTlacitka()
    End Sub

End Class
