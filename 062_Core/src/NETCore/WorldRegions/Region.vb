Namespace NETCore.WorldRegions
''' <summary>
''' Oblast statu partnera pro ceny a dane: tuzemsko (stat firmy) ci jine.
''' </summary>
Public Class Region

    ''' <summary>Oblasti; ceska jmena i zkratky, jak je casti pisou (hodnoty jako RALMETECCurrency.Regions: 1 tuzemsko, 3 ostatni).</summary>
    Public Enum Regions
        _NA = -1
        CZ = 1
        CeskaRepublika = 1
        ČESKÁREPUBLIKA = 1
        CZSK = 2
        SK = 3
        ' Jak dovozy dodavatelu (023, 009) jmenuji tuzemsko: oblast, kterou Region vraci pro stat firmy.
        CZK = 1
        RoW = 1
        CR = 1
        Czech = 1
        EU = 1
        Evropa = 1
        SR = 1
        ' Jak je jmenuji okna prijatych dokladu (009).
        Domestic = CZ
        ALR = CZ
        regUnknown = _NA
        EU_ČR = CZ
    End Enum

    ''' <summary>Oblast statu IDStat: tuzemsko, je-li to stat firmy (CZ), jinak ostatni.</summary>
    Public Shared Function Region(ByVal IDStat As Integer) As InterfaceDefinition.RALMETECCurrency.RegionInfo
        Dim r As InterfaceDefinition.RALMETECCurrency.RegionInfo
        r.IDRegion = If(IDStat = Country.CountryID("CZ"), InterfaceDefinition.RALMETECCurrency.Regions.Tuzemsko, InterfaceDefinition.RALMETECCurrency.Regions.Other)
        r.RegionName = r.IDRegion.ToString
        Return r
    End Function

End Class
End Namespace
