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
End Class
End Namespace
