''' <summary>
''' Form whose code only runs the designer-built control setup when constructed.
''' </summary>
Public Class FrmHlavniUcetniKniha

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
