Namespace NETCore.Events.Enums
''' <summary>
''' Udalosti, ktere provazi zpravy komunikatoru.
''' </summary>
Public Enum Events
    ''' <summary>Pridani nebo zmena smernice.</summary>
    ATACH_DOC_SMERNICE = 41
End Enum
End Namespace
