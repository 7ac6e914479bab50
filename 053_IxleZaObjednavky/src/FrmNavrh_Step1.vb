''' <summary>
''' Form that lists goods suppliers as checkable items and, on OK, builds an order proposal from the
''' checked supplier IDs and the date range, saves it under the entered name and description, then
''' closes itself and shows the proposal modally.
''' </summary>
Public Class FrmNavrh_Step1
    Inherits Ixleza.Controls.IForm

    Dim Navrh As NavrharObjednavek.NavrhObjednavky
    Private Sub FrmNavrh_Step1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only firms flagged JeDodavatel_Zbozi=1 are listed, sorted by name.
        Dim cmd As New SqlClient.SqlCommand("SELECT ID, Nazev_Firmy from std_NazevFirmy where JeDodavatel_Zbozi=1  order by Nazev_Firmy", Core.NETCore.Database.Connection)
        Dim Dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While Dr.Read
            Dim Lvi As ListViewItem = LstVyrobci.Items.Add(Trim(Dr("Nazev_Firmy") & ""))
            ' The firm ID kept in Tag is what the OK handler reads back.
            Lvi.Tag = Dr("ID")
        End While
        Core.NETCore.Database.Close(Dr, cmd)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim L As New NavrharObjednavek.Vyrobci
        For i As Integer = 0 To LstVyrobci.Items.Count - 1
            If LstVyrobci.Items(i).Checked Then
                L.Add(CInt(LstVyrobci.Items(i).Tag))
            End If
        Next
        ' Every checked item contributes its ID, so the list may be empty if nothing is checked.
        Navrh = New NavrharObjednavek.NavrhObjednavky(L, CDate(DTOd.Value), CDate(DTDo.Value))
        Navrh.SaveToDB(TxtNazev.Text, TxtPopis.Text)

        Dim Frm As New FrmNavrhObjednavky(Navrh)
        ' This form is closed before the proposal dialog opens.
        Me.Close()
        Frm.ShowDialog()
        If Frm IsNot Nothing Then
            Frm.Dispose()
            Frm = Nothing
        End If

    End Sub


End Class
