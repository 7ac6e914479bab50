Namespace NETCore.Partneri
''' <summary>
''' Kontakt partnera (napr. emailova adresa): obsah kontaktu, partner, GUID kontaktu a jeho role
''' (administrativni, technicky, obchodni).
''' </summary>
Public Class PartnerContactInfo
    Public Property GUID As String = ""
    Public Property IDPartner As Integer
    Public Property Content As String = ""
    Public Property IsAdministrative As Boolean
    Public Property IsTechnical As Boolean
    Public Property IsBussiness As Boolean
End Class
End Namespace
