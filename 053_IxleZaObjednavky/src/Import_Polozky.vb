' Lets the user map the columns of a chosen data file onto order-item fields, then turns every row
' into an OrderRequest item and sends the whole request to WSExchange.InsertItems for the order
' given to the constructor. The constructor fills the supplier list and currency label and then
' calls SelectDataFile; the data source answers through PopulateColumns, which fills every mapping
' combo and restores the partner's saved mapping through LoadImportFields. Pressing start
' validates the file, runs the import synchronously, and only then saves the mapping if
' chkSaveImport is checked. Started and Stopped are shared flags: SetTlacitka reads Started to
' lock the controls, and Stopped is checked before each row and in the CreationProgress event to
' cancel.
Imports Ixleza.Controls
Imports Core.NETCore.Partneri
Imports Infragistics.Win.UltraWinEditors

Public Class Import_Polozky
    Inherits IForm

    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Both stay -1 until the constructor assigns them; iIDObjednavka is the order that InsertItems
    ''' writes into and whose foreign currency is shown, and iIDPartner keys the saved column
    ''' mapping.
    ''' </summary>
    Dim iIDObjednavka As Integer = -1
    Dim iIDPartner As Integer = -1

    ''' <summary>
    ''' SelectDataFile is called last; the PopulateColumns handler and LoadImportFields read
    ''' cboDodavatel and the check boxes, which are set up by then.
    ''' </summary>
    Public Sub New(ByVal IDObjednavka As Integer, ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        iIDObjednavka = IDObjednavka
        iIDPartner = IDPartner

        ' Passing -1 fills the supplier list with no supplier preselected; a saved "sdod" entry
        ' refills it later with its own ID.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        ' lblMena shows the Zkratka of the Currency looked up by the order's IDMenaCizi.
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Objednavky.Odberatele.Objednavka.IDMenaCizi(IDObjednavka)).Zkratka

        Loaded = True

        ' With Started still False, this hides the progress bar and leaves every input enabled.
        SetProgress()
        SetTlacitka()

        CtlDataSource1.SelectDataFile()

    End Sub

    ''' <summary>
    ''' Every combo gets each column name as both DataValue and display text. The optional combos
    ''' first get a -1 placeholder meaning "no column", while cbo_CisloDodavatele and cbo_Mnozstvi
    ''' have none, so they always point at a real column. With columns A and B, cboPobocka ends as
    ''' [-1, A, B] showing the placeholder, and cbo_Mnozstvi as [A, B] showing A.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(Cols As Collection) Handles CtlDataSource1.PopulateColumns
        Dim CStruct As String
        cbo_CisloDodavatele.Items.Clear()
        cbo_Mnozstvi.Items.Clear()
        cboDodavatelZnacka.Items.Clear()
        cboCena.Items.Clear()
        cboObjednavka.Items.Clear()
        cboPobocka.Items.Clear()
        cboDepo.Items.Clear()
        cboObjKodOdberatel.Items.Clear()
        cboObjKodOdberatelVyrobce.Items.Clear()

        ' StartTHR tests Val(DataValue) = -1 on these placeholders to leave the field empty
        ' instead of reading a column.
        cboDodavatelZnacka.Items.Add(-1, "<bez výrobce>")
        cboObjednavka.Items.Add(-1, "<bez čísla objednávky>")
        cboPobocka.Items.Add(-1, "<bez informace o pobočce>")
        cboDepo.Items.Add(-1, "<bez informace o depu>")
        cboObjKodOdberatel.Items.Add(-1, "<bez informace>")
        cboObjKodOdberatelVyrobce.Items.Add(-1, "<bez informace>")
        cboCena.Items.Add(-1, "<vyberte sloupec>")

        ' Setting SelectedIndex to 0 on each pass leaves every combo on its first item: the
        ' placeholder for optional fields, the first column for the two required ones. With no
        ' columns the loop never runs, so LoadImportFields exits at once.
        For Each CStruct In Cols
            cbo_CisloDodavatele.Items.Add(CStruct, CStruct)
            cbo_CisloDodavatele.SelectedIndex = 0
            cbo_Mnozstvi.Items.Add(CStruct, CStruct)
            cbo_Mnozstvi.SelectedIndex = 0
            cboDodavatelZnacka.Items.Add(CStruct, CStruct)
            cboDodavatelZnacka.SelectedIndex = 0
            cboObjednavka.Items.Add(CStruct, CStruct)
            cboObjednavka.SelectedIndex = 0
            cboPobocka.Items.Add(CStruct, CStruct)
            cboPobocka.SelectedIndex = 0
            cboDepo.Items.Add(CStruct, CStruct)
            cboDepo.SelectedIndex = 0
            cboObjKodOdberatel.Items.Add(CStruct, CStruct)
            cboObjKodOdberatel.SelectedIndex = 0
            cboObjKodOdberatelVyrobce.Items.Add(CStruct, CStruct)
            cboObjKodOdberatelVyrobce.SelectedIndex = 0

            cboCena.Items.Add(CStruct, CStruct)
            cboCena.SelectedIndex = 0
        Next

        ' Runs after the items exist so that saved column names can be matched against them.
        LoadImportFields()
    End Sub

    ''' <summary>
    ''' Serializes the mapping as key:::value pairs joined by #|#, for example
    ''' "typkodu:::0#|#typhled:::1#|#cisdod:::Kod#|#...#|#sdod:::12", with no separator after the
    ''' last pair. If any combo has no selected item, reading SelectedItem throws, HandleErr reports
    ''' it and nothing is stored.
    ''' </summary>
    Private Sub SaveImportFields()
        Try
            Dim sImportFields As String = ""
            ' Always written as 0, and LoadImportFields reads the key without acting on it.
            Dim iTypKodu As Integer = 0

            sImportFields = sImportFields & "typkodu" & ":::" & iTypKodu & "#|#"
            sImportFields = sImportFields & "typhled" & ":::" & IIf(chkMinicross.Checked, "1", "0") & "#|#"
            sImportFields = sImportFields & "cisdod" & ":::" & cbo_CisloDodavatele.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "mnozs" & ":::" & cbo_Mnozstvi.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "ci1" & ":::" & cboObjednavka.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "ci2" & ":::" & cboPobocka.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "ci3" & ":::" & cboDepo.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "znacka" & ":::" & cboDodavatelZnacka.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "di1" & ":::" & cboObjKodOdberatel.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "di2" & ":::" & cboObjKodOdberatelVyrobce.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "impc" & ":::" & IIf(chkImportCena.Checked, 1, 0) & "#|#"
            sImportFields = sImportFields & "impcfi" & ":::" & cboCena.SelectedItem.DataValue & "#|#"
            sImportFields = sImportFields & "sdodch" & ":::" & IIf(chkSpecSupplier.Checked, 1, 0) & "#|#"
            ' The supplier is stored even when chkSpecSupplier is unchecked, so it comes back on
            ' the next load.
            sImportFields = sImportFields & "sdod" & ":::" & cboDodavatel.SelectedItem.DataValue

            ' Double quotes are stored as "||"; LoadImportFields turns "||" back into quotes
            ' before parsing.
            Core.NETCore.Partneri.Partner.ImportFields_Orders(iIDPartner) = Replace(sImportFields, Chr(34), "||")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the mapping stored by SaveImportFields. Column names are matched after trimming and
    ''' upper-casing, so a saved " kod" selects item "KOD"; a name with no match leaves that combo
    ''' on the item PopulateColumns selected. Pieces that do not split into exactly two parts on
    ''' ":::" are skipped, and so are unknown keys.
    ''' </summary>
    Private Sub LoadImportFields()
        Try

            ' No items means the columns have not been populated yet, so there is nothing to match
            ' against.
            If cbo_CisloDodavatele.Items.Count = 0 Then
                Exit Sub
            End If

            ' Concatenating "" turns a Nothing result into an empty string, so the Length test
            ' below does not fail when no mapping was ever saved.
            Dim sImportFields As String = Trim(Replace(Core.NETCore.Partneri.Partner.ImportFields_Orders(iIDPartner), "||", Chr(34)) & "")

            If sImportFields.Length > 0 Then
                Dim sip() As String = Split(sImportFields, "#|#")

                Dim sVals As String
                Dim sCol As String
                Dim sVal As String

                For Each vals In sip
                    sVals = vals

                    If Split(sVals, ":::").Length = 2 Then
                        sCol = Split(sVals, ":::")(0)
                        sVal = Split(sVals, ":::")(1)
                        Select Case sCol
                            ' Recognised, but the value has no effect.
                            Case "typkodu"

                            Case "typhled"
                                If Val(sVal) = 1 Then
                                    chkMinicross.Checked = True
                                Else
                                    chkMinicross.Checked = False
                                End If
                            Case "cisdod"
                                Dim i As Integer
                                With cbo_CisloDodavatele
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With

                            Case "mnozs"
                                Dim i As Integer
                                With cbo_Mnozstvi
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "znacka"
                                Dim i As Integer
                                With cboDodavatelZnacka
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "di1"
                                Dim i As Integer
                                With cboObjKodOdberatel
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "di2"
                                Dim i As Integer
                                With cboObjKodOdberatelVyrobce
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "ci1"
                                Dim i As Integer
                                With cboObjednavka
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "ci2"
                                Dim i As Integer
                                With cboPobocka
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "ci3"
                                Dim i As Integer
                                With cboDepo
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                            Case "sdodch"
                                ' IIf returns Object; the result is converted to Boolean, so only
                                ' a value of exactly 1 checks the box.
                                chkSpecSupplier.Checked = IIf(Val(sVal) = 1, True, False)
                            Case "sdod"
                                ' Refills the supplier list with the saved value passed as the ID
                                ' to select.
                                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, sVal, True, True)
                            Case "impc"
                                chkImportCena.Checked = IIf(Val(sVal) = 1, True, False)
                            Case "impcfi"
                                Dim i As Integer
                                With cboCena
                                    For i = 0 To .Items.Count - 1
                                        If UCase(Trim(.Items(i).DataValue)) = UCase(Trim(sVal)) Then
                                            .SelectedIndex = i
                                            Exit For
                                        End If
                                    Next
                                End With
                        End Select
                    End If

                Next
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error, so cboDodavatel and cboCena end up enabled to match the
            ' restored check boxes.
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Started is True while an import runs; Stopped is set by btnStop and read before each row and
    ''' in CreationProgress. Both are cleared at Ukonceni.
    ''' </summary>
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False
    ''' <summary>
    ''' Started must be set before SetTlacitka so that everything except the stop button is disabled
    ''' during the long synchronous import.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()

        StartTHR()
    End Sub

    ''' <summary>
    ''' WithEvents binds ExClass_CreationProgress, which reports progress and passes cancellation
    ''' into InsertItems.
    ''' </summary>
    Private WithEvents ExClass As New Core.NETCore.EDI.WSExchange

    ''' <summary>
    ''' Runs on the caller's UI thread; the Application.DoEvents calls inside SetProgress are what
    ''' let a btnStop click be processed between rows. Whether it finishes, is stopped, gets an
    ''' error response or throws, it always ends by setting DialogResult to OK and closing the form.
    ''' </summary>
    Private Sub StartTHR()
        Try
            Try
                ' One request is built up front; each data row adds one item to its Items.
                Dim objRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("Testovaci", "skupina", Now.ToString)

                Dim Data As String = ""
                Dim nMnozstvi As Double = 0

                Dim IDVyrobce As String = ""
                Dim Vyrobce As String = ""
                Dim IDPobocka As String = ""
                Dim IDDepo As String = ""
                Dim ObjKodOdberatel As String = ""
                Dim ObjKodOdberatelVyrobce As String = ""
                Dim IDCena As Double = 0

                Dim i As Integer = 0

                ' Each mapped field is read by the selected item's DisplayText, which
                ' PopulateColumns set to the column name.
                While CtlDataSource1.Data.Read
                    ' Stopping while rows are still being read jumps past InsertItems, so nothing
                    ' is sent, but the form still closes.
                    If Stopped Then
                        Stopped = False
                        Started = False
                        GoTo Ukonceni
                    End If

                    ' Quotes are stripped and outer spaces trimmed from the mapped column's value.
                    Data = Replace(Trim(CtlDataSource1.Data.Item(cbo_CisloDodavatele.SelectedItem.DisplayText) & ""), Chr(34), "")

                    ' The quantity is converted with cSysnum after removing quotes, without
                    ' trimming.
                    nMnozstvi = Core.NETCore.Database.cSysnum(Replace(CtlDataSource1.Data.Item(cbo_Mnozstvi.SelectedItem.DisplayText) & "", Chr(34), ""))

                    If Val(cboDodavatelZnacka.SelectedItem.DataValue & "") = -1 Then
                        Vyrobce = ""
                    Else
                        Vyrobce = Replace(Trim(CtlDataSource1.Data.Item(cboDodavatelZnacka.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If

                    If Val(cboObjednavka.SelectedItem.DataValue & "") = -1 Then
                        IDVyrobce = ""
                    Else
                        ' IDVyrobce takes its value from the column mapped in cboObjednavka and
                        ' goes to OrderRequestItem in that position.
                        IDVyrobce = Replace(Trim(CtlDataSource1.Data.Item(cboObjednavka.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If

                    If Val(cboPobocka.SelectedItem.DataValue & "") = -1 Then
                        IDPobocka = ""
                    Else
                        IDPobocka = Replace(Trim(CtlDataSource1.Data.Item(cboPobocka.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If

                    If Val(cboDepo.SelectedItem.DataValue & "") = -1 Then
                        IDDepo = ""
                    Else
                        IDDepo = Replace(Trim(CtlDataSource1.Data.Item(cboDepo.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If
                    If Val(cboObjKodOdberatel.SelectedItem.DataValue & "") = -1 Then
                        ObjKodOdberatel = ""
                    Else
                        ObjKodOdberatel = Replace(Trim(CtlDataSource1.Data.Item(cboObjKodOdberatel.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If

                    If Val(cboObjKodOdberatelVyrobce.SelectedItem.DataValue & "") = -1 Then
                        ObjKodOdberatelVyrobce = ""
                    Else
                        ObjKodOdberatelVyrobce = Replace(Trim(CtlDataSource1.Data.Item(cboObjKodOdberatelVyrobce.SelectedItem.DisplayText) & ""), Chr(34), "")
                    End If

                    ' Without a price column the price is 0, and the own-price flag below is not
                    ' set.
                    If Val(cboCena.SelectedItem.DataValue & "") = -1 Then
                        IDCena = 0
                    Else
                        IDCena = Core.NETCore.Database.cSysnum(Replace(Trim(CtlDataSource1.Data.Item(cboCena.SelectedItem.DisplayText) & ""), Chr(34), ""))
                    End If

                    Dim objRequestItem As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem(-1, Data, Vyrobce, nMnozstvi, IDVyrobce, IDPobocka, IDDepo, ObjKodOdberatel, ObjKodOdberatelVyrobce)

                    ' A customer price is applied only when chkImportCena is checked and a real
                    ' column is mapped; otherwise the value read above is left unused.
                    If chkImportCena.Checked AndAlso Val(cboCena.SelectedItem.DataValue & "") <> -1 Then
                        objRequestItem.CustomerOwnPrice = True
                        objRequestItem.CustomerOwnUnitPrice = IDCena
                    End If

                    objRequest.Items.Add(objRequestItem)

                    ' The counter is shown before it is incremented, so with 3 rows the label
                    ' reads 0, 1 and 2 of 3.
                    SetProgress(CtlDataSource1.DataRowsCount, i, "Import položek (" & i & " z " & CtlDataSource1.DataRowsCount & ")...")
                    i = i + 1
                End While

                btnCancel.Enabled = False

                ' During this call, progress and cancellation go only through the CreationProgress
                ' event, which copies Stopped into its Canceled argument.
                Dim objResponse As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse = ExClass.InsertItems(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDObjednavka, objRequest, chkMinicross.Checked, chkOdstranitMezery.Checked, chkSpecSupplier.Checked, cboDodavatel.SelectedItem.DataValue, chkZamenitKdyzJeSkladem.Checked)

                ' ERR shows ErrDesc, OK opens Import_Result with the response, and any other
                ' status gets a generic message.
                Select Case objResponse.SupplierOrderStatus
                    Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.ERR
                        Ixleza.Controls.UI.MsgboxTranslated("Při importu došlo k chybě: " & objResponse.ErrDesc, MsgBoxStyle.Exclamation, Nothing, "")
                    Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.OK

                        Dim Form As New Import_Result(objResponse)
                        Form.ShowDialog()
                        If Form IsNot Nothing Then
                            Form.Dispose()
                            Form = Nothing
                        End If
                    Case Else
                        Ixleza.Controls.UI.MsgboxTranslated("Neznámá chyba.", MsgBoxStyle.Exclamation, Nothing, "")
                End Select

' Reached both after a normal send and after a stop: it clears the flags, hides the progress bar
' and re-enables the inputs.
Ukonceni:
                Started = False
                Stopped = False
                SetProgress()
                Application.DoEvents()
                SetTlacitka()
            Catch ex As Exception
                ' The exception is reported, and the form is still closed below.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        Finally
        End Try
        ' Because DialogResult is always OK, the caller cannot tell a stopped or failed import
        ' from a successful one by this value.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Called without arguments, this hides both the progress bar and its label.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(Max As Integer, Value As Integer, Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True

        lblImportInfo.Text = Text

        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value

        ' DoEvents processes pending UI messages, including btnStop clicks, so Stopped can change
        ' during the import.
        Application.DoEvents()
    End Sub

    Private Function ValidateForm() As Boolean
        ' The condition holds only when DataReadable equals zero; for a Boolean that means False.
        If 0 - CtlDataSource1.DataReadable = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán soubor nebo je prázdný", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Start returns only after the import has finished and the form has been closed, so the
    ''' mapping is saved afterwards from the combos' current selections.
    ''' </summary>
    Private Sub BtnControl_Click(sender As Object, e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            If Not ValidateForm() Then Exit Sub

            Start()

            If chkSaveImport.Checked Then
                SaveImportFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only sets the flag; the import stops at the next row check or the next CreationProgress
    ''' event.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' While an import runs, only btnStop is enabled. When idle, cboDodavatel follows
    ''' chkSpecSupplier and cboCena follows chkImportCena.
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

            If chkSpecSupplier.Checked Then
                cboDodavatel.Enabled = True
            Else
                cboDodavatel.Enabled = False
            End If

            cboCena.Enabled = chkImportCena.Checked
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of these option handlers only refreshes the control state.
    ''' </summary>
    Private Sub optSlevaProcenta_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptSlevaCastka_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptSlevaNeni_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptCenaMJ_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptCenaCelkem_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optCenaPravidlem_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Setting the ByRef Canceled from Stopped is how a stop request reaches InsertItems while it
    ''' is writing.
    ''' </summary>
    Private Sub ExClass_CreationProgress(Max As Integer, Val As Integer, ByRef Canceled As Boolean) Handles ExClass.CreationProgress
        SetProgress(Max, Val, "Zápis položek objednávky")
        Canceled = Stopped
    End Sub

    ''' <summary>
    ''' The "Get" button opens VyberDodavatele; an ID above 0 refills the list with that supplier
    ''' selected, and 0 or less leaves the list as it is.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Get" Then
                Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If ID > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Toggling this enables or disables cboDodavatel through SetTlacitka.
    ''' </summary>
    Private Sub chkSpecSupplier_CheckedChanged(sender As Object, e As EventArgs) Handles chkSpecSupplier.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Toggling this enables or disables cboCena through SetTlacitka.
    ''' </summary>
    Private Sub chkImportCena_CheckedChanged(sender As Object, e As EventArgs) Handles chkImportCena.CheckedChanged
        SetTlacitka()
    End Sub
End Class
