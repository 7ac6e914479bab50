Namespace NETCore.EDI
''' <summary>Produkt (skupina) a mnozstvi pro prenos z distribucniho skladu dodavatele (IEDI.FullEDITransport).</summary>
Public Class FullEDIProduct
    Public Property IDSkupina As Integer
    Public Property Qty As Double
End Class
End Namespace
