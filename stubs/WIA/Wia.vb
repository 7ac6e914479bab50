' Stand-in for WIA (Windows Image Acquisition, the scanner device and its COM library): one scanner
' whose scan is the image file that the environment variable IXLEZA_SCAN_IMAGE names, or else a
' page drawn here (white, a frame and the date) at the requested resolution. Only the members that
' 058_IxleZaFileMgm calls.
Namespace WIA

    Public Enum WiaDeviceType
        UnspecifiedDeviceType = 0
        ScannerDeviceType = 1
        CameraDeviceType = 2
        VideoDeviceType = 3
    End Enum

    ''' <summary>Format names (GUID text) that Transfer accepts.</summary>
    Public Module FormatID
        Public Const wiaFormatBMP As String = "{B96B3CAB-0728-11D3-9D7B-0000F81EF32E}"
        Public Const wiaFormatJPEG As String = "{B96B3CAE-0728-11D3-9D7B-0000F81EF32E}"
    End Module

    ''' <summary>The devices attached: the one scanner.</summary>
    Public Class DeviceManager
        Public ReadOnly Property DeviceInfos As New List(Of DeviceInfo) From {New DeviceInfo}
    End Class

    Public Class DeviceInfo
        Public ReadOnly Property DeviceID As String = "IXLEZA_WIA_SCANNER"
        Public ReadOnly Property Name As String = "IxleZa skener"
        Public ReadOnly Property Type As WiaDeviceType = WiaDeviceType.ScannerDeviceType
        Public Function Connect() As Device
            Return New Device(DeviceID)
        End Function
    End Class

    Public Class Device
        Public ReadOnly Property DeviceID As String
        ''' <summary>The scanner's one item (the flatbed), 1-based as in WIA.</summary>
        Public ReadOnly Property Items As New Dictionary(Of Integer, Item) From {{1, New Item}}
        Public Sub New(ByVal ID As String)
            DeviceID = ID
        End Sub
    End Class

    ''' <summary>The flatbed: resolution (dots per inch) and colour mode, then one scan.</summary>
    Public Class Item
        Public Property Resolution As Integer = 150
        ''' <summary>1 colour, 2 grey, 4 black and white.</summary>
        Public Property ColorMode As Integer = 1

        Public Function Transfer(ByVal FormatID As String) As ImageFile
            Dim bm As Bitmap
            Dim Path As String = Environment.GetEnvironmentVariable("IXLEZA_SCAN_IMAGE")
            If Not String.IsNullOrEmpty(Path) Then
                bm = New Bitmap(Path)
            Else
                ' A4 is 8.27 x 11.69 inch.
                bm = New Bitmap(CInt(8.27 * Resolution), CInt(11.69 * Resolution))
                bm.SetResolution(Resolution, Resolution)
                Using g = Graphics.FromImage(bm)
                    g.Clear(Color.White)
                    g.DrawRectangle(If(ColorMode = 1, Pens.Blue, Pens.Black), Resolution \ 2, Resolution \ 2, bm.Width - Resolution, bm.Height - Resolution)
                    g.DrawString("IxleZa " & Now.ToString("dd.MM.yyyy HH:mm:ss"), New Font(FontFamily.GenericSansSerif, 12), Brushes.Black, Resolution, Resolution)
                End Using
            End If
            Using ms As New IO.MemoryStream
                bm.Save(ms, If(FormatID = WIA.FormatID.wiaFormatJPEG, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Bmp))
                bm.Dispose()
                Return New ImageFile(ms.ToArray())
            End Using
        End Function
    End Class

    Public Class ImageFile
        Public ReadOnly Property FileData As Vector
        Public Sub New(ByVal Data As Byte())
            FileData = New Vector(Data)
        End Sub
    End Class

    Public Class Vector
        Public ReadOnly Property BinaryData As Byte()
        Public Sub New(ByVal Data As Byte())
            BinaryData = Data
        End Sub
    End Class

    ''' <summary>The device selection dialog: no dialog, the one scanner is chosen.</summary>
    Public Class CommonDialog
        Public Function ShowSelectDevice(ByVal DeviceType As WiaDeviceType, ByVal AlwaysSelectDevice As Boolean, ByVal CancelError As Boolean) As Device
            Return New DeviceManager().DeviceInfos(0).Connect()
        End Function
    End Class
End Namespace
