Imports System.Data.SqlClient

Namespace NETCore.Documents
''' <summary>Nastaveni dokladu: vychozi (zakladni) tiskopisy.</summary>
Public Class Settings
    Public Class Printing
        ''' <summary>
        ''' Zakladni tiskopis (PRINT_Report.ID) pro vychozi tiskopis Tiskopis (Z_SYSTEM_GLOBAL_SETTING
        ''' SET_ID 100019000 + tiskopis); -1, kdyz neni nastaven.
        ''' </summary>
        Public Shared Function IDBaseReport(ByVal Tiskopis As Doklady.Vydane.Enums.VychoziTiskopisy) As Integer
            Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", Database.Connection)
            Try
                Cmd.Parameters.AddWithValue("@ID", 100019000 + CInt(Tiskopis))
                Dim v As String = Cmd.ExecuteScalar & ""
                If v = "" Then Return -1
                Return CInt(Val(v))
            Finally
                Database.Close(Cmd)
            End Try
        End Function
    End Class
End Class
End Namespace
