' Two small holders: ImgResolution stores horizontal and vertical DPI given to its constructor,
' and Advert pairs an ID with HtmlContent.
Namespace RALMETEC
Public Class ImgResolution
  Public Property xDPI As Integer
  Public Property yDPI As Integer

  Public Sub New(xDPI As Integer, yDPI As Integer)
    Me.xDPI = xDPI
    Me.yDPI = yDPI
  End Sub
End Class

Public Class Advert
  Public Property ID As Integer
  Public Property HtmlContent As String
End Class
End Namespace
