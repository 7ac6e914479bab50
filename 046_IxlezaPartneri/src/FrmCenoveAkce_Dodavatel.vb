''' <summary>
''' Okno s cenovymi akcemi dodavatele (CenoveAkce_Dodavatel), jako FrmCenoveAkce_Odberatel u
''' odberatele; otevira ho karta partnera a ctlPartner pro dodavatele IDKontakt.
''' </summary>
Public Class FrmCenoveAkce_Dodavatel
    Inherits Ixleza.Controls.IForm

    Friend WithEvents CenoveAkce_Dodavatel1 As New Ixleza.Partneri.CenoveAkce_Dodavatel With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Because this button is both AcceptButton and CancelButton, Enter and Esc both close the
    ''' window with Cancel. The fixed Location together with the bottom-right anchor keeps it at the
    ''' panel's right edge.
    ''' </summary>
    Friend WithEvents BtnCancel As New Ixleza.Controls.IStandardButton With {.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right, .AutoTranslate = True, .DialogResult = DialogResult.Cancel, .Location = New Point(523, 4), .Size = New Size(82, 28), .Tag = "<LS:501#>", .Text = "Zavřít"}

    Public Sub New(ByVal IDKontakt As Integer)
        Dim Panel1 As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        Panel1.Controls.Add(BtnCancel)
        Me.AcceptButton = BtnCancel
        Me.CancelButton = BtnCancel
        Me.BackColor = Color.WhiteSmoke
        Me.ClientSize = New Size(609, 379)
        Me.Controls.Add(CenoveAkce_Dodavatel1)
        Me.Controls.Add(Panel1)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Cenové akce dodavatele"
        ' The actions are loaded in the constructor, so the grid is already filled for contact
        ' IDKontakt when the window is shown.
        Me.CenoveAkce_Dodavatel1.Nacist(IDKontakt)
    End Sub
End Class
