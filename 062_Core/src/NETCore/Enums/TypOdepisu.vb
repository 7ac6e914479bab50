Namespace NETCore.Enums
''' <summary>Druh odpisu majetku (MAJETEK_Odpisy.ID_TypOdpisu).</summary>
Public Enum TypOdepisu
    UcetniOdpis = 1
    DanovyOdpis = 2
End Enum
End Namespace
