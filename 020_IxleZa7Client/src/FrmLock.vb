' Prompts for the current user's PIN. OK closes with DialogResult OK, and the closing handler then
' compares the PIN with the connected user's. A mismatch cancels the close, clears the box and
' counts the attempt, until the third failure closes with Cancel. Cancel closes without a check.
Imports Core
Imports Ixleza.Controls

Public Class FrmLock

#Region "Private"
    ''' <summary>
    ''' Starts at 1, so the first two wrong PINs allow a retry and the third one takes the Cancel
    ''' branch.
    ''' </summary>
    Private BadAttemp As Integer = 1
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmLock_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TxtPin.Focus()
        LblInfo.Text = Translator.LocalizedString(37) & Format(Core.DateTime.ServerDateTime.ServerDate, "HH:mm") & ". " & Translator.LocalizedString(38) & Core.CurrentConnection.mdCurrent.User.UserName & "."
    End Sub

    Private Sub FrmLock_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Try
            TxtPin.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmLock_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If Not ValidatePin() Then
                If BadAttemp < 3 Then
                    e.Cancel = True
                    Me.DialogResult = DialogResult.None
                    MsgboxTranslated(Translator.LocalizedString(39), MsgBoxStyle.Information, Nothing, "")
                    TxtPin.Focus()
                    BadAttemp += 1
                Else
                    MsgboxTranslated(Translator.LocalizedString(40), MsgBoxStyle.Information, Nothing, "")
                    ' Switching to Cancel before Close makes the re-entered closing handler skip
                    ' the PIN check.
                    Me.DialogResult = DialogResult.Cancel
                    Me.Close()
                End If
            End If
        End If
    End Sub

#Region "Private"

    Private Function ValidatePin() As Boolean
        ' Val reads only a leading number, so empty or non-numeric text compares as 0.
        If Val(TxtPin.Text) <> CurrentConnection.mdCurrent.User.UserPin Then
            TxtPin.Text = ""
            Return False
        Else
            Return True
        End If
    End Function

#End Region

End Class
