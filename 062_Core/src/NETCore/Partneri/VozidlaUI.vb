Namespace NETCore.Partneri
''' <summary>
''' Vozidla zakaznika v rozbalovacich seznamech.
''' </summary>
Public Class VozidlaUI

    ''' <summary>
    ''' Naplni seznam vozidly zakaznika IDPartner (SPZ, s ViewDetails i VIN a popis) a vybere
    ''' IDSelected; s PrazdnaPolozka je prvni polozka -1 bez textu.
    ''' </summary>
    Public Shared Sub FillListOfCars(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDPartner As Integer, ByVal IDSelected As Integer, ByVal PrazdnaPolozka As Boolean, ByVal ViewDetails As Boolean)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, "")
        Dim cm As New SqlCommand("SELECT ID, SPZ, VIN, Description FROM SHOP_EnhancedInfo_SPZ WHERE CustomerID=@ID ORDER BY SPZ", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            While rd.Read
                Dim Text As String = Trim(rd("SPZ") & "")
                If ViewDetails Then Text &= " - " & Trim(rd("VIN") & "") & " - " & Trim(rd("Description") & "")
                Cbo.Items.Add(CInt(rd("ID")), Text)
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
        ' Neni-li IDSelected v seznamu (polozka bez vozidla), zustane vybrana prvni polozka: ctlVozidlo cte SelectedItem.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

End Class
End Namespace
