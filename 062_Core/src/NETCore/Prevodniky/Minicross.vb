Imports System.Data.SqlClient

Namespace NETCore.Prevodniky

    ''' <summary>Minicross: čísla, pod nimiž naše karty vede dodavatel (SYSTEM_Kontakty_Cross).</summary>
    Public Class Minicross

        Public Class MinicrossItem
            Public Prefix As String = ""
            Public CisloDodavatele As String = ""
        End Class

        ''' <summary>
        ''' Číslo dodavatele pro skupinu (kartu) GroupID. Exact: jen platné záznamy (Is_True = 1). Bez záznamu vrátí
        ''' prázdnou položku.
        ''' </summary>
        Public Shared Function FindItemWithExactionByGroupID(ByVal GroupID As Integer, ByVal IDDodavatel As Integer, ByVal Exact As Boolean) As MinicrossItem
            Dim r As New MinicrossItem
            Dim cmd As New SqlCommand("SELECT TOP 1 isnull(Prefix,'') AS Prefix, isnull(Cizi_Kod,'') AS Cizi_Kod FROM SYSTEM_Kontakty_Cross " &
                                      "WHERE ID_Produkt=@Skupina AND ID_Kontakt=@Dodavatel AND (@Exact = 0 OR isnull(Is_True,0) = 1) ORDER BY isnull(Is_True,0) DESC, ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@Skupina", GroupID)
            cmd.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
            cmd.Parameters.AddWithValue("@Exact", If(Exact, 1, 0))
            Dim rd As SqlDataReader = cmd.ExecuteReader
            Try
                If rd.Read Then
                    r.Prefix = Trim(rd("Prefix") & "")
                    r.CisloDodavatele = Trim(rd("Cizi_Kod") & "")
                End If
            Finally
                Core.NETCore.Database.Close(rd, cmd)
            End Try
            Return r
        End Function

    End Class

End Namespace
