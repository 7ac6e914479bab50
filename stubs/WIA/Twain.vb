' Stand-in for Priore.Controls.Twain (a TWAIN scanner control): the same one scanner as the WIA
' stand-in; StartScan takes one page at 150 dpi into Image. Only the members that 058 calls.
Namespace Priore.Controls
    Public Class Twain
        Public Property ShowInterface As Boolean
        Public Property ShowProgress As Boolean
        Public ReadOnly Property Image As Image

        Public Sub SelectSource()
        End Sub

        Public Sub StartScan()
            Using ms As New IO.MemoryStream(New WIA.Item().Transfer(WIA.FormatID.wiaFormatBMP).FileData.BinaryData)
                _Image = New Bitmap(ms)
            End Using
        End Sub
    End Class
End Namespace
