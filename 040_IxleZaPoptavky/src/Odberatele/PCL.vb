Imports System.Data.SqlClient

Namespace Odberatele
''' <summary>
''' Založení, otevření a odstranění poptávek od zákazníků (POPTAVKY.ID_Typ 2), jak je volá seznam Poptavky a karta
''' Poptavka.
''' </summary>
Public Class PCL

    ''' <summary>
    ''' Založí řádek nové poptávky a otevře ji; karta zahozený řádek sama odstraní.
    ''' </summary>
    ''' <returns>ID uložené poptávky, jinak -1.</returns>
    Public Shared Function Add() As Integer
        Dim ID As Integer = Core.NETCore.Database.NewID("POPTAVKY")
        If ID < 1 Then Return -1
        Using frm As New Poptavka(ID, True)
            If frm.ShowDialog() = DialogResult.OK Then Return ID
        End Using
        Return -1
    End Function

    ''' <summary>Otevře poptávku ID; True, když ji uživatel potvrdil.</summary>
    Public Shared Function Edit(ByVal ID As Integer) As Boolean
        Using frm As New Poptavka(ID, False)
            Return frm.ShowDialog() = DialogResult.OK
        End Using
    End Function

    ''' <summary>Odstraní poptávku ID s jejími položkami; False při chybě.</summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("DELETE FROM POPTAVKY_Polozky WHERE ID_Poptavka=@ID; DELETE FROM POPTAVKY WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
