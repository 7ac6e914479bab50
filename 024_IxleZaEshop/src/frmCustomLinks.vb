''' <summary>
''' Form that calls Nacist on its CtlCustomLinks1 control when the form loads.
''' </summary>
Public Class frmCustomLinks

    Private Sub frmCustomLinks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CtlCustomLinks1.Nacist()
    End Sub
End Class
