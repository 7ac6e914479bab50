Namespace NETCore.Objednavky.Odberatele
Partial Public Class UI

    ''' <summary>
    ''' Naplni seznam dokladu, do nichz se objednavka realizuje (OBJEDNAVKY.FinalDocumentType, cislovane jako
    ''' Enums.OrderFinalDocumentType: podle nastaveni, dodaci list, faktura, paragon) a vybere Selected.
    ''' </summary>
    Public Shared Sub FillListOfOrderFinalDocument(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal IDKontakt As Integer)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
        Polozky.Add(New KeyValuePair(Of Integer, String)(Enums.OrderFinalDocumentType.DetaultNastaveni, "Dle nastavení"))
        Polozky.Add(New KeyValuePair(Of Integer, String)(Enums.OrderFinalDocumentType.DodaciList, "Dodací list"))
        Polozky.Add(New KeyValuePair(Of Integer, String)(Enums.OrderFinalDocumentType.Faktura, "Faktura"))
        Polozky.Add(New KeyValuePair(Of Integer, String)(Enums.OrderFinalDocumentType.Paragon, "Paragon"))
        Ciselniky.UI.FillCombo(Cbo, Polozky, Selected)
    End Sub
End Class
End Namespace
