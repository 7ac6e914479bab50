Imports System.Data.SqlClient

Namespace NETCore.Accounting.VAT

    ''' <summary>Platné sazby DPH (GLOBAL_DPH_Sazby: Typ 1 základní, 2 snížená; platí řádek s nejpozdějším PlatnostOd do dneška).</summary>
    Public Class UI

        Public Shared ReadOnly Property DPHSazbaZakladni As Double
            Get
                Return Sazba(1)
            End Get
        End Property

        Public Shared ReadOnly Property DPHSazbaSnizena As Double
            Get
                Return Sazba(2)
            End Get
        End Property

        Private Shared Function Sazba(ByVal Typ As Integer) As Double
            Dim cmd As New SqlCommand("SELECT TOP 1 Sazba FROM GLOBAL_DPH_Sazby WHERE Typ=@Typ AND isnull(PlatnostOd, '19000101') <= getdate() ORDER BY PlatnostOd DESC", Core.NETCore.Database.Connection)
            Try
                cmd.Parameters.AddWithValue("@Typ", Typ)
                Return Val(cmd.ExecuteScalar & "")
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End Function

    End Class

End Namespace
