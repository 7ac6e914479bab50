Namespace NETCore.Warehouse
Partial Public Class UI

    ''' <summary>
    ''' Stavy potvrzeni vydejky zakaznikem (DOKLADY_Prijemky.IDCustomerConfirmation; 0 nepotvrzeno, jak ho
    ''' cte seznam nepotvrzenych vydejek), vybran Selected. Potvrzeni s vyhradami ma vyhrady a reseni.
    ''' </summary>
    Public Shared Sub FillListOfCustomerDeliveryConfirmationStatus(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String)) From {
            New KeyValuePair(Of Integer, String)(0, "Nepotvrzeno"),
            New KeyValuePair(Of Integer, String)(1, "Potvrzeno"),
            New KeyValuePair(Of Integer, String)(2, "Potvrzeno s výhradami")}
        Ciselniky.UI.FillCombo(Cbo, Polozky, Selected)
    End Sub
End Class
End Namespace
