' Runs the SQL built by Locations.Location.DynamicPositionsWithPatternInOneLine as one scalar
' query for a group and warehouse and returns its trimmed text.
Imports System.Data.SqlClient

Namespace NETCore.Warehouse.SkladoveKarty
Partial Public Class Skupina
    ''' <summary>Nazvy dynamickych pozic skupiny IDSkupina se zbozim ve skladu IDSklad, oddelene carkou (016 ctlPosition).</summary>
    Public Shared Function DynamickaPoziceDoZjednodusenePozice(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As String
        Using cn As SqlConnection = Database.Connection
            ' The fragment receives the parameter name "@Skupina", added next, and the warehouse
            ' ID as a value.
            Dim cm As New SqlCommand("SELECT " & Locations.Location.DynamicPositionsWithPatternInOneLine(Locations.Location.OnStockTypes.WithStock, "@Skupina", IDSklad), cn)
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            ' NULL or no row gives an empty string.
            Return Trim(cm.ExecuteScalar & "")
        End Using
    End Function
End Class
End Namespace
