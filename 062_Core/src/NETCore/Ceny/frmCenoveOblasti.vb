' Edits the price areas. Each area has only a name, so the list, the editor and the save all use
' the single Nazev column.
Namespace NETCore.Ceny
''' <summary>
''' Cenove oblasti (regionalni ceniky, GLOBAL_PriceAreas): nazev oblasti.
''' </summary>
Public Class frmCenoveOblasti
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Cenové oblasti", Razeni:="Nazev")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Nazev FROM GLOBAL_PriceAreas"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {New EditorZaznamu.Pole("Nazev", "Název")}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' Nazev fills @p0 and must not be empty. The record ID is @p1 in the UPDATE.
        Return Zapis(ID, h, "Nazev", "Není zadán název.", "INSERT INTO GLOBAL_PriceAreas (Nazev) VALUES (@p0)",
                     "UPDATE GLOBAL_PriceAreas SET Nazev=@p0 WHERE ID=@p1", "Nazev")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM GLOBAL_PriceAreas WHERE ID=@p0", ID)
    End Sub

End Class
End Namespace
