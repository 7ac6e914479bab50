''' <summary>
''' Form whose Load handler calls Nacist on its CtlPageEditor1 control.
''' </summary>
Public Class frmPages
    Private Sub frmPages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CtlPageEditor1.Nacist()
    End Sub
End Class
