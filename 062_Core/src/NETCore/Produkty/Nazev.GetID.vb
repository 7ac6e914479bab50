Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Nazev
    ''' <summary>
    ''' ID nazvu zbozi (SKLAD_CIS_Nazvy) v sortimentu IDSortiment; s Vytvorit se chybejici nazev zalozi,
    ''' jinak -1. Typ je druh nazvu, ktery import nazvu 022 udava (1); tabulka nazvu druhy nerozlisuje.
    ''' </summary>
    Public Shared Function GetID(ByVal Nazev As String, ByVal Vytvorit As Boolean, ByVal IDSortiment As Integer, ByVal Typ As Integer) As Integer
        Dim cm As New SqlCommand("SELECT MIN(ID) FROM SKLAD_CIS_Nazvy WHERE Nazev=@Nazev AND isnull(ID_Sortiment,0)=@IDSortiment", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", Nazev & "")
            cm.Parameters.AddWithValue("@IDSortiment", IDSortiment)
            Dim ID As Integer = Val(cm.ExecuteScalar & "")
            If ID > 0 Then Return ID
            If Not Vytvorit Then Return -1
            cm.CommandText = "INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (@Nazev, @IDSortiment); SELECT SCOPE_IDENTITY()"
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
