Namespace NETCore.Events.Enums
''' <summary>
''' Udalosti uvnitr jednoho klienta (UI.UIPrivate.AddEvent -> FormPrivateEventsHandler.PrivateEventHandled).
''' </summary>
Public Enum EventsPrivate
    EventRefreshUI = 1
    EventDocumentSave = 2
    MessageChange = 3
    MessageRead = 4
    RefreshComunicator = 5
    ShowEditContactList = 6
    ''' <summary>Zmena zalozky hlavniho okna (napr. jiny zakaznik v popredi).</summary>
    SystemEventsTabChanged = 7
    ''' <summary>Zmena nakupnich dokladu (zapocty ...).</summary>
    Refresh_Doklady_Nakupni = 8
    ''' <summary>Zmena vydejky (052 ctlVydejky nacte seznam znovu).</summary>
    DeliveryNote_Changed = 9
    ''' <summary>Zmena databaze (052 ctlDoklady nacte seznam znovu).</summary>
    DatabaseChanged = 10
    ''' <summary>Zmena dat (053 ctlObjednavky nacte seznam znovu).</summary>
    RefreshData = 13
    ''' <summary>Protokol behu automatu EDI (023 PCL.EDIAutomatedImport).</summary>
    EDIAutomaterProtocol = 11
    ''' <summary>Vyhlaseni aktualizace dat (seznam prijemek 009 nacte seznam znovu).</summary>
    VyhlaseniAktualizace = 12
End Enum
End Namespace
