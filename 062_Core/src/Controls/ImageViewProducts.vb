''' <summary>
''' Obrazky karty produktu nebo skupiny (SKLAD_Produkty): ImageView nad prilohami druhu Produkt.
''' </summary>
Public Class ImageViewProducts
    Inherits ImageView

    Public Overloads Sub Nacist(ByVal IDProdukt As Integer)
        Nacist(IDProdukt, IO.Files.Enums.AttachDocType.Produkt)
    End Sub

End Class
