' Dialog for choosing a partner and a recipient through the AX_Zakaznik1 control, whose IDs
' callers read through IDOdberatel and IDPrijemce after it closes. Closing with OK is only allowed
' once ValidateForm accepts the selection; otherwise the dialog stays open.
Imports Core.Enums
Imports System
Imports Ixleza.Controls
Imports Ixleza.Controls.ListViewMessageBox
Imports System.Windows.Forms
Imports Core
Imports Core.Enums.Jazyk
Imports System.ComponentModel
Public Class frmAddNabidka

    Public Sub New()

        ' Volání nezbytné pro návrháře
        InitializeComponent()

        Call Me.Nacist()
        ' Přidejte libovolnou inicializaci po volání metody InitializeComponent().
    End Sub

    ''' <summary>
    ''' Read straight from the control when called, not stored, so it reflects the selection at the
    ''' moment the caller asks.
    ''' </summary>
    Public ReadOnly Property IDOdberatel() As Integer
        Get
            Return AX_Zakaznik1.IDKontakt
        End Get
    End Property
    Public ReadOnly Property IDPrijemce() As Integer
        Get
            Return AX_Zakaznik1.IDPrijemce
        End Get
    End Property

    Private Sub Nacist()
    End Sub


    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult is set before Close so that the Closing handler can see that OK was pressed
        ' and validate the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Frm_SelectType_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only OK is validated; Cancel and any other result close without checks.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Me.ValidateForm = False Then
                    ' Resetting to None and cancelling the close keeps the dialog open so the user
                    ' can correct the selection.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                Else

                End If
        End Select
    End Sub

#Region "Validace"
    Private Function ValidateForm() As Boolean

        ' An IDKontakt of -1 is treated as no partner chosen, so the user is told and focus moves
        ' to the search box.
        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Vyberte partnera.", MsgBoxStyle.Information, Nothing, "")
            AX_Zakaznik1.TxtHledatFirmu.Focus()
            Return False
        End If

        Return True
    End Function 'ValidateForm

#End Region


End Class
