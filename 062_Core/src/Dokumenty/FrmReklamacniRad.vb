''' <summary>Reklamační řád firmy v HTML (nastavení Eshop_ReklamacniRad).</summary>
Public Class FrmReklamacniRad
    Inherits DokumentNastaveni

    Public Sub New()
        MyBase.New("Reklamační řád", InterfaceDefinition.SettingsCodes.Eshop_ReklamacniRad)
    End Sub

End Class
