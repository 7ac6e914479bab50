Public Class frmVysledovkaDefinice

    ''' <summary>
    ''' Nacist must follow InitializeComponent, which creates the editor control.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CtlDefiniceVysledovka1.Nacist()

    End Sub

End Class
