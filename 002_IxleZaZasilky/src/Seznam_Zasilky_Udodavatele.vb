''' <summary>
''' Form that builds its controls, then immediately calls Nacist on Zasilky_Dodavatel1.
''' </summary>
Public Class Seznam_Zasilky_Udodavatele
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates Zasilky_Dodavatel1.
        Zasilky_Dodavatel1.Nacist()
    End Sub
End Class
