' Stand-in for the Infragistics text editor's back colour (Infragistics.Win.UltraWinEditors).
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinEditors
    Partial Public Class UltraTextEditor
        ''' <summary>A transparent colour, which the text box cannot show, leaves the control's own.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A < 255 Then Return
                MyBase.BackColor = value
            End Set
        End Property
    End Class
End Namespace
