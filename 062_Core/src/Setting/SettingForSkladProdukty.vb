Namespace Setting
''' <summary>
''' Nastaveni skladu a produktu. Vlastnosti drzi Core.Shared.Setting.SettingForSkladProdukty (038);
''' tato trida je dedi.
''' </summary>
Public Class SettingForSkladProdukty
    Inherits Core.[Shared].Setting.SettingForSkladProdukty
End Class
End Namespace
