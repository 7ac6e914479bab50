''' <summary>
''' Typ umisteni ve skladu, jak ho panel umisteni karty (Umisteni) porovnava s nastavenim skladu
''' (Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu): stejna cisla.
''' </summary>
Public Enum eTypUmisteni
    Zadny = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu._NA
    Zakladni = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Zakladni
    Zjednodusene = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Zjednodusene
End Enum
