' Lets the user pick one resolution from the list control and hands the choice back through Tag.
' The caller runs Nacist to fill the list, shows the form, then reads Tag. After OK, Tag holds the
' ID cell of the first selected grid row; after any other close it holds -1. Load and Activated
' both move focus to the grid.
Imports Ixleza.Controls

Partial Public Class FrmReseniPohledavky

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub Nacist()

        Synaptic_Pohledavky_Reseni_Seznam1.Nacist()

    End Sub

    Private Sub FrmReseniPohledavky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Any error from the focus call is swallowed, so it never stops the form from opening.
            Synaptic_Pohledavky_Reseni_Seznam1.Grd.Focus()
        Catch

        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmReseniPohledavky_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK

                ' With no row selected, OK shows a message and cancels the close, so the user must
                ' select a row or cancel.
                If Synaptic_Pohledavky_Reseni_Seznam1.Grd.Selected.Rows.Count > 0 Then
                    Me.Tag = Synaptic_Pohledavky_Reseni_Seznam1.Grd.Selected.Rows.Item(0).Cells.Item("ID").Value
                Else
                    UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information, Nothing, "")
                    Me.Tag = -1
                    e.Cancel = True
                End If
            Case Else
                ' Any result other than OK, including closing through the window frame, reports
                ' -1.
                Me.Tag = -1
        End Select

    End Sub

    Private Sub FrmReseniPohledavky_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Try
            Synaptic_Pohledavky_Reseni_Seznam1.Grd.Focus()
        Catch

        End Try

    End Sub

End Class
