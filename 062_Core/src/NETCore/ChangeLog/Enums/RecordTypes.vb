Namespace NETCore.ChangeLog.Enums
''' <summary>Druh zmeny v zaznamu zmen (SYSTEM_ChangeLog.ChangeType).</summary>
Public Enum RecordChangeTypes
    Created = 1
    Changed = 2
    Deleted = 3
    Delete = Deleted
End Enum
End Namespace
