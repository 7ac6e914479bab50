' Shows a selectable grid, Pripady1, either unfiltered or filtered to one contact, and returns OK
' or Cancel. The OK and Cancel buttons only set DialogResult and close. The Closing handler runs
' ValidateForm only for OK, and keeps the form open unless exactly one row is selected.
Imports Core
Imports Core.NETCore.Obchod
Imports Core.NETCore.Partneri
Imports Core.Database
Imports Core.NETCore

Public Class FrmList

#Region "Constructor"
  Public Sub New()
    ' Volání pro inicializaci návrháře Windows Forms.
    InitializeComponent()
    Pripady1.Nacist()
    Me.Text = Core.NETCore.Preklady.Preklad.Text("Výběr obchodního případu")
  End Sub

  Public Sub New(ByVal IDKontakt As Integer)
    ' Volání pro inicializaci návrháře Windows Forms.
    InitializeComponent()
    ' Loads only the rows for IDKontakt, and the title gets that partner's name appended after the
    ' translated text.
    Pripady1.Nacist(IDKontakt)
    Me.Text = Core.NETCore.Preklady.Preklad.Text("Výběr obchodního případu zákazníka :") & " " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
  End Sub
#End Region

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub FrmList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    Select Case Me.DialogResult
      Case Windows.Forms.DialogResult.OK
        ' Resetting DialogResult to None together with cancelling the close keeps the dialog open,
        ' so the user can correct the selection.
        If Not Me.ValidateForm Then
          Me.DialogResult = Windows.Forms.DialogResult.None
          e.Cancel = True
        End If
    End Select
  End Sub

  Private Function ValidateForm() As Boolean
    ' Zero rows and several rows each show a translated message and fail.
    If Me.Pripady1.Grd.Selected.Rows.Count = 0 Then
      Ixleza.Controls.UI.MsgboxTranslated("Není vybrán obchodní případ.", MsgBoxStyle.Information, Nothing, "")
      Return False
    End If

    If Me.Pripady1.Grd.Selected.Rows.Count > 1 Then
      Ixleza.Controls.UI.MsgboxTranslated("Je označen více než jeden obchodní případ. Musí být označen pouze jeden obchodní případ.", MsgBoxStyle.Information, Nothing, "")
      Return False
    End If

    Return True
  End Function
End Class
