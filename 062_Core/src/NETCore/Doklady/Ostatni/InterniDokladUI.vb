' Offers internal document types from DOKLADY_CIS_InterniDoklady in two ways: a modal list dialog
' that returns the chosen type ID, and a routine that fills an existing combo box. Both run the
' same query ordered by name, and both preselect the passed ID when it is present.
Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Vyber druhu interniho dokladu (DOKLADY_CIS_InterniDoklady).
''' </summary>
Public Class InterniDokladUI
    ''' <summary>
    ''' Okno se seznamem druhu internich dokladu, vybrany je IDVybrany; vraci ID vybraneho druhu,
    ''' nebo -1 pri zruseni.
    ''' </summary>
    Public Shared Function ShowListOfInternalDocTypes(ByVal IDVybrany As Integer) As Integer
        Using f As New Form, l As New ListBox, ok As New Button, storno As New Button
            f.Text = "Druh interního dokladu" : f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen : f.ClientSize = New Size(300, 330)
            f.MinimizeBox = False : f.MaximizeBox = False
            ' Items are ID/name pairs, so DisplayMember "Value" shows the name while the Key is
            ' what gets returned.
            l.SetBounds(10, 10, 280, 280) : l.DisplayMember = "Value"
            Dim cm As New SqlCommand("SELECT ID, Nazev FROM DOKLADY_CIS_InterniDoklady ORDER BY Nazev", Database.Connection)
            Dim rd As SqlDataReader = cm.ExecuteReader
            Try
                While rd.Read
                    l.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), rd("Nazev") & ""))
                    ' If IDVybrany is not among the rows, nothing is preselected, and pressing OK
                    ' without choosing a type returns -1.
                    If CInt(rd("ID")) = IDVybrany Then l.SelectedIndex = l.Items.Count - 1
                End While
            Finally
                Database.Close(rd, cm)
            End Try
            ok.Text = "OK" : ok.DialogResult = DialogResult.OK : ok.SetBounds(130, 300, 75, 23)
            storno.Text = "Storno" : storno.DialogResult = DialogResult.Cancel : storno.SetBounds(215, 300, 75, 23)
            f.Controls.AddRange(New Control() {l, ok, storno})
            f.AcceptButton = ok : f.CancelButton = storno
            ' Cancel, closing the window, or OK with no selection all return -1; otherwise the Key
            ' of the chosen pair is returned.
            If f.ShowDialog <> DialogResult.OK OrElse l.SelectedItem Is Nothing Then Return -1
            Return CType(l.SelectedItem, KeyValuePair(Of Integer, String)).Key
        End Using
    End Function

    ''' <summary>
    ''' Naplni Cbo druhy internich dokladu (DOKLADY_CIS_InterniDoklady); vybrany je IDVybrany, neni-li
    ''' v seznamu, prvni druh.
    ''' </summary>
    Public Shared Sub FillListOfInternalDocType(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDVybrany As Integer)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM DOKLADY_CIS_InterniDoklady ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' Setting Value selects the matching item. If none matches, the first type is chosen, and
        ' an empty table leaves the combo with no selection.
        Cbo.Value = IDVybrany
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub
End Class
End Namespace
