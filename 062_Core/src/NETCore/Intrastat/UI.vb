Namespace NETCore.Intrastat
''' <summary>
''' Vyber ciselniku Intrastatu v combo boxech (INTRASTAT_CIS_*: dodaci podminky, povaha transakce,
''' druh dopravy, statisticky znak); hodnota je kod, text kod a nazev.
''' </summary>
Public Class UI

    Public Shared Sub FillListOfDeliveryTerms(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As String)
        Naplnit(Cbo, "INTRASTAT_CIS_DeliveryTerms", Vybrany)
    End Sub

    Public Shared Sub FillListOfTransactions(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer)
        Naplnit(Cbo, "INTRASTAT_CIS_Transactions", CStr(Vybrany))
    End Sub

    Public Shared Sub FillListOfTransport(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer)
        Naplnit(Cbo, "INTRASTAT_CIS_Transport", CStr(Vybrany))
    End Sub

    Public Shared Sub FillListOfStatSymbol(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As String)
        Naplnit(Cbo, "INTRASTAT_CIS_StatSymbol", Vybrany)
    End Sub

    Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Tabulka As String, ByVal Vybrany As String)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT Kod, Nazev FROM " & Tabulka & " ORDER BY Kod", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            While rd.Read
                Cbo.Items.Add(Trim(rd("Kod") & ""), Trim(rd("Kod") & "") & " - " & Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = Trim(Vybrany)
    End Sub
End Class
End Namespace
