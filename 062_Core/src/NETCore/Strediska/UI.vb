Namespace NETCore.Strediska
''' <summary>
''' Vyber strediska (PROVOZOVNY_CIS_Strediska) v combo boxu.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Naplni combo strediska (hodnota ID, text cislo a nazev) a vybere IDStredisko. S
    ''' PrazdnaPolozka je na zacatku polozka s hodnotou -1 a textem TextPrazdne (napr. "všechny").
    ''' </summary>
    Public Shared Sub FillListOfStrediska(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDStredisko As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, Number, Nazev FROM PROVOZOVNY_CIS_Strediska ORDER BY Number, Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(Trim(rd("Number") & "") & " " & Trim(rd("Nazev") & "")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDStredisko
    End Sub

    ''' <summary>
    ''' ID vsech stredisek (PROVOZOVNY_CIS_Strediska) v poradi cisla a nazvu.
    ''' </summary>
    Public Shared Function BranchList() As List(Of Integer)
        Dim Result As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT ID FROM PROVOZOVNY_CIS_Strediska ORDER BY Number, Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Result.Add(CInt(rd("ID")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Vyber strediska v dialogu (predvybrane IDStredisko); vraci ID vybraneho strediska, nebo -1,
    ''' kdyz uzivatel volbu zrusi.
    ''' </summary>
    Public Shared Function GetList(ByVal IDStredisko As Integer) As Integer
        Using frm As New Form With {.Text = "Středisko", .Size = New Size(360, 110), .StartPosition = FormStartPosition.CenterParent}
            Dim Cbo As New Infragistics.Win.UltraWinEditors.UltraComboEditor With {.Name = "CboStredisko", .Dock = DockStyle.Top}
            Dim btnOK As New Button With {.Name = "BtnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            frm.Controls.Add(Cbo) : frm.Controls.Add(btnOK) : frm.AcceptButton = btnOK
            FillListOfStrediska(Cbo, IDStredisko)
            If frm.ShowDialog <> DialogResult.OK OrElse Cbo.Value Is Nothing Then Return -1
            Return CInt(Cbo.Value)
        End Using
    End Function

End Class
End Namespace
