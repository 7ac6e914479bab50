Namespace NETCore.Produkty
''' <summary>
''' Nazvy zbozi (SKLAD_CIS_Nazvy): udaje drzi Core.Shared.NETCore.Produkty.Nazev (038).
''' </summary>
Public Class Nazev
    Inherits Core.[Shared].NETCore.Produkty.Nazev

    ''' <summary>
    ''' Vyber nazvu ze seznamu nazvoslovi (oznaceny je prvni nazev zacinajici na Hledat). Vraci ID
    ''' vybraneho nazvu, nebo -1, kdyz uzivatel volbu zrusi.
    ''' </summary>
    Public Shared Function GetList(ByVal Hledat As String) As Integer
        Using frm As New Form With {.Text = "Názvosloví", .Size = New Size(460, 360), .StartPosition = FormStartPosition.CenterParent}
            Dim Nazvy As New AX_DF_Nazvy With {.Dock = DockStyle.Fill}
            Dim btnOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            frm.Controls.Add(Nazvy) : frm.Controls.Add(btnOK) : frm.AcceptButton = btnOK
            Nazvy.p_DruhSeznamu = CoreOld.enums_NazvosloviDruhSeznamu.Nazvoslovi
            Dim Radek = Nazvy.Grd.Rows.FirstOrDefault(Function(r) CStr(r.Cells("Nazev").Value & "").StartsWith(Hledat & "", StringComparison.CurrentCultureIgnoreCase))
            If Radek IsNot Nothing Then Radek.Selected = True
            If frm.ShowDialog <> DialogResult.OK OrElse Nazvy.Grd.Selected.Rows.Count = 0 Then Return -1
            Return CInt(Nazvy.Grd.Selected.Rows(0).Cells("ID").Value)
        End Using
    End Function
End Class
End Namespace
