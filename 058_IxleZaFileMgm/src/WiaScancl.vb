' Acquires scanned pages and turns them into JPEG images or PDF pages. A scanner is picked in the
' WIA device dialog, and its ID string is then passed to the WIA scan, which connects to the
' matching device and transfers one BMP page. The TWAIN path instead lets its control pick the
' source and run the scan. Scanned images can be re-encoded as JPEG at a chosen quality, and each
' image can be appended to an already opened iTextSharp document. All methods are shared and keep
' no state between calls, and most turn failures into Nothing, a flag or a fixed error text.
Imports System.Drawing.Imaging
Imports System.IO
Imports Ixleza.Controls

Module WiaScan
    Public Class WiaScancl

        'Structure pro vraceni prevzorkovaneho bitmapu
        'Pokud by nebyl treba vraceci pouzit
        Public Structure ScanImageRT

            Public img As System.Drawing.Bitmap
            ''' <summary>
            ''' A Boolean success flag despite its name; left at its default False when the scan
            ''' throws or no device ID matches.
            ''' </summary>
            Public errstring As Boolean

        End Structure


        Public Shared Function GetWIA_ID() As String

            Try


                Dim device2 As WIA.Device = Nothing

                Dim clsid As New Guid("850D1D11-70F3-4BE5-9A11-77AA6B2BB201")

                ' The COM class is created from its CLSID and used as the WIA common dialog.
                Dim factory As WIA.CommonDialog = Activator.CreateInstance(Type.GetTypeFromCLSID(clsid))

                If device2 Is Nothing Then
                    ' With AlwaysSelectDevice False, WIA may skip the dialog and return the only
                    ' scanner present; with CancelError False, a cancelled dialog yields Nothing.
                    device2 = factory.ShowSelectDevice(WIA.WiaDeviceType.ScannerDeviceType, False, False)
                End If


                ' A Nothing device makes this line throw, so a cancelled dialog also ends in the
                ' catch below.
                Return device2.DeviceID.ToString

            Catch ex As Exception
                ' Callers must compare the result against this fixed text to tell a failure from a
                ' real device ID.
                Return "Chyba !!!"
            End Try

        End Function


        ''' <summary>
        ''' Naskenuje jednu stranku skenerem DeviceID (WIA) v rozliseni DPI a barevnem rezimu Barvy
        ''' (colormode); errstring je True, kdyz se sken povedl.
        ''' </summary>
        Public Shared Function ScanImageviaWIA(ByVal DeviceID As String, ByVal DPI As Integer, ByVal Barvy As colormode) As ScanImageRT
            ' Starts as the structure's default, so when no DeviceInfo matches the result is img
            ' Nothing with errstring False.
            Dim ret As ScanImageRT
            Try
                For Each di As WIA.DeviceInfo In New WIA.DeviceManager().DeviceInfos
                    If di.DeviceID = DeviceID Then
                        ' WIA collections are 1-based, so this takes the device's first item.
                        Dim it As WIA.Item = di.Connect().Items(1)
                        it.Resolution = DPI
                        ' The colormode value (1, 2 or 4) is passed unchanged as a number.
                        it.ColorMode = Barvy
                        ' The BMP bytes are wrapped in a MemoryStream that is left open, as GDI+
                        ' needs the stream for the Bitmap's whole lifetime.
                        ret.img = New Bitmap(New MemoryStream(CType(it.Transfer(WIA.FormatID.wiaFormatBMP).FileData.BinaryData, Byte())))
                        ret.errstring = True
                    End If
                Next
            Catch ex As Exception
                ret.errstring = False
            End Try
            Return ret
        End Function

        Public Shared Function ScanImageviaTWAIN(ByVal tw As Priore.Controls.Twain) As System.Drawing.Image
            Try


                UI.MsgboxTranslated("Twain 2")
                tw.SelectSource()
                tw.ShowInterface = False
                tw.ShowProgress = True
                tw.StartScan()


                ' Returns whatever tw.Image holds once StartScan returns; any exception gives
                ' Nothing instead.
                Return tw.Image

            Catch ex As Exception
                Return Nothing

            End Try
        End Function


        Public Shared Function ConvertAndCompressBitmap(ByVal obrazforconvert As Bitmap, ByVal kvalitakomprese As Int32) As System.Drawing.Image
            Try


                Dim encoders As ImageCodecInfo() = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
                Dim jpgEncoder As ImageCodecInfo = Nothing

                ' The loop does not stop at a match, so the last encoder with the JPEG MIME type
                ' wins.
                For Each codec As ImageCodecInfo In encoders
                    If codec.MimeType = "image/jpeg" Then
                        jpgEncoder = codec
                    End If

                Next

                Dim vstpimg As Bitmap = obrazforconvert
                Dim img As Image = Nothing


                Dim encoderParameters As New EncoderParameters()
                ' JPEG quality runs from 0 to 100; for example, 30 gives a much smaller, more
                ' blocky image than 90.
                encoderParameters.Param(0) = New EncoderParameter(Encoder.Quality, kvalitakomprese)

                Dim memstrem As New MemoryStream()
                vstpimg.Save(memstrem, jpgEncoder, encoderParameters)
                ' The JPEG is decoded again, so the returned image carries the compression loss.
                ' The stream is left open because Image.FromStream needs it.
                img = Image.FromStream(memstrem)

                Return img

            Catch ex As Exception
                Return Nothing

            End Try
        End Function


        ''' <summary>
        ''' Same JPEG round trip as ConvertAndCompressBitmap, but it accepts any Image and shows the
        ''' error text before returning Nothing.
        ''' </summary>
        Public Shared Function CompressImage(ByVal obrazforconvert As Image, ByVal kvalitakomprese As Int32) As System.Drawing.Image
            Try


                Dim encoders As ImageCodecInfo() = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
                Dim jpgEncoder As ImageCodecInfo = Nothing

                For Each codec As ImageCodecInfo In encoders
                    If codec.MimeType = "image/jpeg" Then
                        jpgEncoder = codec
                    End If

                Next

                Dim vstpimg As Image = obrazforconvert
                Dim img As Image = Nothing


                Dim encoderParameters As New EncoderParameters()
                encoderParameters.Param(0) = New EncoderParameter(Encoder.Quality, kvalitakomprese)

                Dim memstrem As New MemoryStream()
                vstpimg.Save(memstrem, jpgEncoder, encoderParameters)
                img = Image.FromStream(memstrem)

                Return img

            Catch ex As Exception
                UI.MsgboxTranslated(Err.Description.ToString)
                Return Nothing

            End Try
        End Function


        ''' <summary>
        ''' Ulozi image do PDF souboru
        ''' </summary>
        ''' <param name="obrazforsave">Sken image</param>
        ''' <param name="doc">Objekt documentu PDF</param>
        ''' <remarks>
        ''' Objekt Document musi byt OPEN
        ''' Create doc
        ''' Open doc
        ''' itmg.SaveToPDf(xxx,doc)
        ''' close doc
        ''' </remarks>
        Public Shared Sub SaveToPDF(ByVal obrazforsave As Image, ByVal doc As iTextSharp.text.Document)
            Dim ms As New MemoryStream
            ' Encoded with the default JPEG settings, not the chosen compression quality.
            obrazforsave.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim jpg = iTextSharp.text.Image.GetInstance(ms.ToArray())
            ' In iTextSharp, 1 means centred alignment.
            jpg.Alignment = 1

            ' Keeps the aspect ratio within the page less 10 points per dimension, e.g. an A4 page
            ' of 595 by 842 allows at most 585 by 832.
            jpg.ScaleToFit(doc.PageSize.Width - 10, doc.PageSize.Height - 10)
            ' Exceptions are passed on to the caller, so a failed image is not silently left out
            ' of the document.
            doc.Add(jpg)
        End Sub
        Private Shared Function Twain32_Acquire() As System.Drawing.Image

        End Function
    End Class


    ''' <summary>
    ''' Passed straight into the WIA item's ColorMode by ScanImageviaWIA.
    ''' </summary>
    Enum colormode As Int32
        ScanRGB = 1
        ScanGray = 2
        ScanBW = 4

    End Enum

End Module
