Namespace NETCore.Doklady.Prijate
''' <summary>
''' Rozhrani prijatych dokladu, ktere implementuje cast Prijem (009, PCLDoklady), a ktere Doklad.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Doklady

    ''' <summary>Zalozi prijatou fakturu; vraci ID noveho dokladu, -1 pri zruseni.</summary>
    Function Add() As Integer
    ''' <summary>Zalozi prijaty doklad druhu Typ; dodavatele vybere uzivatel.</summary>
    Function Add(ByVal Typ As Vydane.Enums.TypyPrijatychFaktur) As Integer
    ''' <summary>Zalozi prijaty doklad druhu Typ od dodavatele IDPartner.</summary>
    Function Add(ByVal Typ As Vydane.Enums.TypyPrijatychFaktur, ByVal IDPartner As Integer) As Integer
    ''' <summary>Otevre doklad s danym ID.</summary>
    Sub Open(ByVal ID As Integer)
    ''' <summary>Otevre doklad s danym ID a pripadne spusti import polozek.</summary>
    Sub Open(ByVal ID As Integer, ByVal OpenType As Enums.OpenType)

End Interface
End Namespace
