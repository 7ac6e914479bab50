Imports Ixleza.Partneri

Public Class frmPricesEP

    Public Sub New(ByVal IDGroup As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CtlPriceEPPreview1.InitControl(IDGroup)


    End Sub

    ''' <summary>
    ''' KeyPreview lets Escape reach the form even while the preview control has focus.
    ''' </summary>
    Private Sub frmPricesEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
