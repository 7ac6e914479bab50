' Shows one item's caption, period, description and days left at a fixed height; Nacist fills it
' and stores the ID that the detail button passes to frmAkceInfo.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Ixleza
Imports IxleZa.Produkty

Public Class ctlInfoPanel_Akce
    Private iIDAkce As Integer = -1

    Public Sub Nacist(ID As Integer, Nazev As String, Obdobi As String, Popis As String, DnyDoKonce As Integer)
        lblCaption.Text = Nazev
        lblDate.Text = Obdobi
        lblDesc.Text = Popis

        ' Counts 0 to 4 get their own localized texts; any other count, negatives included, shows
        ' the number, a space and text 27, so 7 gives "7 " plus that text.
        Select Case DnyDoKonce
            Case 0
                lblDnyDoKonce.Text = Translator.LocalizedString(22)
            Case 1
                lblDnyDoKonce.Text = Translator.LocalizedString(23)
            Case 2
                lblDnyDoKonce.Text = Translator.LocalizedString(24)
            Case 3
                lblDnyDoKonce.Text = Translator.LocalizedString(25)
            Case 4
                lblDnyDoKonce.Text = Translator.LocalizedString(26)
            Case Else
                lblDnyDoKonce.Text = "" & DnyDoKonce & " " & Translator.LocalizedString(27)
        End Select

        ' Counts below 4, negatives too, turn crimson; 4 has its own text but stays gray.
        If DnyDoKonce < 4 Then
            lblDnyDoKonce.Appearance.ForeColor = System.Drawing.Color.Crimson
        Else
            lblDnyDoKonce.Appearance.ForeColor = System.Drawing.Color.Gray
        End If

        iIDAkce = ID
    End Sub

    Private Sub ctlInfoPanel_Akce_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Set again on every resize, so only the width can change.
            Me.Height = 100
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDetail_Click(sender As System.Object, e As System.EventArgs) Handles btnDetail.Click
        ' Before Nacist has run, this passes -1.
        Dim frm As frmAkceInfo = New frmAkceInfo(iIDAkce)
        FormManager.Show(frm, Me)
    End Sub
End Class
