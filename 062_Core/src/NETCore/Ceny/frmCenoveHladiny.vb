Namespace NETCore.Ceny
''' <summary>
''' Globalni cenove hladiny (GLOBAL_CenoveHladiny): nazev, sleva v procentech a referencni hladina.
''' </summary>
Public Class frmCenoveHladiny
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Cenové hladiny", Razeni:="Nazev")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Nazev, SlevaProcenta, Referencni FROM GLOBAL_CenoveHladiny"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název"),
            New EditorZaznamu.Pole("SlevaProcenta", "Sleva %", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Referencni", "Referenční", EditorZaznamu.TypPole.AnoNe)}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        Return Zapis(ID, h, "Nazev", "Není zadán název.", "INSERT INTO GLOBAL_CenoveHladiny (Nazev, SlevaProcenta, Referencni) VALUES (@p0, @p1, @p2)",
                     "UPDATE GLOBAL_CenoveHladiny SET Nazev=@p0, SlevaProcenta=@p1, Referencni=@p2 WHERE ID=@p3", "Nazev", "SlevaProcenta", "Referencni")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM GLOBAL_CenoveHladiny WHERE ID=@p0", ID)
    End Sub

End Class
End Namespace
