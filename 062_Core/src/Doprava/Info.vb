Namespace Doprava
''' <summary>
''' Udaje zasilek nakladovych listu (DOPRAVA_NakladoveListy), ktere se doplnuji pri odeslani.
''' </summary>
Public Class Info

    ''' <summary>Ulozi hmotnost zasilky listu IDNakList (Hmotnost_Zasilky).</summary>
    Public Shared Sub PridatVahukNakladovemuListu(ByVal IDNakList As Integer, ByVal Vaha As String)
        NETCore.Database.Execute("UPDATE DOPRAVA_NakladoveListy SET Hmotnost_Zasilky=@Vaha WHERE ID=@ID", "@Vaha", Vaha & "", "@ID", IDNakList)
    End Sub

    ''' <summary>Nastavi, zda se zasilka listu IDNakList doruci v sobotu (Dorucit_Sobota 1/0).</summary>
    Public Shared Sub ZasilkaDorucitVSobotu(ByVal IDNakList As Integer, ByVal Sobota As Boolean)
        NETCore.Database.Execute("UPDATE DOPRAVA_NakladoveListy SET Dorucit_Sobota=@Sobota WHERE ID=@ID", "@Sobota", If(Sobota, 1, 0), "@ID", IDNakList)
    End Sub
End Class
End Namespace
