' Edits the global price levels: a name, a discount percentage, a margin percentage and a
' reference flag. The base list form runs the query, the editor shows the fields and the save and
' delete overrides write the rows.
Namespace NETCore.Ceny
''' <summary>
''' Globalni cenove hladiny (GLOBAL_CenoveHladiny): nazev, sleva (Rabat_Procenta) a marze (Marze_Procenta)
''' v procentech a referencni hladina.
''' </summary>
Public Class frmCenoveHladiny
    Inherits SeznamTabulkyForm

    Public Sub New()
        ' The list is sorted and searched by name.
        MyBase.New("Cenové hladiny", Razeni:="Nazev")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Nazev, Rabat_Procenta, Marze_Procenta, Referencni FROM GLOBAL_CenoveHladiny"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název"),
            New EditorZaznamu.Pole("Rabat_Procenta", "Sleva %", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Marze_Procenta", "Marže %", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Referencni", "Referenční", EditorZaznamu.TypPole.AnoNe)}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' Nazev is the required field, and the given message is shown when it is empty. The four
        ' column names fill @p0 to @p3 in the order given, so they must match the column order of
        ' both the INSERT and the UPDATE. The record ID is @p4 in the UPDATE.
        Return Zapis(ID, h, "Nazev", "Není zadán název.", "INSERT INTO GLOBAL_CenoveHladiny (Nazev, Rabat_Procenta, Marze_Procenta, Referencni) VALUES (@p0, @p1, @p2, @p3)",
                     "UPDATE GLOBAL_CenoveHladiny SET Nazev=@p0, Rabat_Procenta=@p1, Marze_Procenta=@p2, Referencni=@p3 WHERE ID=@p4", "Nazev", "Rabat_Procenta", "Marze_Procenta", "Referencni")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        ' Deletes only the level row with this ID.
        Prikaz("DELETE FROM GLOBAL_CenoveHladiny WHERE ID=@p0", ID)
    End Sub

End Class
End Namespace
