''' <summary>
''' Names connector kinds by explicit integer values that skip 3, 6, 7, 12, 14 and 15; a member
''' added without a value takes the previous member's value plus one.
''' </summary>
Public Enum ConnectorTypes
    IxleZa = 1
    VelvaLor = 2
    IxlezaLiteSyvonia = 4
    IxlezaLiteSydaRix = 5
    IxlezaLiteATS = 8
    IxlezaLiteCDN = 9
    IxlezaLiteBAS = 10
    IxlezaLiteStandalone = 11
    IxlezaLiteAPPL = 13
    IxlezaLiteZalvolor = 16
    IxlezaLiteValnoRel = 17
    IxlezaLiteHPP = 18
    IxlezaLiteTorviVel = 19
    IxlezaLiteLordeTec = 20
    IxlezaLiteMibenix = 21
    IxlezaLiteMiveVex = 22
    IxlezaLiteSelbenix = 23
    IxlezaLiteRenroRex = 24
    IxlezaLiteSelbenixDist = 25
    PellaNex = 26
    IxlezaLiteTelraRen = 27
End Enum
