' Tells whether a PROVOZOVNY_CIS_Strediska row is flagged as a separate company: ADR_JinaFirma
' must equal exactly 1. A missing row, NULL, any other value or a query error all give False.
Imports System.Data.SqlClient


Namespace Strediska
Public Class Stredisko
    Public Shared ReadOnly Property SamostatnaFirma(ByVal IDStredisko As Integer) As Boolean
        Get
            Dim cmd As New SqlCommand

            Try
                cmd.CommandText = "SELECT ADR_JinaFirma FROM PROVOZOVNY_CIS_Strediska with (nolock) where ID=" & IDStredisko
                cmd.Connection = Database.Connection
                Return IIf(Val(cmd.ExecuteScalar & "") = 1, True, False)
            Catch ex As Exception
                Return False
            Finally
                Database.Close(cmd)
            End Try
        End Get
    End Property
End Class
End Namespace
