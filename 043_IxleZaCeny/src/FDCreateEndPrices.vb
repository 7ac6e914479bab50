' Runs a background price calculation by calling NavrhnoutPultoveCenySkupin, either for the one
' price area picked in cboRegionalniCenik or for every area returned by GetAreaList. The
' constructors store the supplier, level and group filters, fill the area and currency combo boxes
' and set the restriction label. btnStart_Click creates a fresh LocalProcess and starts it. Its
' events then drive the work in DoWork, the progress overlay, the enabling of the buttons and the
' completion message. FormClosing refuses to close the form while that process is working.
Imports Core.ixleZa.Obchod.CEK.Cenik
Imports Core.ixleZa.Core.ModulKZ
Imports Core.NETCore
Imports Core.NETCore.ThreadProcessing
Imports NETCore = Core.NETCore
Imports IForm = Ixleza.Controls.IForm


Public Class FDCreateEndPrices
    Inherits IForm
#Region "Properties"
    ''' <summary>
    ''' Stays -1 when the supplier-and-area constructor is used, so DoWork then passes -1 for both
    ''' the level and the group.
    ''' </summary>
    Private iIDLevel As NETCore.Produkty.Enums.UrovenSkladu = -1
    Private iIDSupplier As Integer = -1
    ''' <summary>
    ''' Token read according to iIDLevel: with level Sortiment it is resolved by NazevSortimentu,
    ''' with level Skupina by NazevSkupiny, and so on.
    ''' </summary>
    Private iIDSkupinaProduktu As Integer = -1

    ''' <summary>
    ''' Thread for background working with forms
    ''' </summary>
    Private WithEvents BGLoader As LocalProcess
#End Region

#Region "Constructors"
    ''' <summary>
    ''' The initialize with everything
    ''' </summary>
    ''' <param name="IDSuplier"> Token of the Supplier, -1 - all</param>
    ''' <param name="IDLevel"> Token of the <see cref="NETCore.Produkty.Enums.UrovenSkladu">level</see>, -1 - all</param>
    ''' <param name="IDSkupinaProduktu"> Token of the product group, -1 - all</param>
    ''' <param name="IDArea" >Token of the active <see cref="NETCore.PriceAreas.Area">area</see></param>
    ''' <remarks></remarks>
    Public Sub New(IDSuplier As Integer _
                  , IDLevel As NETCore.Produkty.Enums.UrovenSkladu _
                  , IDSkupinaProduktu As Integer _
                  , IDArea As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' A failure while filling lists or resolving structure names goes to the error handler,
        ' and the form still opens with whatever was set up to that point.
        Try
            ' Add any initialization after the InitializeComponent() call.
            Me.iIDSupplier = IDSuplier
            Me.iIDLevel = IDLevel
            Me.iIDSkupinaProduktu = IDSkupinaProduktu

            ' Preselects IDArea and checks chkSelectedREgion, so by default a run targets only
            ' this area and the combo box stays enabled.
            NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)
            Me.chkSelectedREgion.Checked = True
            'podle úrovně naplníme Omezení
            Select Case IDLevel
                ' Builds the label from the group token, for example level Nazev shows "Název: "
                ' followed by the structure path that Struktura returns, joined with "\".
                Case NETCore.Produkty.Enums.UrovenSkladu.Nazev
                    Me.lblOmezeni.Text = "Název: " & Produkty.Nazev.Struktura(iIDSkupinaProduktu, "\")
                Case NETCore.Produkty.Enums.UrovenSkladu.Sortiment
                    Me.lblOmezeni.Text = "Sortiment: " & Produkty.Struktura.NazevSortimentu(iIDSkupinaProduktu)
                Case NETCore.Produkty.Enums.UrovenSkladu.Podskupina
                    Me.lblOmezeni.Text = "Podskupina: " & Produkty.Struktura.NazevPodskupiny(iIDSkupinaProduktu)
                Case NETCore.Produkty.Enums.UrovenSkladu.Skupina
                    Me.lblOmezeni.Text = "Skupina: " & Produkty.Struktura.NazevSkupiny(iIDSkupinaProduktu)
                ' Any other level, including -1, shows that no restriction applies.
                Case Else
                    Me.lblOmezeni.Text = "<bez omezení>"
            End Select
            ' DoWork reads the DataValue of the selected item here for every call, so a currency
            ' must be selected before a run starts.
            WorldRegions.UI.FillListOfCurrenciesPrice(cboMena, -1)

        Catch f As Exception
            NETCore.UI.ErrorHandler.HandleErr(f, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the level and group at -1 and shows no restriction; chkSelectedREgion is not set
    ''' here, so its state comes from the designer.
    ''' </summary>
    Public Sub New(IDSuplier As Integer _
                   , IDArea As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Try
            iIDSupplier = IDSuplier
            Me.lblOmezeni.Text = "<bez omezení>"
            Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)
            WorldRegions.UI.FillListOfCurrenciesPrice(cboMena, -1)
        Catch f As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(f, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub
#End Region

#Region "BackgroundWork"
    ''' <summary>
    ''' Async operation start (Disables iteraction)
    ''' </summary>
    Private Sub BGLoader_AsyncOperationBegin() Handles BGLoader.AsyncOperationBegin
        ' Disabling both buttons stops a second start and a close through Cancel during a run;
        ' FormClosing guards every other way of closing.
        Me.btnStart.Enabled = False
        Me.BtnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Async operation ended (Enables iteraction)
    ''' </summary>
    Private Sub BGLoader_AsyncOperationEnd() Handles BGLoader.AsyncOperationEnd
        Me.btnStart.Enabled = True
        Me.BtnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Main background thread, will do the work
    ''' </summary>
    Private Sub BGLoader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
        ' Progress 0 makes BGLoader_ReportProgress show the overlay on Panel1; the 100 sent in
        ' Finally hides it.
        BGLoader.DoWorkReportProgress(0)
        Try

            BGLoader.DoWorkReportProgress(10)
            ' Cancellation is checked only before work starts and, in the all-areas branch, before
            ' each area; a call already running is not interrupted.
            If BGLoader.CancelPending Then Exit Sub

            ' Checked means one call for the selected area; unchecked means one call per entry of
            ' GetAreaList, each under the same filters.
            If Me.chkSelectedREgion.Checked Then
                ' Passes the level and group filters, the area, the two checkbox states and the
                ' currency; the fourth and sixth arguments are fixed at -1 and False.
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultoveCenySkupin(Me.iIDLevel,
                                               Me.iIDSkupinaProduktu,
                                               Me.cboRegionalniCenik.SelectedItem.DataValue,
                                               -1,
                                               Me.chkPrepsatZamcene.Checked,
                                               False,
                                               chkJenBezCeny.Checked, cboMena.SelectedItem.DataValue
                                               )
            Else
                Dim oColl As Collection
                oColl = NETCore.PriceAreas.UI.GetAreaList
                Dim i As Integer
                ' Collection is indexed from 1, and Val turns each item into the numeric area
                ' token, so a non-numeric item becomes 0.
                For i = 1 To oColl.Count
                    If BGLoader.CancelPending Then Exit Sub
                    NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultoveCenySkupin(iIDLevel _
                                                   , iIDSkupinaProduktu _
                                                   , Val(oColl(i)) _
                                                   , -1 _
                                                   , chkPrepsatZamcene.Checked _
                                                   , False _
                                                   , chkJenBezCeny.Checked, cboMena.SelectedItem.DataValue)

                Next i
            End If


        Catch f As Exception
            ' Any failure ends the run with result "0" and marks it cancelled. The error is passed
            ' to the error handler.
            NETCore.UI.ErrorHandler.HandleErr(f, System.Reflection.MethodInfo.GetCurrentMethod())
            e.Result = "0"
            e.Cancel = True
        Finally
            ' Runs even after the Exit Sub taken on cancellation, so the overlay is always hidden.
            BGLoader.DoWorkReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Background work completed
    ''' </summary>
    Private Sub BGLoader_JustDoWorkCompleted(Result As Object, Canceled As Boolean) Handles BGLoader.JustDoWorkCompleted
        ' The message appears only after a run that was neither cancelled nor failed.
        If Canceled OrElse "0".Equals(Result) Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated("Výpočet je dokončen.", MsgBoxStyle.Information, Nothing, "")
    End Sub

    ''' <summary>
    ''' Progress changed
    ''' </summary>
    Private Sub BGLoader_ReportProgress(e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ReportProgress
        ' Only 0 and 100 change the UI, and the progress value 10 is ignored; IsDisposed guards
        ' against an event that arrives after the form is gone.
        If e.ProgressPercentage = 0 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressShow(Me.Panel1, Me.BGLoader, "Výpočet cen...")
        ElseIf e.ProgressPercentage = 100 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressHide(Me.Panel1)
        End If
    End Sub
#End Region

#Region "Handlers"
    ''' <summary>
    ''' Close goes through FormClosing, so it is refused while a run is working.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling the close keeps the form, and with it the running LocalProcess and its handlers,
    ''' alive until the run ends.
    ''' </summary>
    Private Sub FrmGeneratorCen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If Not Me.BGLoader Is Nothing Then
            If Me.BGLoader.IsWorking Then
                Ixleza.Controls.UI.MsgboxTranslated("Právě probíhá výpočet. Počkejte na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

    Private Sub chkSelectedREgion_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSelectedREgion.CheckedChanged
        ' The area combo box only matters in single-area mode, so it follows the checkbox.
        If Me.chkSelectedREgion.Checked = True Then
            Me.cboRegionalniCenik.Enabled = True
        Else
            Me.cboRegionalniCenik.Enabled = False
        End If
    End Sub

    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click

        Try
            ' A previous process is replaced only once it has stopped working; assigning a new
            ' instance to the WithEvents field moves the Handles bindings to it.
            If Not Me.BGLoader Is Nothing Then
                If Me.BGLoader.IsWorking Then
                    Ixleza.Controls.UI.MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
            End If
            ' The last argument matches the overlay caption shown in BGLoader_ReportProgress.
            Me.BGLoader = New LocalProcess("", 0, LocalProcess.ResultTypes.Collection, True, True, ThreadProcessing.Enums.ProcessExpensiveLevels.Normal, "Výpočet cen...")
            Me.BGLoader.Start()
        Catch f As Exception
            NETCore.UI.ErrorHandler.HandleErr(f, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub


End Class
