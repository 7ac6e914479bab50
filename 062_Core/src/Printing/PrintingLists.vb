Imports System.Data.SqlClient
Namespace Printing
''' <summary>
''' Seznamy zaznamu k tisku (PRINT_Seznamy, PRINT_Seznamy_Polozky): sestava tiskne zaznamy seznamu,
''' jehoz ID dostane ve filtru.
''' </summary>
Public Class PrintingLists
    Public Enum ListType
        Obecny_seznam = 1
    End Enum

    ''' <summary>Ulozi seznam ID uzivatele prihlaseneho v programu; vraci ID seznamu (-1 pri chybe).</summary>
    Public Shared Function SaveList(ByVal Typ As ListType, ByVal IDs As List(Of Integer)) As Integer
        Dim cm As New SqlCommand("INSERT INTO PRINT_Seznamy (ID_Typ, ID_Uzivatel, Datum) VALUES (@Typ, @U, getdate()) SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            Dim ID As Integer = CInt(Val(cm.ExecuteScalar & ""))
            For Each i As Integer In IDs
                Dim cp As New SqlCommand("INSERT INTO PRINT_Seznamy_Polozky (ID_Seznam, ID_Zaznam) VALUES (@S, @Z)", NETCore.Database.Connection)
                cp.Parameters.AddWithValue("@S", ID)
                cp.Parameters.AddWithValue("@Z", i)
                cp.ExecuteNonQuery()
                NETCore.Database.Close(cp)
            Next
            Return If(ID > 0, ID, -1)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
