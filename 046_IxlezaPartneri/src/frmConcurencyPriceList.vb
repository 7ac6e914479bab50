Public Class frmConcurencyPriceList

    ''' <summary>
    ''' Partner data loads during construction.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.CtlConcurencyPriceList1.Nacist(IDPartner)
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Button DialogResult closes only modal dialogs; this also closes modeless use.
        Me.Close()
    End Sub
End Class
