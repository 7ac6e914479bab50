Namespace IO.Files.Structures
''' <summary>
''' Objekt manazeru souboru: ID zaznamu (FILES nebo FILES_Slozky) a jeho druh.
''' </summary>
Public Structure ObjectInfo
    Public ID As Integer
    Public Typ As Enums.ObjectTypes
End Structure
End Namespace
