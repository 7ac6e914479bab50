' Lets the user pick a start and end year and runs a UserCashInitialStateTransfer between them in
' the background. Start creates the transfer, and its OnStart, OnProgress and OnEnd events drive
' the buttons, the progress bar and the status label. Closing the form is refused while the
' transfer is running, and the two year fields are kept so that the start year stays below the end
' year.
Imports Core.NET
Imports Ixleza.Controls
Imports Core.NETCore.ServiceTools
Imports Core.NETCore.SystemTransaction

Public Class frmPrevodPS

    ''' <summary>
    ''' Declared WithEvents so the handlers below follow whichever instance is assigned here. It
    ''' stays Nothing until Start is first clicked.
    ''' </summary>
    Private WithEvents CASHTransfer As UserCashInitialStateTransfer

    Public Sub New(FromYear As Integer, ToYear As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        nmRok.Value = FromYear
        nmRokDo.Value = ToYear
        lblImportInfo.Text = ""
        PGMain.Value = 0
        btnStop.Enabled = False
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        nmRok.Value = Now.Year - 1
        nmRokDo.Value = Now.Year
        lblImportInfo.Text = ""
        PGMain.Value = 0
        btnStop.Enabled = False
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub CASHTransfer_OnEnd() Handles CASHTransfer.OnEnd
        btnStart.Enabled = True
        btnStop.Enabled = False
        lblImportInfo.Text = "Finished with result: " + CASHTransfer.Result.ToString()
        PGMain.Value = PGMain.Maximum
    End Sub

    Private Sub CASHTransfer_OnProgress(Total As Integer, Current As Integer, Text As String) Handles CASHTransfer.OnProgress
        lblImportInfo.Text = Text
        ' Maximum is set before Value, so a Current value above the previous Maximum is still
        ' accepted.
        PGMain.Maximum = Total
        PGMain.Value = Current
    End Sub

    Private Sub CASHTransfer_OnStart() Handles CASHTransfer.OnStart
        btnStart.Enabled = False
        btnStop.Enabled = True
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        lblImportInfo.Text = ""
        PGMain.Value = 0
        btnStop.Enabled = False
        ' A new transfer is built on each start. Stop stays disabled until OnStart enables it.
        CASHTransfer = New UserCashInitialStateTransfer(CInt(nmRok.Value), CInt(nmRokDo.Value))
        CASHTransfer.StartAsync()
    End Sub

    Private Sub FDServiceFIFOConsistency_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The Nothing check covers closing the form before Start was ever clicked.
        If CASHTransfer IsNot Nothing AndAlso CASHTransfer.IsRunning Then
            UI.MsgboxTranslated("Proces opravy není dokončen. Dialog nelze zavřít.", MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        End If
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        CASHTransfer.StopAsync()
        btnStop.Enabled = False
    End Sub

    Private Sub nmRok_ValueChanged(sender As Object, e As EventArgs) Handles nmRok.ValueChanged
        ' For example, from 2023 with to 2023 moves to 2024. The resulting nmRokDo change then
        ' finds 2023 < 2024 and stops there.
        If nmRokDo.Value <= nmRok.Value Then
            nmRokDo.Value = nmRok.Value + 1
        End If
    End Sub

    Private Sub nmRokDo_ValueChanged(sender As Object, e As EventArgs) Handles nmRokDo.ValueChanged
        If nmRok.Value >= nmRokDo.Value Then
            nmRok.Value = nmRokDo.Value - 1
        End If
    End Sub
End Class
