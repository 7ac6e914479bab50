' Queries GLOBAL_Cenovehladiny on every read for the ID of the row flagged Referencni=1, returning
' -1 when no row is found and 0 when the query throws.
Imports System.Data.SqlClient
Imports Core.Shared.NETCore.Common
Imports Core.Shared.NETCore.Advokat.ObjednavkaModel
Imports Core.Shared.NETCore.Advokat.Constants
Imports Core.Shared.NETCore
Imports Core.Shared.NETCore.Enums
Imports InterfaceDefinition
Imports Core.Shared.NETCore.Advokat

Namespace NETCore.CenoveHladiny
    Public Class Hladina


        Public Shared ReadOnly Property IDHladinaReferencni() As Double
            Get
                Dim command As SqlCommand = New SqlCommand("SELECT ID from GLOBAL_Cenovehladiny with (nolock) where Referencni=1 ", Database.Connection)
                Try
                    ' Appending "" turns a Nothing or DBNull scalar into an empty string, which
                    ' Val reads as 0.
                    Dim result As Double = Val(command.ExecuteScalar() & "")
                    ' A missing row and a stored ID of 0 both end up as -1 here.
                    If result = 0 Then
                        Return -1
                    End If
                    Return result
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Return 0
                Finally
                    ' Runs after both the returns and the handled error.
                    Database.Close(command)
                End Try
            End Get
        End Property
    End Class
End Namespace
