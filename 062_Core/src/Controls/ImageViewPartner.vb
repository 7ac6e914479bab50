''' <summary>
''' Obrazky (prilohy) karty partnera: ImageView nad prilohami druhu Partner.
''' </summary>
Public Class ImageViewPartner
    Inherits ImageView

    Public Overloads Sub Nacist(ByVal IDPartner As Integer)
        Nacist(IDPartner, IO.Files.Enums.AttachDocType.Partner)
    End Sub

End Class
