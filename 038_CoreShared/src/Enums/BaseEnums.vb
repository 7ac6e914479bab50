' Holds a delivery-note invoicing status and a payment form with two values.
Namespace Enums
Public Enum DeliveryNoteInvoiceStatus
  Err = -1
  None = 1
  Part = 2
  All = 3
End Enum

Public Enum FormyUhrady
  Uhrada_Hotove = 1
  Uhrada_Prevodem = 2
End Enum
End Namespace
