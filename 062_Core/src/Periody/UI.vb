Namespace Periody
''' <summary>
''' Vyber obdobi v combo boxech (roky, mesice); prevod mesice na ctvrtleti dedi z Core.Shared.Periody.UI (038).
''' </summary>
Public Class UI
    Inherits Core.[Shared].Periody.UI

    ''' <summary>
    ''' Naplni combo roky OdRoku..DoRoku (hodnota i text je rok) a vybere rok Vybrany. S PrazdnaPolozka je
    ''' na zacatku polozka s hodnotou 0 a prazdnym textem.
    ''' </summary>
    Public Shared Sub SeznamRoku(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal OdRoku As Integer, ByVal DoRoku As Integer, ByVal Vybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(0, "")
        For Rok As Integer = OdRoku To DoRoku
            Cbo.Items.Add(Rok, CStr(Rok))
        Next
        Cbo.Value = Vybrany
    End Sub

    ''' <summary>
    ''' Roky od 1990 do pristiho roku (vybrany rok nejvyse o pet let dal), vybran rok Vybrany.
    ''' </summary>
    Public Shared Sub SeznamRoku(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        SeznamRoku(Cbo, Math.Min(1990, Vybrany), Math.Max(Now.Year + 1, Vybrany + 5), Vybrany, PrazdnaPolozka)
    End Sub

    ''' <summary>
    ''' Naplni combo ctvrtletimi 1..4 a vybere ctvrtleti Vybrany (S PrazdnaPolozka polozka 0 na zacatku).
    ''' </summary>
    Public Shared Sub SeznamCtvrtleti(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer, Optional ByVal PrazdnaPolozka As Boolean = False)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(0, "")
        For Ctvrtleti As Integer = 1 To 4
            Cbo.Items.Add(Ctvrtleti, Ctvrtleti & ". čtvrtletí")
        Next
        Cbo.Value = Vybrany
    End Sub

    ''' <summary>
    ''' Naplni combo mesici 1..12 a vybere mesic Vybrany. S NazvyMesicu je textem nazev mesice
    ''' (leden, unor ...), jinak jeho cislo. S PrazdnaPolozka je na zacatku polozka s hodnotou 0.
    ''' </summary>
    Public Shared Sub SeznamMesicu(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal NazvyMesicu As Boolean = True)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(0, "")
        Dim Kultura As New System.Globalization.CultureInfo("cs-CZ")
        For Mesic As Integer = 1 To 12
            Cbo.Items.Add(Mesic, If(NazvyMesicu, Kultura.DateTimeFormat.GetMonthName(Mesic), CStr(Mesic)))
        Next
        Cbo.Value = Vybrany
    End Sub

    ''' <summary>Druhy obdobi (den, tyden, mesic, ctvrtleti, pololeti, rok); s PrazdnaPolozka i -1. Vybere Vybrany, jinak prvni polozku.</summary>
    Public Shared Sub FillListOfPeriodTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, "")
        Dim nazvy() As String = {"Den", "Týden", "Měsíc", "Čtvrtletí", "Pololetí", "Rok"}
        For i As Integer = 0 To nazvy.Length - 1
            Cbo.Items.Add(i + 1, Ixleza.Controls.TSaver.TranslateObject(nazvy(i)))
        Next
        Cbo.Value = Vybrany
        ' Neni-li Vybrany v seznamu (nova licence), zustane vybrana prvni polozka: volajici ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Obdobi fakturace (tyden az rok), jako FillListOfPeriodTypes.</summary>
    Public Shared Sub FillListOfPeriodTypesInvoicing(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        FillListOfPeriodTypes(Cbo, Vybrany, PrazdnaPolozka)
        Cbo.Items.RemoveAt(If(PrazdnaPolozka, 1, 0))
        Cbo.Value = Vybrany
    End Sub

End Class
End Namespace
