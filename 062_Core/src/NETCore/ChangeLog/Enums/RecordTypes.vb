Namespace NETCore.ChangeLog.Enums
''' <summary>Druh zmeny v zaznamu zmen (SYSTEM_ChangeLog.ChangeType).</summary>
Public Enum RecordChangeTypes
    Created = 1
    Changed = 2
    Deleted = 3
    Delete = Deleted
    ''' <summary>Uprava zaznamu, jak ji jmenuje 053.</summary>
    Modifikace = Changed
    Update = Changed
End Enum
End Namespace
