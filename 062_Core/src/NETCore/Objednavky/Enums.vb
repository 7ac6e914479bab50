Namespace NETCore.Objednavky.Enums
''' <summary>
''' Druh objednavky (OBJEDNAVKY.ID_Typ): 1 prijata od odberatele, 2 vydana dodavateli.
''' </summary>
Public Enum TypObjednavky
    _NA = -1
    Prijata = 1
    Odberatel = 1
    Vydana = 2
    Obj_odberatele = 1
    Odberatelská = 1
    ObjednanoDodavatel = 2
    Odberatelska = 1
End Enum
End Namespace
