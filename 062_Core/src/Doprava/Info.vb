Namespace Doprava
''' <summary>
''' Udaje zasilek nakladovych listu (DOPRAVA_NakladoveListy), ktere se doplnuji pri odeslani.
''' </summary>
Public Class Info

    ''' <summary>Ulozi hmotnost zasilky listu IDNakList (Hmotnost_Zasilky).</summary>
    Public Shared Sub PridatVahukNakladovemuListu(ByVal IDNakList As Integer, ByVal Vaha As String)
        Dim cm As New SqlCommand("UPDATE DOPRAVA_NakladoveListy SET Hmotnost_Zasilky=@Vaha WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Vaha", Vaha & "")
            cm.Parameters.AddWithValue("@ID", IDNakList)
            cm.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Nastavi, zda se zasilka listu IDNakList doruci v sobotu (Dorucit_Sobota 1/0).</summary>
    Public Shared Sub ZasilkaDorucitVSobotu(ByVal IDNakList As Integer, ByVal Sobota As Boolean)
        Dim cm As New SqlCommand("UPDATE DOPRAVA_NakladoveListy SET Dorucit_Sobota=@Sobota WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Sobota", If(Sobota, 1, 0))
            cm.Parameters.AddWithValue("@ID", IDNakList)
            cm.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
