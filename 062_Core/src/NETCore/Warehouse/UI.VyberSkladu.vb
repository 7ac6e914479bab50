' Builds a modal dialog at run time for picking one warehouse. ListOfWarehouse supplies the IDs in
' number order, and a separate query per ID fetches its "number name" label. The key of the
' selected KeyValuePair is returned.
Imports System.Windows.Forms

Namespace NETCore.Warehouse
Partial Public Class UI

    ''' <summary>
    ''' Vyber skladu v dialogu Nadpis (Popis nad seznamem): nearchivovane sklady mimo IDSkladVynechat
    ''' (s JenHlavni jen hlavni), vybran IDVybrany. Vraci ID vybraneho skladu, -1 pri zruseni.
    ''' </summary>
    Public Shared Function GelList_Sklady(ByVal IDVybrany As Integer, ByVal IDSkladVynechat As Integer, ByVal JenHlavni As Boolean, ByVal Nadpis As String, ByVal Popis As String) As Integer
        Using Frm As New Form With {.Text = Nadpis, .StartPosition = FormStartPosition.CenterParent, .Width = 360, .Height = 320, .MinimizeBox = False, .MaximizeBox = False}
            Dim Lst As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "Value", .ValueMember = "Key"}
            Dim Btn As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            Frm.Controls.Add(Lst)
            Frm.Controls.Add(New Label With {.Text = Popis, .Dock = DockStyle.Top, .AutoSize = True})
            Frm.Controls.Add(Btn)
            Frm.AcceptButton = Btn
            For Each ID As Integer In ListOfWarehouse(JenHlavni)
                If ID = IDSkladVynechat Then Continue For
                Dim Nazev As Object = Database.Scalar("SELECT isnull(Number,'') + ' ' + isnull(Name,'') FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", "@ID", ID)
                ' The items are KeyValuePairs, so the list shows Value and the key can be read
                ' back afterwards. Add returns the index that is used to preselect IDVybrany.
                Dim i As Integer = Lst.Items.Add(New KeyValuePair(Of Integer, String)(ID, Nazev & ""))
                If ID = IDVybrany Then Lst.SelectedIndex = i
            Next
            ' A double-click closes the dialog with OK, as the button does.
            AddHandler Lst.DoubleClick, Sub() Frm.DialogResult = DialogResult.OK
            ' Cancelling or closing the window gives -1. So does confirming with nothing selected,
            ' for example when IDVybrany was excluded or is not in the list.
            If Frm.ShowDialog() <> DialogResult.OK OrElse Lst.SelectedItem Is Nothing Then Return -1
            Return CType(Lst.SelectedItem, KeyValuePair(Of Integer, String)).Key
        End Using
    End Function
End Class
End Namespace
