Namespace NETCore.Estates
''' <summary>
''' Vyber odpisove skupiny majetku (MAJETEK_OdpisoveSkupiny) v combo boxu.
''' </summary>
Public Class UI

    ''' <summary>Naplni combo skupinami a vybere IDSkupina; s PrazdnaPolozka je na zacatku polozka -1 (bez skupiny).</summary>
    Public Shared Sub FillListOfAccountingGroups(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSkupina As Integer, Optional ByVal PrazdnaPolozka As Boolean = False)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, "<nezařazeno>")
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM MAJETEK_OdpisoveSkupiny ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSkupina
        If Cbo.SelectedIndex < 0 AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

End Class
End Namespace
