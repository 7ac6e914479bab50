Namespace NETCore.Hardware.PBX
''' <summary>
''' Druh klapky ustredny (sloupec ExtensionType linek NETCOM_PhoneLines; NULL = linka telefonu,
''' 2 = skupinova klapka fronty).
''' </summary>
Public Enum ExstensionType
    PhoneLine = 1
End Enum
End Namespace
