Namespace NETCore.Doklady.Prijate
''' <summary>Mazani prijatych dokladu, jak je vola seznam prijatych dokladu (009 Seznam_Doklady).</summary>
Partial Public Class Doklad

    ''' <summary>
    ''' Smaze prijaty doklad ID s polozkami (s Ask po potvrzeni). Doklad s uhradami nebo s polozkami
    ''' prijatymi na prijemku se nemaze (zprava); vraci True, byl-li doklad smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Ask As Boolean) As Boolean
        If UniversalController.Castka(ID).Castka_Uhrazeno <> 0 Then
            MsgBox("Doklad " & CisloDokladu(ID) & " má úhrady, nelze jej smazat.", MsgBoxStyle.Information)
            Return False
        End If
        If GetListPrijemky(ID).Count > 0 Then
            MsgBox("Položky dokladu " & CisloDokladu(ID) & " jsou přijaty na příjemku, doklad nelze smazat.", MsgBoxStyle.Information)
            Return False
        End If
        If Ask AndAlso MsgBox("Smazat doklad " & CisloDokladu(ID) & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return False
        Vydane.Doklad.DeleteConcept(ID)
        Return True
    End Function

End Class
End Namespace
