''' <summary>
''' Subscribes to Panel9's Paint event with a handler that draws nothing.
''' </summary>
Public Class ctlTecDoc


    Private Sub Panel9_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel9.Paint

    End Sub
End Class
