Imports Ixleza.Controls


Public Class FrmPrikazyUI
  Inherits Ixleza.Controls.IForm


  Public Sub New()

    ' Toto volání je vyžadováno návrhářem.
    InitializeComponent()

    ' Přidejte libovolný kód inicializace za volání InitializeComponent().
    With Me.Prikazy_Seznam_UI1
      ' AddMonths keeps the day within the previous month: in January it yields December of last year, and
      ' 31 March yields the last day of February.
      .AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
      .AxFindBar1.FilterDateTo = Now

    End With
    With Prikazy_Seznam_UI1
      .Nacist()
    End With

  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
  End Sub

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()

  End Sub

  Private Sub FrmObjednavkyUI_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Only an OK close requires a selected row.
    If Me.DialogResult = Windows.Forms.DialogResult.OK Then
      With Me.Prikazy_Seznam_UI1.Grd
        If .Selected.Rows.Count = 0 Then
          UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information, Nothing, "")
          ' Clearing the result stops a later close from counting as OK.
          Me.DialogResult = Windows.Forms.DialogResult.None
          e.Cancel = True
          Exit Sub
        End If
      End With
    End If
  End Sub

End Class
