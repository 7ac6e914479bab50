Namespace Enums
''' <summary>
''' Stav aplikace, ktery drzi CoreProperties.CoreInfo.State.
''' </summary>
Public Enum SystemState
    ''' <summary>Stav neni znam (navrhar).</summary>
    Unknown = -1
    ''' <summary>Bez pripojenych dat.</summary>
    NoData = 3
    AP_STARTING = 0
    AP_WORKING = 1
    AP_ENDING = 2
    ''' <summary>Program bezi (ne v navrhari): po prihlaseni, jako AP_WORKING.</summary>
    Runtime = AP_WORKING
    ''' <summary>Jadro je pripravene (po prihlaseni), jako AP_WORKING.</summary>
    Initialized = AP_WORKING
    ''' <summary>Program bezi (po prihlaseni), jako AP_WORKING.</summary>
    BEZI = AP_WORKING
    ''' <summary>Program zpracovava doklady (po prihlaseni), jako AP_WORKING; pokladna se nacita jen v nem.</summary>
    Transaction = AP_WORKING
    ''' <summary>Edice programu podle licence (zkusebni, premium); start je tady nenastavuje.</summary>
    Trial = 10
    Premium = 11
    ''' <summary>Edice programu, na kterou se ptaji casti (ucetnictvi); zde bezi plna verze NET.</summary>
    NET = 12
    Lite = 13
    ''' <summary>Program bezi a uzivatel pracuje s daty (052 ctlCeny, ctlPolozkyDokladu), jako AP_WORKING.</summary>
    Running = AP_WORKING
    Selection = AP_WORKING
    ''' <summary>Program bezi normalne (020 panely), jako AP_WORKING.</summary>
    Normal = AP_WORKING
    ''' <summary>Program bezi nad databazi verze 7 (020 panel uloh), jako AP_WORKING.</summary>
    DBType7 = AP_WORKING
    ''' <summary>Program jen zobrazuje (020 panel uzivatelu reaguje na udalosti jen v nem).</summary>
    POUZE_NAHLED = 40
    ''' <summary>Program bezi pripojeny k datum (008 pruvodce skladem nacita jen v nem), jako AP_WORKING.</summary>
    OnLine = AP_WORKING
    ''' <summary>Program normalne nastartoval (020 panel linek), jako AP_WORKING.</summary>
    NormalStart = AP_WORKING
    ''' <summary>Program bezi (053 ctlCeny nacita prava k cenam jen v nem), jako AP_WORKING.</summary>
    Production = AP_WORKING
    ''' <summary>Rezimy jinych vydani programu (HelpDesk, zjednoduseny, KDS, sprava), ve kterych panely IOS 008
    ''' nabizeji hledani; start je tady nenastavuje.</summary>
    IxleZaHelpDesk = 200
    Simple = 201
    KDS = 202
    Administration = 203
End Enum
End Namespace
