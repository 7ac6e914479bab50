Namespace NETCore.Objednavky
''' <summary>Stav uvolneni polozky objednavky na sklad (OBJEDNAVKY_Polozky.Vychystano: 1 vychystano).</summary>
Public Enum OrderReleaseStates
    ITEM_NOT_STARTED = 0
    ITEM_RELEASED = 1
End Enum

''' <summary>Stav realizace polozky v dialogu realizace (053 FrmVydejObjednavekInfo).</summary>
Public Enum OrderPreparingStates
    ITEM_NOT_STARTED = 0
    ''' <summary>Polozka byla vydana na doklad (cele nebo zcasti).</summary>
    ITEM_FINISHED = 1
End Enum
End Namespace
