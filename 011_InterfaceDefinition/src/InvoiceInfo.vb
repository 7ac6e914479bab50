''' <summary>
''' Invoicing data of a web order: the customer's address as in B2C.Address plus company IDs and
''' phone, as written to the order's Adresa_ODB_* fields (Nazev, Ulice, Mesto, PSC, Stat, ICO,
''' DIC, Tel).
''' </summary>
<Serializable()> _
Public Class InvoiceInfo
    Inherits B2C.Address

    Public Property IC As String = String.Empty
    Public Property DIC As String = String.Empty
    Public Property Phone As String = String.Empty

End Class
