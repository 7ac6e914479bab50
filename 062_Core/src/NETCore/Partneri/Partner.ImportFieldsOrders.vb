' Saves and returns, per partner, the file column mapping used to import order items, kept as text
' in SYSTEM_Kontakty.ImportFields_Orders.
Imports System.Data.SqlClient
Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Ulozene prirazeni sloupcu souboru pro import polozek objednavky partnera (053 Import_Polozky; SYSTEM_Kontakty.ImportFields_Orders).</summary>
    Public Shared Property ImportFields_Orders(ByVal ID As Integer) As String
        Get
            ' The & "" turns a NULL value or a missing partner into an empty string.
            Return Database.Scalar("SELECT ImportFields_Orders FROM SYSTEM_Kontakty WHERE ID=@ID", "@ID", ID) & ""
        End Get
        Set(ByVal value As String)
            Database.Execute("UPDATE SYSTEM_Kontakty SET ImportFields_Orders=@H WHERE ID=@ID", "@H", value, "@ID", ID)
        End Set
    End Property
End Class
End Namespace
