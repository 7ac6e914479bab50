''' <summary>
''' Form that creates its designer controls, then calls Nacist on CtlDefiniceRozvaha1, which exists
''' only after InitializeComponent.
''' </summary>
Public Class frmRozvahaDefinice
    Public Sub New()
        InitializeComponent()
        Me.CtlDefiniceRozvaha1.Nacist()
    End Sub
End Class
