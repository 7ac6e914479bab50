Namespace NavrharObjednavek

''' <summary>
''' No member equals 0, so an unset TypCeny value matches none of these.
''' </summary>
Public Enum TypCeny

    zFaktury = 1 ' placeno / vychazi se z fakturaci ceny   /          v Kc cistych - niz takze nejvyhodnejsi cena
    zCeniku = 2 ' vychazi jen z vetsiho listu         /          v Kc - s DPH   vyssi cena >... menej vyhodna
    Neni = 9 ' nelze vychazet z info dodavatele

End Enum

End Namespace
