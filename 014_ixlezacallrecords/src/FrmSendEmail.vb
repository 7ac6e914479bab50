' Collects an email's recipient, subject and body in a dialog, exposing them through read-only
' properties. Send checks the three fields and closes with OK only when all pass, while Storno
' closes with Cancel, so a caller should read the properties only after an OK result.
Imports Ixleza.Controls.UI

Public Class FrmSendEmail

    ''' <summary>
    ''' Email destination
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property MailTo() As String
        Get
            Return Me.txtMailTo.Text
        End Get
    End Property
    ''' <summary>
    ''' Email subject
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property MailSubject() As String
        Get
            Return Me.txtMailSubject.Text
        End Get
    End Property
    ''' <summary>
    ''' Body of the email
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property MailText() As String
        Get
            Return Me.txtMailText.Text
        End Get
    End Property


    Public Sub New()
        InitializeComponent()

    End Sub

    Private Function Verify() As Boolean

        ' Needs non-blank text containing "@", so "a@b" passes while "   " or "ab" fails; passing
        ' falls through the empty branch.
        If Trim(Me.txtMailTo.Text).Length > 0 And Me.txtMailTo.Text.Contains("@") Then

        Else
            ' Checks run in order and stop at the first failure, so only one message appears.
            MsgboxTranslated("Nezadali jste platné příjemce emailu.", MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        If Trim(Me.txtMailSubject.Text).Length = 0 Then
            MsgboxTranslated("Nezadali jste předmět emailu.", MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        If Trim(Me.txtMailText.Text).Length = 0 Then
            MsgboxTranslated("Nezadali jste text emailu.", MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        Return True
    End Function


    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        ' On failure the dialog stays open with the entered text kept for correction.
        If Verify() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
