Imports System.Data.SqlClient
Imports Core.NETCore
''' <summary>
''' Vazebni tabulka tisku (PRINT_vazebni_tabulka): pod jednim cislem tisku (ID_Tisk) drzi ID vybranych
''' dokladu, aby je sestava mohla vybrat; Uklid je po tisku smaze.
''' </summary>
Public Class PRINT_vazebni_tabulka
    Private ReadOnly iListID As List(Of Integer)
    Private iIDTisk As Integer = -1

    Public Sub New(ByVal ListID As List(Of Integer))
        iListID = ListID
    End Sub

    ''' <summary>Zapise ID dokladu pod nove cislo tisku (jen poprve) a vrati je.</summary>
    Public Function DejIdTisk() As Integer
        If iIDTisk > 0 Then Return iIDTisk
        Dim cm As New SqlCommand("SELECT isnull(max(ID_Tisk),0)+1 FROM PRINT_vazebni_tabulka", Database.Connection)
        Try
            iIDTisk = CInt(cm.ExecuteScalar)
            cm.CommandText = "INSERT INTO PRINT_vazebni_tabulka (ID_Tisk, ID_Doklad) VALUES (@ID_Tisk, @ID_Doklad)"
            cm.Parameters.AddWithValue("@ID_Tisk", iIDTisk)
            cm.Parameters.Add("@ID_Doklad", SqlDbType.Int)
            For Each ID As Integer In iListID
                cm.Parameters("@ID_Doklad").Value = ID
                cm.ExecuteNonQuery()
            Next
        Finally
            Database.Close(cm)
        End Try
        Return iIDTisk
    End Function

    ''' <summary>Smaze radky tohoto tisku.</summary>
    Public Sub Uklid()
        If iIDTisk <= 0 Then Exit Sub
        Dim cm As New SqlCommand("DELETE FROM PRINT_vazebni_tabulka WHERE ID_Tisk=@ID_Tisk", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID_Tisk", iIDTisk)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        iIDTisk = -1
    End Sub
End Class
