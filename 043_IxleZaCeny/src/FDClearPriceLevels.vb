' Clears product-level selling prices for one supplier and one product-structure scope, either in
' the chosen price area or in every area from the area list. The constructors store the supplier,
' level and group IDs, fill the area combo and set a label describing the scope. The start button
' creates a LocalProcess whose DoWork handler calls ClearLevelPrices. Progress reports of 0 and
' 100 show and hide an in-panel indicator, and the form cannot be closed while the process is
' working.
Imports Core.NETCore
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI

Public Class FDClearPriceLevels

#Region "Init/destroy, load/save"

    ''' <summary>
    ''' Defaults of -1 stay in place when the area-only constructor is used and are passed as they
    ''' are to ClearLevelPrices.
    ''' </summary>
    Private iIDLevel As Produkty.Enums.UrovenSkladu = -1
    Private iIDSupplier As Integer = -1
    Private iIDSkupinaProduktu As Integer = -1

    Public Sub New(ByVal IDSuplier As Integer, ByVal IDLevel As Produkty.Enums.UrovenSkladu, ByVal IDSkupinaProduktu As Integer, ByVal IDArea As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try

            iIDLevel = IDLevel
            iIDSupplier = IDSuplier
            iIDSkupinaProduktu = IDSkupinaProduktu

            ' Fills the area combo, passing the given IDArea along with it.
            PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)

            ' Checked by default, so DoWork clears prices only in the combo's selected area unless
            ' the user unchecks it.
            Me.chkSelectedREgion.Checked = True

            'podle IDLevel nastavit label s upozorneným na omezení

            Select Case IDLevel

                ' Katalogova shows the group's full name path joined with "\"; any level not
                ' listed, including the -1 default, falls to Case Else.
                Case Produkty.Enums.UrovenSkladu.Katalogova
                    Me.lblOmezeni.Text = "Název: " & Produkty.Nazev.Struktura(iIDSkupinaProduktu, "\")
                Case Produkty.Enums.UrovenSkladu.Sortiment
                    Me.lblOmezeni.Text = "Sortiment: " & Produkty.Struktura.NazevSortimentu(iIDSkupinaProduktu)
                Case Produkty.Enums.UrovenSkladu.Podskupina
                    Me.lblOmezeni.Text = "Podskupina: " & Produkty.Struktura.NazevPodskupiny(iIDSkupinaProduktu)
                Case Produkty.Enums.UrovenSkladu.Skupina
                    Me.lblOmezeni.Text = "Skupina: " & Produkty.Struktura.NazevSkupiny(iIDSkupinaProduktu)
                Case Else
                    Me.lblOmezeni.Text = "<bez omezení>"
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Sets no supplier, level or group, so the three ID fields keep their -1 defaults.
    ''' </summary>
    Public Sub New(ByVal IDArea As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            'bez omezení
            Me.lblOmezeni.Text = "<bez omezení>"
            PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Varování při zavírání..."

    ''' <summary>
    ''' Remains Nothing until the first start, which is why the start and closing handlers test for
    ''' Nothing before reading IsWorking.
    ''' </summary>
    Private WithEvents BGLoader As LocalProcess

    Private Sub BGLoader_AsyncOperationBegin() Handles BGLoader.AsyncOperationBegin
        ' Disabling both buttons while the process runs prevents a second start or a close through
        ' the cancel button.
        Me.btnStart.Enabled = False
        Me.BtnCancel.Enabled = False
    End Sub

    Private Sub BGLoader_AsyncOperationEnd() Handles BGLoader.AsyncOperationEnd
        Me.btnStart.Enabled = True
        Me.BtnCancel.Enabled = True
    End Sub

    Private Sub BGLoader_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
        ' Reporting 0 makes the progress handler show the in-panel indicator; the Finally block's
        ' 100 hides it again, even after an early Exit Sub or an exception.
        BGLoader.DoWorkReportProgress(0)
        Try
            BGLoader.DoWorkReportProgress(10)
            If BGLoader.CancelPending Then Exit Sub

            If Me.chkSelectedREgion.Checked Then

                ' The area ID comes from the selected combo item's DataValue; any exception raised
                ' here is handled by the Catch below.
                Core.NETCore.Ceny.Prodejni.Produktove.ClearLevelPrices(Me.iIDSupplier, Me.iIDLevel, Me.iIDSkupinaProduktu,
                                                 CType(Me.cboRegionalniCenik.SelectedItem.DataValue, Integer),
                                                 Me.chkPrepsatZamcene.Checked)
            Else

                'všechny regiony
                Dim lstAreas As Collection = PriceAreas.UI.GetAreaList()

                ' A VB Collection is indexed from 1, hence 1 To Count. Val turns each item into a
                ' number, and CInt converts it to the area ID.
                For i As Integer = 1 To lstAreas.Count

                    ' Cancellation is checked before each area, so areas that were already cleared
                    ' stay cleared.
                    If BGLoader.CancelPending Then Exit Sub

                    Core.NETCore.Ceny.Prodejni.Produktove.ClearLevelPrices(Me.iIDSupplier, Me.iIDLevel, Me.iIDSkupinaProduktu,
                                                         CInt(Val(lstAreas(i))),
                                                         Me.chkPrepsatZamcene.Checked)

                Next
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            ' On failure the result is set to "0" and the work is marked as canceled.
            e.Result = "0"
            e.Cancel = True
        Finally
            BGLoader.DoWorkReportProgress(100)
        End Try
    End Sub

    Private Sub BGLoader_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles BGLoader.JustDoWorkCompleted
        ' No completion message is shown for a canceled run.
        If Canceled Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated("Výpočet je dokončen.", MsgBoxStyle.Information, Nothing, "")
    End Sub

    Private Sub BGLoader_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ReportProgress
        ' Only 0 and 100 change the UI, and the intermediate 10 is ignored. The IsDisposed checks
        ' skip UI calls if the form is already gone.
        If e.ProgressPercentage = 0 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressShow(Me.Panel1, BGLoader, "Výpočet cen...")
        ElseIf e.ProgressPercentage = 100 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressHide(Me.Panel1)
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub FrmGeneratorCen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Blocks every kind of close, including the title-bar close, while the process is working.
        If (Not BGLoader Is Nothing AndAlso BGLoader.IsWorking) Then

            Ixleza.Controls.UI.MsgboxTranslated("Právě probíhá výpočet. Počkejte na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        End If
    End Sub

#End Region

    Private Sub chkSelectedREgion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectedREgion.CheckedChanged

        ' The combo is usable only in single-area mode, because the all-areas branch ignores it.
        If chkSelectedREgion.Checked Then
            Me.cboRegionalniCenik.Enabled = True
        Else
            Me.cboRegionalniCenik.Enabled = False

        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            If (Not BGLoader Is Nothing AndAlso BGLoader.IsWorking) Then
                Ixleza.Controls.UI.MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
            Else
                ' A fresh LocalProcess is created for each run. Its result types are combined with
                ' Or as flags.
                BGLoader = New LocalProcess(
                                        "",
                                        0,
                                        LocalProcess.ResultTypes.ProgressType Or LocalProcess.ResultTypes.MsgBoxType,
                                        True,
                                        True,
                                        ThreadProcessing.Enums.ProcessExpensiveLevels.cTax,
                                        "Výpočet cen...")

                BGLoader.Start()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
End Class
