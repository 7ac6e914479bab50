Namespace Doprava
''' <summary>
''' Export zasilek nakladovych listu (radky mrizky) do souboru ve formatu dopravce (DPD, PPL, TNT,
''' Ceska posta, GLS, GEIS). Tyto formaty neukazuje zadny soubor projektu, proto zadny export zde
''' neni k dispozici: kazdy to oznami a soubor nevznikne.
''' </summary>
Public Class Exporter
    Public Sub New(ByVal Dopravce As Enums.Dopravci, ByVal Soubor As String, ByVal Grd As Infragistics.Win.UltraWinGrid.UltraGrid)
        Ixleza.Controls.UI.MsgboxTranslated("Export zásilek ve formátu dopravce " & Dopravce.ToString & " není k dispozici.", MsgBoxStyle.Information, Nothing, "")
    End Sub
End Class
End Namespace
