' A picker dialog that shows the agreement list in an embedded list control and returns the chosen
' ID through Tag. Nacist must be called to load the list. On an OK close, Tag receives the ID cell
' of the first selected grid row. Any other outcome leaves -1 in Tag, so the caller reads the
' result from Tag after the dialog closes.
Imports System.ComponentModel

Public Class FrmDohody
    Public Sub Nacist()
        Me.Synaptic_Pohledavky_Reseni_Seznam1.Nacist()
    End Sub

    Private Sub FrmReseniPohledavky_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception from focusing the grid is ignored, so the form still opens.
        Try
            Me.Synaptic_Pohledavky_Reseni_Seznam1.Grd.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmReseniPohledavky_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK

                If Me.Synaptic_Pohledavky_Reseni_Seznam1.Grd.Selected.Rows.Count > 0 Then
                    ' If several rows are selected, only the first one is used.
                    Me.Tag = Me.Synaptic_Pohledavky_Reseni_Seznam1.Grd.Selected.Rows(0).Cells("ID").Value
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information)
                    ' Setting -1 and cancelling the close keeps the dialog open until a row is
                    ' picked or the user leaves some other way.
                    Me.Tag = -1
                    e.Cancel = True
                End If

            Case Else
                ' -1 tells the caller that no agreement was chosen.
                Me.Tag = -1
        End Select

    End Sub

    Private Sub FrmReseniPohledavky_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus goes back to the grid every time the form is reactivated, so the keyboard keeps
        ' working in the list.
        Try
            Me.Synaptic_Pohledavky_Reseni_Seznam1.Grd.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Synaptic_Pohledavky_Reseni_Seznam1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Synaptic_Pohledavky_Reseni_Seznam1.Load

    End Sub
End Class
