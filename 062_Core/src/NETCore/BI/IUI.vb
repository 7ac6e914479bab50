Namespace NETCore.BI
''' <summary>
''' Prehledy BI z jinych casti: rozhrani, ktere implementuje cast Statistiky (041, PCL); program
''' ho pri startu ulozi do IFC.
''' </summary>
Public MustInherit Class IUI

    ''' <summary>Implementace casti Statistiky (MapClasses).</summary>
    Public Shared Property IFC As IUI

    ''' <summary>Prehled dodavatele ID (v samostatnem okne, kdyz Window).</summary>
    Public MustOverride Sub ShowUISupplierInfo(ByVal ID As Integer, ByVal Window As Boolean)
    ''' <summary>Prehled skladove skupiny IDSkupina na skladu IDSklad (a u dodavatele IDDodavatel).</summary>
    Public MustOverride Sub ShowUIStockItemInfo(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal IDDodavatel As Integer, ByVal ViewOtherSuppliers As Boolean)

End Class
End Namespace
