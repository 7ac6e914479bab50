Namespace NETCore.Communicator.Enums
''' <summary>
''' Typ zpravy (NETCOM_Messages.ID_Typ): 0 vseobecna, 1 osobni, vyssi cisla systemove zpravy;
''' zprava bez typu (NULL) je take systemova.
''' </summary>
Public Enum MessageType
    MessagePublic = 0
    Common = MessagePublic
    MessagePrivate = 1
    [Private] = MessagePrivate
    Singletone = 2
    Warning = 3
    Objednavka = 4
    OrderManagerVyreseniUdalosti = 5
    Skladnici = 6
End Enum
End Namespace
