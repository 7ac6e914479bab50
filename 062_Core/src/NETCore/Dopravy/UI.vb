Namespace NETCore.Dopravy
''' <summary>
''' Okna skupin doprav (tras).
''' </summary>
Public Class UI

    ''' <summary>
    ''' Nastaveni trasy: okno s vahovym limitem trasy (kg). Vraci True, kdyz uzivatel potvrdil a
    ''' limit se ulozil; zruseni nic nemeni a vraci False.
    ''' </summary>
    Public Shared Function ConfigureGroup(ByVal ID As Integer) As Boolean
        If ID <= 0 Then Return False
        Using frm As New Form, lbl As New Label, num As New NumericUpDown, btnOK As New Button, btnStorno As New Button
            frm.Text = Ixleza.Controls.TSaver.TranslateObject("Nastavení trasy") & " - " & Doprava.Nazev(ID)
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.StartPosition = FormStartPosition.CenterParent
            frm.MinimizeBox = False
            frm.MaximizeBox = False
            frm.ClientSize = New Size(320, 90)
            lbl.Text = Ixleza.Controls.TSaver.TranslateObject("Váhový limit (Kg)")
            lbl.SetBounds(10, 14, 130, 20)
            num.SetBounds(150, 12, 160, 20)
            num.Maximum = 1000000
            num.DecimalPlaces = 1
            num.Value = CDec(Doprava.DeliveryWeightLimit(ID))
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            btnOK.SetBounds(150, 55, 75, 25)
            btnStorno.Text = Ixleza.Controls.TSaver.TranslateObject("Storno")
            btnStorno.DialogResult = DialogResult.Cancel
            btnStorno.SetBounds(235, 55, 75, 25)
            frm.Controls.AddRange(New Control() {lbl, num, btnOK, btnStorno})
            frm.AcceptButton = btnOK
            frm.CancelButton = btnStorno
            If frm.ShowDialog() <> DialogResult.OK Then Return False
            Doprava.DeliveryWeightLimit(ID) = CDbl(num.Value)
            Return True
        End Using
    End Function
    ''' <summary>
    ''' Naplni Cbo dopravami (DOPRAVA_CIS_SeznamDoprav: hodnota ID, text NazevDopravy) a vybere
    ''' IDDoprava (jinak prvni polozku). S PrazdnaPolozka je na zacatku polozka -1 s textem TextPrazdne.
    ''' </summary>
    Public Shared Sub FillListOfDopravy(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDDoprava As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, NazevDopravy FROM DOPRAVA_CIS_SeznamDoprav ORDER BY NazevDopravy", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("NazevDopravy") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        For i As Integer = 0 To Cbo.Items.Count - 1
            If CInt(Cbo.Items(i).DataValue) = IDDoprava Then Cbo.SelectedIndex = i
        Next
        ' Neni-li IDDoprava v seznamu (novy doklad bez dopravy), zustane vybrana prvni polozka: doklady ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub
End Class
End Namespace
