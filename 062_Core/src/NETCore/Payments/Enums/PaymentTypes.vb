Namespace NETCore.Payments.Enums
''' <summary>
''' Formy uhrady (vyber doprav v Doprava.ListOfDopravniSluzby, forma uhrady partnera).
''' </summary>
Public Enum PaymentTypes
    All = -1
    Hotove = 1
    Cash = 1
    BankTransfer = 2
    DopravniSluzba = 3
End Enum
End Namespace
