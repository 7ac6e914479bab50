''' <summary>
''' Obrazek kategorie e-shopove struktury: ImageView nad prilohami druhu EshopKategorie.
''' </summary>
Public Class ImageViewEshopCategory
    Inherits ImageView

    Public Overloads Sub Nacist(ByVal IDKategorie As Integer)
        Nacist(IDKategorie, IO.Files.Enums.AttachDocType.EshopKategorie)
    End Sub

End Class
