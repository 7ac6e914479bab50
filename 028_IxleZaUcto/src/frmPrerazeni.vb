' Lets the user move a section to another section of the same group. The constructor stores the
' current Sekce and fills the combo with only that group's sections, preselecting the matching
' one. OK writes the chosen item's value back into Sekce, and Storno cancels.
Imports Ixleza.Controls

Public Class frmPrerazeni
    Public Sekce As Sekce

    Sub New(ByVal Sekce As Sekce)

        ' Toto volání je požadováno v rámci Návrháře.
        InitializeComponent()

        ' This must come before the fill, because FillListOfZarazeni picks the offered group from
        ' Me.Sekce.
        Me.Sekce = Sekce
        FillListOfZarazeni(CboSekce, Sekce)
    End Sub

    Private Sub frmListNove_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Sekce = CInt(CboSekce.SelectedItem.DataValue)
        Me.Close()
    End Sub

    Private Sub FillListOfZarazeni(ByVal cBox As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()
        cBox.Items.Add("-1", "<není nastaveno>")
        ' A section outside both groups leaves only the not-set item, so the search below is
        ' skipped and index 0 stays.
        Select Case Me.Sekce
            Case IxleZa.Ucto.Sekce.A1, IxleZa.Ucto.Sekce.A4, IxleZa.Ucto.Sekce.A5
                cBox.Items.Add("1", "A1")
                cBox.Items.Add("4", "A4")
                cBox.Items.Add("5", "A5")
            Case IxleZa.Ucto.Sekce.A2, IxleZa.Ucto.Sekce.B1, IxleZa.Ucto.Sekce.B2, IxleZa.Ucto.Sekce.B3
                cBox.Items.Add("2", "A2")
                cBox.Items.Add("6", "B1")
                cBox.Items.Add("7", "B2")
                cBox.Items.Add("8", "B3")
        End Select

        cBox.SelectedIndex = 0

        If SelectedID <> "" Then
            If cBox.Items.Count > 1 Then
                Dim i As Integer
                ' For B2 with SelectedID "7", the items are -1, 2, 6, 7, 8 and index 3 is
                ' selected.
                For i = 0 To cBox.Items.Count - 1
                    If cBox.Items(i).DataValue = SelectedID Then
                        cBox.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        Else
            ' An empty ID clears the selection instead of showing the not-set item.
            cBox.SelectedIndex = -1
        End If
    End Sub
End Class
