''' <summary>
''' Způsob jakým se tvoří záznam
''' </summary>
Public Enum enumFormCreateStyle
    ''' <summary>záznam se nově zakládá</summary>
    NewRecord
    ''' <summary>záznam se načítá</summary>
    OpenRecord
    ''' <summary>Zobrazení záznamu</summary>
    ShowRecord
End Enum
