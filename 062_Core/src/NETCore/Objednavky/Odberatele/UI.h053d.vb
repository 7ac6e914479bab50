Namespace NETCore.Objednavky.Odberatele
Partial Public Class UI

    ''' <summary>
    ''' Naplni seznam dokladu, do nichz se objednavka realizuje (OBJEDNAVKY.FinalDocumentType: dodaci list,
    ''' paragon, faktura) a vybere Selected.
    ''' </summary>
    Public Shared Sub FillListOfOrderFinalDocument(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal IDKontakt As Integer)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
        Polozky.Add(New KeyValuePair(Of Integer, String)(0, "Dodací list"))
        Polozky.Add(New KeyValuePair(Of Integer, String)(1, "Paragon"))
        Polozky.Add(New KeyValuePair(Of Integer, String)(2, "Faktura"))
        Ciselniky.UI.FillCombo(Cbo, Polozky, Selected)
    End Sub
End Class
End Namespace
