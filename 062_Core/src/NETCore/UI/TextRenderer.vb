' Shared pass-throughs to the Windows Forms TextRenderer, which draws and measures text with GDI,
' plus the default control font. Each member forwards its arguments unchanged.
Namespace NETCore.UI
''' <summary>
''' Kresleni textu ovladacu IxleZa: vychozi pismo aplikace (DefaultFont) a kresleni/mereni textu
''' pres System.Windows.Forms.TextRenderer.
''' </summary>
Public NotInheritable Class TextRenderer
    ''' <summary>
    ''' Together with NotInheritable, this keeps the class shared-only: it cannot be created or
    ''' derived from.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>Vychozi pismo ovladacu.</summary>
    Public Shared ReadOnly Property DefaultFont As Font
        Get
            ' Follows the operating system's dialog font settings, not a font chosen by the
            ' application.
            Return Control.DefaultFont
        End Get
    End Property

    ''' <summary>
    ''' Measure with the MeasureText overload that takes the same flags, because padding and
    ''' wrapping flags change the GDI size.
    ''' </summary>
    Public Shared Sub DrawText(dc As IDeviceContext, text As String, font As Font, bounds As Rectangle, foreColor As Color, flags As TextFormatFlags)
        System.Windows.Forms.TextRenderer.DrawText(dc, text, font, bounds, foreColor, flags)
    End Sub
    Public Shared Sub DrawText(dc As IDeviceContext, text As String, font As Font, bounds As Rectangle, foreColor As Color)
        System.Windows.Forms.TextRenderer.DrawText(dc, text, font, bounds, foreColor)
    End Sub
    Public Shared Sub DrawText(dc As IDeviceContext, text As String, font As Font, pt As Point, foreColor As Color)
        System.Windows.Forms.TextRenderer.DrawText(dc, text, font, pt, foreColor)
    End Sub
    Public Shared Function MeasureText(text As String, font As Font) As Size
        Return System.Windows.Forms.TextRenderer.MeasureText(text, font)
    End Function
    Public Shared Function MeasureText(text As String, font As Font, proposedSize As Size) As Size
        Return System.Windows.Forms.TextRenderer.MeasureText(text, font, proposedSize)
    End Function
    Public Shared Function MeasureText(text As String, font As Font, proposedSize As Size, flags As TextFormatFlags) As Size
        Return System.Windows.Forms.TextRenderer.MeasureText(text, font, proposedSize, flags)
    End Function
End Class
End Namespace
