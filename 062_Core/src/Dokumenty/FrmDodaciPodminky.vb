''' <summary>Dodací podmínky firmy v HTML (nastavení Eshop_DodaciPodminky).</summary>
Public Class FrmDodaciPodminky
    Inherits DokumentNastaveni

    Public Sub New()
        MyBase.New("Dodací podmínky", InterfaceDefinition.SettingsCodes.Eshop_DodaciPodminky)
    End Sub

End Class
