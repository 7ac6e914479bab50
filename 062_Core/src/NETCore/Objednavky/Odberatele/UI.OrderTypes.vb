Namespace NETCore.Objednavky.Odberatele
''' <summary>Seznamy objednavek odberatelu pro formulare.</summary>
Partial Public Class UI

    ''' <summary>Naplni seznam druhy objednavek (InterfaceDefinition DruhObjednavky, bez neurcenych) a vybere Selected.</summary>
    Public Shared Sub FillListOfOrderTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
        For Each Druh As InterfaceDefinition.Enums.DruhObjednavky In [Enum].GetValues(GetType(InterfaceDefinition.Enums.DruhObjednavky))
            If Druh >= 0 AndAlso Not Polozky.Exists(Function(p) p.Key = CInt(Druh)) Then Polozky.Add(New KeyValuePair(Of Integer, String)(CInt(Druh), Druh.ToString))
        Next
        Ciselniky.UI.FillCombo(Cbo, Polozky, Selected)
    End Sub
End Class
End Namespace
