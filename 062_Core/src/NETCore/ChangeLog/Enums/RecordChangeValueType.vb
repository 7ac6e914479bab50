Namespace NETCore.ChangeLog.Enums
''' <summary>Druh zapisovane hodnoty (Logger.Add): cislo se porovnava a zapisuje jako cislo.</summary>
Public Enum RecordChangeValueType
    Text = 0
    Cislo = 1
    ''' <summary>Druh prijmu prijemky (009), zapisovany jako text.</summary>
    DruhPrijmu = 90
    ''' <summary>Cislo (053 ctlCeny).</summary>
    Numeric = Cislo
End Enum
End Namespace
