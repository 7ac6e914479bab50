Namespace NETCore.Objednavky.Odberatele.Objekty
''' <summary>Polozka objednavky odberatele.</summary>
Public Class PolozkaObjednavkyInfo
    ''' <summary>
    ''' Stav zpracovani polozky (OBJEDNAVKY_Polozky.WorkStateID): 0 se objednava, NaCekani ceka
    ''' (pozastavena polozka, jak ji zaklada objednavka v 038); kladne hodnoty jsou stavy ciselniku
    ''' OBJEDNAVKY_CIS_StavyZpracovani.
    ''' </summary>
    Public Enum eJobState
        Objednat = 0
        NaCekani = -2
    End Enum
End Class
End Namespace
