' Sets up its components when constructed and receives tool clicks from its Infragistics toolbar
' manager.
Partial Public Class AXCiselnik

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

    End Sub

End Class
