Namespace NETCore.Accounting
''' <summary>
''' Nastaveni uctu z uctove osnovy: typ, zda je opravkovy, a radek rozvahy, do ktereho se jeho
''' zustatek pise (Account.Configuration).
''' </summary>
Public Class AccountConfiguration
    Public Property Ucet As String = ""
    Public Property Typ As TypUctu = TypUctu.Nezadano
    Public Property JeOpravkovy As Boolean
    Public Property IDRadek_Rozvaha As Integer = -1
End Class
End Namespace
