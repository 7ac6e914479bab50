Imports InterfaceDefinition.Marketing.Enums
Namespace NETCore.Marketing
''' <summary>
''' Cenove akce v uzivatelskem rozhrani (022): nazvy a seznam zpusobu vyhodnoceni podminenych
''' polozek akce (SKLAD_Produkty_Akce_SPEC.IDEvaluation), jak je vyhodnocuje CenoveAkce.
''' </summary>
Public Class UI

    ''' <summary>Nazev zpusobu vyhodnoceni podminek podminene polozky.</summary>
    Public Shared Function GetNameOfEvaluation(ByVal Eval As SpecItemEvaluationTypes) As String
        Select Case Eval
            Case SpecItemEvaluationTypes.OneDay : Return "Denně"
            Case SpecItemEvaluationTypes.OneOrder : Return "Při objednání"
            Case SpecItemEvaluationTypes.ActionRange : Return "Kumulativně za dobu trvání akce"
            Case Else : Return "<nevyhodnocovat>"
        End Select
    End Function

    ''' <summary>
    ''' Naplni seznam zpusoby vyhodnoceni (s WithNA i polozkou bez vyhodnoceni) a vybere
    ''' SelectedValue; neni-li v seznamu, vybere prvni polozku.
    ''' </summary>
    Public Shared Sub FillListOfEvaluation(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedValue As Integer, ByVal WithNA As Boolean)
        cbo.Items.Clear()
        Dim Types As New List(Of SpecItemEvaluationTypes)
        If WithNA Then Types.Add(SpecItemEvaluationTypes._NA)
        Types.AddRange({SpecItemEvaluationTypes.OneDay, SpecItemEvaluationTypes.OneOrder, SpecItemEvaluationTypes.ActionRange})
        For Each T In Types
            cbo.Items.Add(CInt(T), GetNameOfEvaluation(T))
        Next
        cbo.SelectedIndex = Math.Max(Types.IndexOf(CType(SelectedValue, SpecItemEvaluationTypes)), 0)
    End Sub

End Class
End Namespace
