Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Export objednavky u dodavatele do souboru ve formatu dodavatele (TecCom, Integra, Motoprofil,
''' Gallenex, Hart, IxleZa). Tyto formaty neukazuje zadny soubor projektu, proto zadny export zde
''' neni k dispozici: kazdy to oznami.
''' </summary>
Public Class Exporter
    Public Shared Sub Export_Teccom_3(ByVal IDObjednavka As Integer)
        Nedostupny("TecCom")
    End Sub
    Public Shared Sub Export_Integra(ByVal IDObjednavka As Integer)
        Nedostupny("Integra")
    End Sub
    Public Shared Sub Export_Motoprofil(ByVal IDObjednavka As Integer)
        Nedostupny("Motoprofil")
    End Sub
    Public Shared Sub Export_GALLENEX(ByVal IDObjednavka As Integer)
        Nedostupny("Gallenex")
    End Sub
    Public Shared Sub Export_Hart(ByVal IDObjednavka As Integer)
        Nedostupny("Hart")
    End Sub
    Public Shared Sub Export_Ixleza(ByVal IDObjednavka As Integer)
        Nedostupny("IxleZa")
    End Sub

    Private Shared Sub Nedostupny(ByVal Format As String)
        Ixleza.Controls.UI.MsgboxTranslated("Export objednávky ve formátu " & Format & " není k dispozici.", MsgBoxStyle.Information, Nothing, "")
    End Sub
End Class
End Namespace
