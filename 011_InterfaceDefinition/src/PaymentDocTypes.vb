''' <summary>
''' Druh dokladu, kterym se uhradi objednavka z e-shopu (Core.Shared Objednavka.Create_Eshop).
''' </summary>
Public Enum PaymentDocTypes
    Invoice = 1
    CreditCardInvoice = 2
    Pokladni_doklad = 3
    Bankomat = 4
End Enum
