''' <summary>
''' Imports links between products from a tabular source file: each row names a target group and
''' manufacturer, a linked item's code and manufacturer, a price and optionally a quantity. For each
''' row the form adds a Fixed chained item, either to the selected supplier's card for that group or
''' to the group itself. The constructor fills the supplier and country lists, PopulateColumns
''' offers the file's columns for mapping, Start validates the mapping, and StartTHR walks the rows
''' on the UI thread. Started and Stopped are shared between the button handlers and that loop, and
''' SetTlacitka reflects them in which controls are enabled.
''' </summary>
Public Class Import_VazaneProdukty_Zbozi
    Inherits Ixleza.Controls.IForm

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True from a validated Start until StartTHR finishes, stops or fails; while it is set,
    ''' further Start clicks are ignored.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by btnStop and polled only at the top of each row, so the current row completes before
    ''' the import halts; StartTHR resets it on every exit path.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        Core.NETCore.WorldRegions.UI.FillListOfSupportedCountries(cboStat, -1, True, "<Libovolný stát>")
        Loaded = True

        ' Runs last so the form opens with the progress bar hidden and the controls in the idle
        ' state.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Rebuilds every mapping combo from the column names the data source reports, so columns from
    ''' a previously chosen file never remain. Because SelectedIndex is reset to 0 on each pass,
    ''' each combo ends on its first entry, which for cboMnozstvi is the fixed-quantity item with
    ''' value -1. With no columns, the five required combos have nothing selected and Start refuses
    ''' to run.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_PriplatekKod.Items.Clear()
        cbo_PriplatekVyrobce.Items.Clear()
        cbo_PriplatekCena.Items.Clear()
        cboMnozstvi.Items.Clear()
        cboMnozstvi.Items.Add(-1, "<vždy 1 Ks>")
        Dim Col As String
        For Each Col In Cols
            cbo_CisloSkupiny.Items.Add(Col, Col)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0
            cbo_PriplatekKod.Items.Add(Col, Col)
            cbo_PriplatekKod.SelectedIndex = 0
            cbo_PriplatekVyrobce.Items.Add(Col, Col)
            cbo_PriplatekVyrobce.SelectedIndex = 0
            cbo_PriplatekCena.Items.Add(Col, Col)
            cbo_PriplatekCena.SelectedIndex = 0
            cboMnozstvi.Items.Add(Col, Col)
            cboMnozstvi.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Checks in order that a supplier item exists, that a real supplier (non-negative DataValue)
    ''' is chosen when chkDodavatel is checked, and that each of the five required columns is
    ''' mapped. The first failure shows a message and returns without starting.
    ''' </summary>
    Private Sub Start()
        If cboDodavatel.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cboDodavatel.SelectedItem.DataValue < 0 And chkDodavatel.Checked Then Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cbo_Vyrobce.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cbo_PriplatekKod.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cbo_PriplatekVyrobce.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If cbo_PriplatekCena.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(846), MsgBoxStyle.Information, Nothing, "") : Exit Sub

        ' The buttons are locked before the loop begins, so only Stop stays usable while the rows
        ' are processed.
        Started = True
        SetTlacitka()

        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs on the calling UI thread; the form responds only through the DoEvents call in
    ''' SetProgress. Each row's fields are read by the column names shown in the combos, trimmed,
    ''' and price and quantity are parsed with cSysnum.
    ''' </summary>
    Private Sub StartTHR()
        ' Nullable so the Catch block can tell whether a session was opened before trying to end
        ' it.
        Dim idsession As Integer? = Nothing
        Try
            idsession = Core.NETCore.Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", CtlDataSource1.File)
            ' IDs whose existing chained items were already cleared in this run; HashSet.Add
            ' returns False for a repeat, which limits clearing to once per ID.
            Dim vycistene As New System.Collections.Generic.HashSet(Of Integer)
            Dim skup As String = ""
            Dim vyr As String = ""
            Dim kod As String = ""
            Dim kodvyr As String = ""
            Dim cena As Double = 0
            Dim mnozstvi As Double = 1
            Dim y As Integer = 0
            CtlDataSource1.Reopen()
            Do While CtlDataSource1.Data.Read
                ' Jumping to KONEC still closes the source and ends the session, just like a
                ' normal finish.
                If Stopped Then
                    Stopped = False
                    Started = False
                    GoTo KONEC
                End If

                skup = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                vyr = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                kod = Trim(CtlDataSource1.Data.Item(cbo_PriplatekKod.SelectedItem.DisplayText) & "")
                kodvyr = Trim(CtlDataSource1.Data.Item(cbo_PriplatekVyrobce.SelectedItem.DisplayText) & "")
                cena = Core.NETCore.Database.cSysnum(Trim(CtlDataSource1.Data.Item(cbo_PriplatekCena.SelectedItem.DisplayText) & ""))
                ' The leading item added in PopulateColumns has DataValue -1; any other choice
                ' reads the quantity from that column on every row.
                If cboMnozstvi.SelectedItem.DataValue = "-1" Then
                    mnozstvi = 1
                Else
                    mnozstvi = Core.NETCore.Database.cSysnum(CtlDataSource1.Data.Item(cboMnozstvi.SelectedItem.DisplayText) & "")
                End If

                ' A row whose linked code or target group does not resolve to a positive ID adds
                ' nothing, yet it still advances the progress count.
                Dim idkod As Integer = Core.NETCore.Produkty.Skupina.GetID(kod, kodvyr)

                If idkod > 0 Then
                    Dim idskup As Integer = Core.NETCore.Produkty.Skupina.GetID(skup, vyr)

                    If idskup > 0 Then
                        ' With chkDodavatel checked, the link goes on the ID returned by
                        ' Produkt.GetID for the group and the selected supplier; if that ID is not
                        ' positive, the row adds nothing.
                        If chkDodavatel.Checked Then
                            Dim idkarty As Integer = Core.NETCore.Produkty.Produkt.GetID(idskup, cboDodavatel.SelectedItem.DataValue, True)
                            If idkarty > 0 Then
                                ' Clearing runs once per card and group in a run, just before
                                ' the first add, on both the card and the group.
                                If chkOdstranitPuvodni.Checked AndAlso vycistene.Add(idkarty) Then Core.NETCore.Produkty.Produkt.ChainedItemsClear(idkarty)
                                If chkOdstranitPuvodni.Checked AndAlso vycistene.Add(idskup) Then Core.NETCore.Produkty.Produkt.ChainedItemsClear(idskup)
                                ' HasChainedItem stops a second link for the same pair, so a
                                ' repeated row keeps the first row's price and quantity. The
                                ' country is passed only when chkOmezitNaStat is checked.
                                If Not Core.NETCore.Produkty.Produkt.HasChainedItem(idkarty, idkod) Then Core.NETCore.Produkty.Produkt.ChainedItemsAdd(idkarty, idkod, Core.NETCore.Produkty.Produkt.ChainedItemType.Fixed, cena, mnozstvi, If(chkOmezitNaStat.Checked, cboStat.SelectedItem.DataValue, -1))
                            End If
                        Else
                            ' Without a supplier the link goes on the group itself, and clearing
                            ' also empties every product listed by GetListProducts for it. If
                            ' group G appears in rows 1 and 3, row 1 clears G and its products and
                            ' then adds its link, while row 3 only adds, because Add returns
                            ' False.
                            If chkOdstranitPuvodni.Checked AndAlso vycistene.Add(idskup) Then
                                Core.NETCore.Produkty.Produkt.ChainedItemsClear(idskup)
                                For Each s As Integer In Core.NETCore.Produkty.Produkt.GetListProducts(idskup, True)
                                    Core.NETCore.Produkty.Produkt.ChainedItemsClear(s)
                                Next
                            End If
                            If Not Core.NETCore.Produkty.Produkt.HasChainedItem(idskup, idkod) Then Core.NETCore.Produkty.Produkt.ChainedItemsAdd(idskup, idkod, Core.NETCore.Produkty.Produkt.ChainedItemType.Fixed, cena, mnozstvi, If(chkOmezitNaStat.Checked, cboStat.SelectedItem.DataValue, -1))
                        End If

                    End If
                End If

                ' y is shown after it is incremented, so progress runs from 1 to count. With 10
                ' rows, the last message reads "10 z 10".
                y += 1
                SetProgress(CtlDataSource1.DataRowsCount, y, "Probíhá import položky " & y & " z " & CtlDataSource1.DataRowsCount & "...")
            Loop
' Both the normal end of data and a Stop request arrive here; the flags are reset before
' SetTlacitka so the form returns to its idle layout.
KONEC:
            CtlDataSource1.Close()
            Core.NETCore.Import.ImportSessions.EndSession(idsession.Value, "")
            Started = False
            Stopped = False
            SetProgress()
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            CtlDataSource1.Close()
            If idsession.HasValue Then Core.NETCore.Import.ImportSessions.EndSession(idsession.Value, "")
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Idle state: the bar and the label are hidden.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the bar and label and sets Maximum before Value, then DoEvents repaints and processes
    ''' pending clicks such as Stop; during a run this is where the form responds.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Ignored while a run is in progress.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' During a run everything except Stop is locked, and when idle the reverse holds. The supplier
    ''' and country combos follow their checkboxes in both states, which is why each checkbox's
    ''' CheckedChanged calls this.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Panel1.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Panel1.Enabled = True
            btnStop.Enabled = False
        End If
        cboDodavatel.Enabled = chkDodavatel.Checked
        cboStat.Enabled = chkOmezitNaStat.Checked
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles chkOdstranitPuvodni and only refreshes the enabled states.
    ''' </summary>
    Private Sub chkPrepisovatNazvy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOdstranitPuvodni.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Find reloads the supplier list preselecting the chosen supplier when its ID is positive,
    ''' Refresh reloads it keeping the current selection, and Edit opens the selected partner. Any
    ''' exception goes to the shared error handler instead of escaping the click.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            Select Case e.Button.Key
                Case "Find"
                    Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                    If ID > 0 Then Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                Case "Refresh"
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)
                Case "Edit"
                    Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub chkDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatel.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOmezitNaStat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitNaStat.CheckedChanged
        SetTlacitka()
    End Sub
End Class
