Namespace NETCore.Produkty
''' <summary>
''' Skupiny zbozi (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Skupina (038).
''' </summary>
Public Class Skupina
    Inherits Core.[Shared].NETCore.Produkty.Skupina
End Class
End Namespace
