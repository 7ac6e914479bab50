' Reads ID_Kontakt and ID_Smlouva for one DOKLADY row, then opens an AddSmlouvaPolozka form with
' them and returns the given ID.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface

Namespace Polozky
Public Class ContractItemQuery
    Public Shared Function Open(ID As Integer) As Integer
        ' Both stay -1 if no row matches, and the form still opens with those values.
        Dim ID_Kontakt As Integer = -1
        Dim ID_Smlouva As Integer = -1

        Dim _sqlCmd As New SqlCommand("SELECT ID_Kontakt, ID_Smlouva FROM DOKLADY WHERE ID=" & ID, Core.NETCore.Database.Connection)
        Dim _sqlRead As SqlDataReader = _sqlCmd.ExecuteReader

        If _sqlRead.Read Then
            ' Concatenating an empty string turns DBNull into text, so Val yields 0 rather than
            ' failing.
            ID_Smlouva = Val(_sqlRead("ID_Smlouva") & "")
            ID_Kontakt = Val(_sqlRead("ID_Kontakt") & "")
        End If

        Core.NETCore.Database.Close(_sqlRead, _sqlCmd)

        Dim frmLoadP As AddSmlouvaPolozka = New AddSmlouvaPolozka(ID, ID_Smlouva, ID_Kontakt, False)
        FormManager.Show(frmLoadP, Nothing)

        Return ID
    End Function

End Class
End Namespace
