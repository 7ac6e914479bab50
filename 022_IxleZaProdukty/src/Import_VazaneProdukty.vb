' Imports surcharge services from a tabular source file and links them as chained items to product
' groups, or to one supplier's products in those groups. The user maps source columns in the
' combos filled by PopulateColumns. Start checks those choices, and StartTHR then reads every row
' on the calling thread, creating or repricing the service and attaching it. Started and Stopped
' are shared between the row loop and the buttons: SetProgress calls DoEvents, which lets a Stop
' click set Stopped while the loop runs. SetTlacitka recomputes which controls are enabled from
' Started and two checkboxes.
Imports Ixleza.Controls
Imports Core.NETCore

Public Class Import_VazaneProdukty

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' True from a validated Start until the row loop ends, stops or fails; it drives SetTlacitka
    ''' and blocks a second run from BtnStart.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Raised by the Stop button and checked once per row; it is reset to False wherever the run
    ''' finishes.
    ''' </summary>
    Dim Stopped As Boolean = False

    Public Sub New()
        InitializeComponent()
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        WorldRegions.UI.FillListOfSupportedCountries(cboStat, -1, True, "<Libovolný stát>")
        Loaded = True

        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Every mapping combo is refilled with one item per source column, with key and text both the
    ''' column name, because StartTHR reads fields by the selected DisplayText.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        Dim Col As String = ""

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_PriplatekKod.Items.Clear()
        cbo_PriplatekNazev.Items.Clear()
        cbo_PriplatekCena.Items.Clear()
        cboMnozstvi.Items.Clear()
        ' This fixed entry stays at index 0 ahead of the column names, so the quantity combo
        ' defaults to a constant quantity of 1 per row.
        cboMnozstvi.Items.Add( -1, "<vždy 1 Ks>" )

        ' If the source has no columns, no combo gets a selection, and Start then stops at the
        ' group-number check.
        For Each Col In Cols

            cbo_CisloSkupiny.Items.Add(Col, Col)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0

            cbo_PriplatekKod.Items.Add(Col, Col)
            cbo_PriplatekKod.SelectedIndex = 0

            cbo_PriplatekNazev.Items.Add(Col, Col)
            cbo_PriplatekNazev.SelectedIndex = 0

            cbo_PriplatekCena.Items.Add(Col, Col)
            cbo_PriplatekCena.SelectedIndex = 0

            cboMnozstvi.Items.Add( Col, Col )
            cboMnozstvi.SelectedIndex = 0

        Next

    End Sub

    ''' <summary>
    ''' Each check shows a message and returns before Started is set, so a failed validation leaves
    ''' the form unchanged.
    ''' </summary>
    Private Sub Start()
        If cboDodavatel.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' A supplier value below 0 is rejected only when the supplier filter is on; otherwise the
        ' supplier selection is ignored.
        If cboDodavatel.SelectedItem.DataValue < 0 And chkDodavatel.Checked Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_PriplatekKod.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_PriplatekNazev.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_PriplatekCena.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(846), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Started is set and controls are locked before the import, so during the run Stop is the
        ' only enabled button.
        Started = True
        SetTlacitka()

        ' Called directly, so the import runs synchronously on the UI thread.
        StartTHR()
    End Sub

    Private Sub StartTHR()
        Dim SessionID As Integer = 0
        Dim SessionOpen As Boolean = False
        Try

            ' The session is tied to the source file and is ended on the normal, stopped and
            ' failing paths.
            SessionID = Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", CtlDataSource1.File)
            SessionOpen = True

            Dim CisloSkupiny As String = ""
            Dim VyrobceZnacka As String = ""
            Dim PriplatekKod As String = ""
            Dim PriplatekNazev As String = ""
            Dim PriplatekCena As Double = 0
            Dim PriplatekMnozstvi As Double = 1

            Dim i As Integer = 0
            Dim Vycistene As New System.Collections.Generic.HashSet(Of Integer)

            ' Reopened so reading starts from the first row even after an earlier run.
            CtlDataSource1.Reopen()
            Do While CtlDataSource1.Data.Read

                ' Stop is honoured only between rows; a row already begun is fully processed.
                If Stopped = True Then
                    Stopped = False
                    Started = False

                    GoTo SPOJKA
                End If

                ' Appending "" turns a null field into an empty string before Trim.
                CisloSkupiny = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                VyrobceZnacka = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                PriplatekKod = Trim(CtlDataSource1.Data.Item(cbo_PriplatekKod.SelectedItem.DisplayText) & "")
                PriplatekNazev = Trim(CtlDataSource1.Data.Item(cbo_PriplatekNazev.SelectedItem.DisplayText) & "")
                PriplatekCena = Database.cSysnum(Trim(CtlDataSource1.Data.Item(cbo_PriplatekCena.SelectedItem.DisplayText) & ""))

                ' The fixed entry gives quantity 1; otherwise the mapped column is converted, so a
                ' cell "2" gives a quantity of 2.
                If cboMnozstvi.SelectedItem.DataValue = "-1" Then
                    PriplatekMnozstvi = 1
                Else
                    PriplatekMnozstvi = Database.cSysnum(CtlDataSource1.Data.Item(cboMnozstvi.SelectedItem.DisplayText) & "")
                End If

                ' Returns the given -1 when no service has this code, which selects the create
                ' branch.
                Dim PriplatekId As Integer = Core.NETCore.Produkty.Sluzba.GetID(PriplatekKod, -1)
                If PriplatekId = -1 Then

                    ' A new service gets the row price as its counter price.
                    PriplatekId = Core.NETCore.Produkty.Sluzba.Create(PriplatekKod, PriplatekNazev, "")

                    ' Areas is a 1-based Collection, hence the loop from 1 to Count.
                    Dim Areas As Collection = PriceAreas.UI.GetAreaList
                    For j As Integer = 1 To Areas.Count
                        Ceny.Prodejni.Produktove.PultovaCena(PriplatekId, Areas(j)) = PriplatekCena
                    Next

                Else

                    ' An existing service is repriced in every area on each row, so with two rows
                    ' for code X priced 10 and then 12 the final price is 12.
                    Dim Areas As Collection = PriceAreas.UI.GetAreaList
                    For j As Integer = 1 To Areas.Count
                        Ceny.Prodejni.Produktove.PultovaCena(PriplatekId, Areas(j)) = PriplatekCena
                    Next

                End If

                ' Rows with no positive surcharge id or no matching group still advance the
                ' progress count but link nothing.
                If PriplatekId > 0 Then

                    ' The group is found by group number together with manufacturer.
                    Dim IdSkupina As Integer = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, VyrobceZnacka)
                    If IdSkupina > 0 Then

                        If chkDodavatel.Checked Then
                            ' Looks up the product in that group for the selected supplier; when
                            ' none is found the row links nothing.
                            Dim IdProdukt As Integer = Core.NETCore.Produkty.Produkt.GetID(IdSkupina, cboDodavatel.SelectedItem.DataValue, True)
                            If IdProdukt > 0 Then
                                ' The links are removed only for the first row of each product,
                                ' so later rows for the same product keep the earlier links.
                                If chkOdstranitPuvodni.Checked AndAlso Vycistene.Add(IdProdukt) Then Core.NETCore.Produkty.Produkt.ChainedItemsClear(IdProdukt)
                                ' The HasChainedItem check stops repeated rows from adding a
                                ' duplicate link; an existing link keeps its earlier price and
                                ' quantity. The country is -1 when the country limit is off.
                                If Not Core.NETCore.Produkty.Produkt.HasChainedItem(IdProdukt, PriplatekId) Then Core.NETCore.Produkty.Produkt.ChainedItemsAdd(IdProdukt, PriplatekId, Core.NETCore.Produkty.Produkt.ChainedItemType.Separate, PriplatekCena, PriplatekMnozstvi, If(chkOmezitNaStat.Checked, cboStat.SelectedItem.DataValue, -1))
                            End If
                        Else
                            ' Without the supplier filter the group id itself is cleared and
                            ' linked, using the same Vycistene set for clear-once tracking.
                            If chkOdstranitPuvodni.Checked AndAlso Vycistene.Add(IdSkupina) Then Core.NETCore.Produkty.Produkt.ChainedItemsClear(IdSkupina)
                            If Not Core.NETCore.Produkty.Produkt.HasChainedItem(IdSkupina, PriplatekId) Then Core.NETCore.Produkty.Produkt.ChainedItemsAdd(IdSkupina, PriplatekId, Core.NETCore.Produkty.Produkt.ChainedItemType.Separate, PriplatekCena, PriplatekMnozstvi, If(chkOmezitNaStat.Checked, cboStat.SelectedItem.DataValue, -1))
                        End If

                    End If

                End If

                ' i is reported after it is incremented, so with 10 rows the label runs from 1 of
                ' 10 to 10 of 10.
                i += 1
                SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")

            Loop

' Reached both when the rows run out and from the Stop branch, so both paths share this cleanup.
SPOJKA:
            CtlDataSource1.Close()
            ' Cleared before EndSession, so if EndSession throws, the catch block does not end the
            ' session a second time.
            SessionOpen = False
            Import.ImportSessions.EndSession(SessionID, "")

            Started = False
            Stopped = False

            SetProgress()

            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            ' Rows imported before the error stay linked; only the flags, the controls, the
            ' session and the source are reset.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            If SessionOpen Then Import.ImportSessions.EndSession(SessionID, "")
            CtlDataSource1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Hides the progress bar and label between runs.
    ''' </summary>
    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' The DoEvents call keeps the form repainting and lets a Stop click reach btnStop_Click during
    ''' the loop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True

        Me.lblImportInfo.Text = Text

        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value

        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' A click while a run is active does nothing.
        If Not Started Then Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop acts on it when it begins the next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' Locks the mapping panel, the source and the start and cancel buttons during a run. The
    ''' supplier and country combos always follow their checkboxes.
    ''' </summary>
    Private Sub SetTlacitka()

        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False

            CtlDataSource1.Enabled = False
            Me.Panel1.Enabled = False

            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True

            CtlDataSource1.Enabled = True
            Me.Panel1.Enabled = True

            btnStop.Enabled = False
        End If

        cboDodavatel.Enabled = chkDodavatel.Checked
        cboStat.Enabled = chkOmezitNaStat.Checked

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Although its name suggests otherwise, it handles chkOdstranitPuvodni; it only recomputes the
    ''' enabled states.
    ''' </summary>
    Private Sub chkPrepisovatNazvy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOdstranitPuvodni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try

            ' Find opens a supplier picker and reloads the list with the chosen id selected, but
            ' only when a positive id is returned.
            If e.Button.Key = "Find" Then
                Dim IdDodavatel As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If IdDodavatel > 0 Then Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, IdDodavatel, True, True)

                Exit Sub
            End If

            If e.Button.Key = "Refresh" Then
                ' Refresh reloads the list and keeps the currently selected supplier id.
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)

                Exit Sub
            End If

            If e.Button.Key = "Edit" Then
                ' Edit opens the partner record for the selected supplier id.
                Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub chkOmezitNaStat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitNaStat.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatel.CheckedChanged
        SetTlacitka()
    End Sub
End Class
