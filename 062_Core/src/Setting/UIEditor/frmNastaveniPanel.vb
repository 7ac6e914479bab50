' Wraps any settings control in a 700x450 dialog. The control fills the window above a bottom OK
' button, which closes it with DialogResult.OK and also answers Enter.
Namespace Setting.UIEditor
''' <summary>Okno nastaveni s jednim panelem (ovladacem nastaveni) a tlacitkem OK.</summary>
Public Class frmNastaveniPanel
    Inherits Ixleza.Controls.IForm

    Public Sub New(ByVal Panel As Control)
        MyBase.New()
        Me.Width = 700 : Me.Height = 450
        Me.StartPosition = FormStartPosition.CenterParent
        Panel.Dock = DockStyle.Fill
        Dim Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Me.Controls.Add(Panel)
        Me.Controls.Add(Ok)
        Me.AcceptButton = Ok
    End Sub

End Class
End Namespace
