Imports System.Data.SqlClient

Namespace Uhrady

    ''' <summary>Úhrady dokladů (DOKLADY_Uhrady).</summary>
    Public Class Uhrada

        ''' <summary>
        ''' Zapíše úhradu načtenou importem. IsCizi: částka je v cizí měně dokladu. Reversed (obrácený import):
        ''' částka se bere v cizí měně vždy.
        ''' </summary>
        Public Shared Function CreateByImport(ByVal IDDoklad As Integer, ByVal Castka As Double, ByVal Datum As Date, ByVal IsCizi As Boolean, ByVal Reversed As Boolean) As Integer
            Dim Cizi As Boolean = IsCizi OrElse Reversed
            Dim cmd As New SqlCommand("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi, Castka_Uhrady) VALUES (@ID_Doklad, @Datum, @Castka, @Castka_Cizi, @Castka_Uhrady); SELECT SCOPE_IDENTITY()", Core.NETCore.Database.Connection)
            Try
                cmd.Parameters.AddWithValue("@ID_Doklad", IDDoklad)
                cmd.Parameters.AddWithValue("@Datum", Datum)
                cmd.Parameters.AddWithValue("@Castka", If(Cizi, 0, Castka))
                cmd.Parameters.AddWithValue("@Castka_Cizi", If(Cizi, Castka, 0))
                cmd.Parameters.AddWithValue("@Castka_Uhrady", Castka)
                Return CInt(cmd.ExecuteScalar)
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End Function

    End Class

End Namespace
