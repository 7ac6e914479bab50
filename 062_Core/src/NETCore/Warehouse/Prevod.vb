Namespace NETCore.Warehouse
''' <summary>Prevody zbozi mezi sklady: druh prijmu na cilovem skladu (konec dokladu prevodu).</summary>
Public Class Prevod
    ''' <summary>Druh prijmu, jimz cilovy sklad prevod prijme (Warehouse.Enums.DruhPrijmu).</summary>
    Public Enum MultiKoneckDokladu
        PovodneZbozi = Enums.DruhPrijmu.InterniPrevod
    End Enum
End Class
End Namespace
