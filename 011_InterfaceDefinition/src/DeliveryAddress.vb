''' <summary>
''' Delivery (recipient) address of a web order: name, street, city, zip and country, as written
''' to the order's Adresa_PRJ_* fields. Same content as B2C.Address.
''' </summary>
<Serializable()> _
Public Class DeliveryAddress
    Inherits B2C.Address

End Class
