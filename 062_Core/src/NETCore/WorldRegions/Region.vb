Namespace NETCore.WorldRegions
''' <summary>
''' Oblast statu partnera pro ceny a dane: tuzemsko (stat firmy) ci jine.
''' </summary>
Public Class Region

    ''' <summary>Oblasti; ceska jmena i zkratky, jak je casti pisou (hodnoty jako RALMETECCurrency.Regions).</summary>
    Public Enum Regions
        _NA = -1
        CZ = 1
        CeskaRepublika = 1
        ČESKÁREPUBLIKA = 1
        CZSK = 2
        SK = 3
        ' As 023's supplier imports name them: home (CZK) and the rest of the world (RALMETECCurrency.Regions.Other).
        CZK = 1
        RoW = 3
        CR = 1
        Czech = 1
        EU = 2
        Evropa = 2
        SR = SK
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
