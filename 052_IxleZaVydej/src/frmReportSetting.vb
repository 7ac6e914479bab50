' Report settings form whose constructor only builds its designer controls.
Partial Public Class frmReportSetting

    Public Sub New()
        InitializeComponent()


    End Sub

End Class
