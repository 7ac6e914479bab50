Namespace NETCore.ChangeLog.Enums
''' <summary>Druh zapisovane hodnoty (Logger.Add): cislo se porovnava a zapisuje jako cislo.</summary>
Public Enum RecordChangeValueType
    Text = 0
    Cislo = 1
    ''' <summary>Druh prijmu prijemky (009), zapisovany jako text.</summary>
    DruhPrijmu = 90
End Enum
End Namespace
