''' <summary>Obchodní podmínky firmy v HTML (nastavení Eshop_ObchodniPodminky).</summary>
Public Class FrmObchodniPodminkyHtml
    Inherits DokumentNastaveni

    Public Sub New()
        MyBase.New("Obchodní podmínky", InterfaceDefinition.SettingsCodes.Eshop_ObchodniPodminky)
    End Sub

End Class
