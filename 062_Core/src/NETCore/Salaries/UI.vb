Namespace NETCore.Salaries
''' <summary>
''' Vyber mzdove skupiny (MZDY_CIS_Skupiny) v combo boxu.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Naplni combo mzdovymi skupinami (hodnota ID, text Nazev) a vybere IDVybrana (jinak prvni); na zacatku je
    ''' polozka s hodnotou IDPrazdne (bez skupiny).
    ''' </summary>
    Public Shared Sub FillListOfSallaryGroups(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDVybrana As Integer, ByVal IDPrazdne As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(IDPrazdne, " ")
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM MZDY_CIS_Skupiny ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDVybrana
        ' Neni-li IDVybrana v seznamu (novy pracovni pomer), zustane vybrana prvni polozka: volajici ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

End Class
End Namespace
