Namespace Enums
''' <summary>
''' Stav aplikace, ktery drzi CoreProperties.CoreInfo.State.
''' </summary>
Public Enum SystemState
    AP_STARTING = 0
    AP_WORKING = 1
    AP_ENDING = 2
    ''' <summary>Program bezi (ne v navrhari): po prihlaseni, jako AP_WORKING.</summary>
    Runtime = AP_WORKING
    ''' <summary>Jadro je pripravene (po prihlaseni), jako AP_WORKING.</summary>
    Initialized = AP_WORKING
    ''' <summary>Edice programu, na kterou se ptaji casti (ucetnictvi); zde bezi plna verze NET.</summary>
    NET = 10
    Lite = 11
End Enum
End Namespace
