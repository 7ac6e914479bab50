Namespace NETCore.Payments.Enums
''' <summary>
''' Forma uhrady dokladu (DOKLADY.ID_FormaUhrady), jak ji jmenuji vydane doklady; hotove a prevodem
''' jako PaymentTypes.
''' </summary>
Public Enum PaymentMethods
    NotDefined = -1
    Cash = 1
    Hotove = 1
    Bank_transfer = 2
    Trasfers = Bank_transfer
    DobirkaPresPoistovnu = 3
    Karta = 6
    Kartou = 6
    Geis = 7
    Paypal = 8
    Card = Karta
    Platba_v_hotovosti = Cash
End Enum
End Namespace
