Namespace NETCore.Vyroba
''' <summary>
''' Vyrobni prikazy: rozhrani, ktere implementuje cast Prevod (032, PCLVyroba); MapClasses ho pri
''' startu ulozi do IFC.
''' </summary>
Public MustInherit Class IProductionOrder
    Public Shared IFC As IProductionOrder = Nothing

    ''' <summary>Vyrobi danou skupinu na dany sklad; True, kdyz se vyroba ulozila.</summary>
    Public MustOverride Function Add(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Boolean
    ''' <summary>Otevre vyrobni prikaz na editaci; True, kdyz se ulozil.</summary>
    Public MustOverride Function Edit(ByVal ID As Integer) As Boolean
End Class
End Namespace
