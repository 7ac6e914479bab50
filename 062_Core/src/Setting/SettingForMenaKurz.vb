Namespace Setting
''' <summary>
''' Nastaveni men a kurzu. Vlastnosti (HlavniObchodniMena, CurrencyDigits ...) drzi
''' Core.Shared.Setting.SettingForMenaKurz (038); tato trida je dedi.
''' </summary>
Public Class SettingForMenaKurz
    Inherits Core.[Shared].Setting.SettingForMenaKurz
End Class
End Namespace
