Namespace NETCore.ChangeLog.Enums
''' <summary>Druh zapisovane hodnoty (Logger.Add): cislo se porovnava a zapisuje jako cislo.</summary>
Public Enum RecordChangeValueType
    Text = 0
    Cislo = 1
End Enum
End Namespace
