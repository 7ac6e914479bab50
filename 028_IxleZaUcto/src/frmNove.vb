' Lets the user choose a month and a year. The constructor fills both combo boxes through the
' Core.Periody helpers, passing the current month and year. The OK and Storno buttons set the
' dialog result and close the form, and the Closing handler then copies the choice into the public
' fields.
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Public Class frmNove

    ''' <summary>
    ''' A value of -1 means no choice was confirmed.
    ''' </summary>
    Public iMesic As Integer = -1
    Public iRok As Integer = -1

    Public Sub New()

        ' Inicializace komponent nového formuláře.
        InitializeComponent()

        Core.Periody.UI.SeznamMesicu(Me.CboMesic, Now.Month, False, True)
        Core.Periody.UI.SeznamRoku(Me.cboRok, Now.Year, False)

    End Sub

    Private Sub frmListNove_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The fields are written only here, so callers should read them after the form has closed.
        ' Any result other than OK or Cancel leaves them unchanged.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                Me.iMesic = CInt(CboMesic.SelectedItem.DataValue)
                Me.iRok = CInt(cboRok.SelectedItem.DataValue)

            Case Windows.Forms.DialogResult.Cancel
                Me.iMesic = -1
                Me.iRok = -1
        End Select

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
