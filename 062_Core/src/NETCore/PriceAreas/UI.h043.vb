Imports System.Data.SqlClient

Namespace NETCore.PriceAreas
Partial Public Class UI
    ''' <summary>Vsechny cenove ceniky: zakladni (-1) a ID kazde cenove oblasti (GLOBAL_PriceAreas), jako text.</summary>
    Public Shared Function GetAreaList() As Collection
        Dim l As New Collection
        l.Add("-1")
        Dim cm As New SqlCommand("SELECT ID FROM GLOBAL_PriceAreas ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                l.Add(CStr(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function
End Class
End Namespace
