Namespace NETCore.GlobalEnums
''' <summary>
''' Priorita zaznamu (napr. CRM jednani). Undefined: priorita neurcena.
''' </summary>
Public Enum Priority
    Undefined = 0
    Low = 1
    Normal = 2
    High = 3
End Enum
End Namespace
