' Choice dialog: the constructor fills cboSklad with warehouses, and the combo is usable only
' while OptPrevest is checked. BtnOK or BtnStorno sets DialogResult before closing, for the caller
' to read.
Imports Core.NETCore
Public Class frmErrCorrection

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    'naplnime sklady
    Warehouse.UI.SeznamSkladu(cboSklad)

    'nastavime tlacitka
    SetTlacitka()

  End Sub

  Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

    Me.DialogResult = DialogResult.OK
    Me.Close()

  End Sub

  Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click

    Me.DialogResult = DialogResult.Cancel
    Me.Close()

  End Sub

  Private Sub OptOpravit_CheckedChanged(sender As Object, e As EventArgs) Handles OptOpravit.CheckedChanged

    SetTlacitka()

  End Sub

  Private Sub OptPrevest_CheckedChanged(sender As Object, e As EventArgs) Handles OptPrevest.CheckedChanged

    SetTlacitka()

  End Sub

  Private Sub SetTlacitka()

    If OptPrevest.Checked Then
      cboSklad.Enabled = True
    Else
      cboSklad.Enabled = False
    End If

  End Sub

End Class
