' Splash form showing startup progress, status text and application version, pumping messages so
' it repaints while startup work blocks the thread.
Imports Ixleza.Controls
Public Class frmSplash

    Public Sub SetProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String)
        LblProgress.Text = Text
        ProgressBar1.Maximum = Max
        ProgressBar1.Value = Val
        Refresh()
        Me.lblVerze.Text = TSaver.TranslateObject(Me.Name.ToString, "Version", "Verze ") & My.Application.Info.Version.ToString
        System.Windows.Forms.Application.DoEvents()
    End Sub

End Class
