' A modal dialog where the user picks a customer and a document type. The constructor takes a
' partner id and an optional type, and Nacist uses them to preselect the customer control and a
' matching radio button. OK and Storno set DialogResult and close. The Closing handler validates
' only an OK result, and a failed check keeps the dialog open. A separate button closes the dialog
' with Ignore and opens FrmFakturace for the chosen customer.
Imports Core
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore
Imports IxleZa.Partneri
Imports Ixleza.Controls

Public Class frmAddDoklad
    Private iIDPartner As Integer = -1
    Private iIDDruhDokladu As Enums.Druhy
    ''' <summary>
    ''' Nacist has to run after InitializeComponent, because it writes to controls that only exist
    ''' once the designer code has run.
    ''' </summary>
    Sub New(ByVal IDPartner As Integer, Optional ByVal DruhDokladu As Enums.Druhy = Enums.Druhy.Nedefinovan)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)
        iIDPartner = IDPartner
        iIDDruhDokladu = DruhDokladu
        Nacist()

    End Sub

    Private Sub Nacist()

        If iIDPartner <> -1 Then AX_Zakaznik1.IDKontakt = iIDPartner
        If iIDDruhDokladu <> -1 Then

            ' Types not listed here leave the radio buttons in their designer state.
            Select Case iIDDruhDokladu
                Case Enums.Druhy.Faktura : Opt_Type_1.Checked = True
                Case Enums.Druhy.FakturaZalohova : Opt_Type_2.Checked = True
                Case Enums.Druhy.Paragon : Opt_Type_4.Checked = True
                Case Enums.Druhy.DobropisFaktury : Opt_Type_5.Checked = True
                Case Enums.Druhy.FakturaZaBody : Opt_Type_6.Checked = True
            End Select

        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Frm_SelectType_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' Focus can throw while the form is still activating, so any error is swallowed.
            If Opt_Type_1.Checked Then Opt_Type_1.Focus()
        Catch : End Try
    End Sub

    Private Sub Frm_SelectType_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                ' Resetting DialogResult to None and cancelling the close keeps the dialog open,
                ' so the user can fix the input and press OK again.
                If Not ValidateForm() Then Me.DialogResult = Windows.Forms.DialogResult.None : e.Cancel = True
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        ' An IDKontakt of -1 means no customer is selected. The search box gets focus so the user
        ' can pick one.
        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(837), MsgBoxStyle.Information, Nothing, "")
            AX_Zakaznik1.TxtHledatFirmu.Focus()
            Return False
        End If

        ' The credit block is skipped when the selected type is a credit note or
        ' points invoice. The customer checked here is the selected one.
        If Core.NETCore.Partneri.Partner.BlokovatObjednavkyClient(AX_Zakaznik1.IDKontakt) And Not Opt_Type_5.Checked And Not Opt_Type_6.Checked Then
            Ixleza.Controls.UI.MsgboxTranslated("Zákazník má překročen kredit. Vytvoření objednávky je blokováno.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        ' The Paragon type (Opt_Type_4) is rejected when the current user's MaPokladnu is false.
        If Opt_Type_4.Checked And Not Core.NETCore.Users.User.MaPokladnu Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(838), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub btnzVydejek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnzVydejek.Click

        ' This needs IDKontakt above zero, which is stricter than the -1 check in ValidateForm.
        If AX_Zakaznik1.IDKontakt > 0 Then
            Dim frm As New FrmFakturace(AX_Zakaznik1.IDKontakt, New Microsoft.VisualBasic.Collection)
            ' Ignore skips validation, because the Closing handler checks only OK. The dialog
            ' closes before FrmFakturace is shown modally.
            Me.DialogResult = Windows.Forms.DialogResult.Ignore
            Me.Close()
            frm.ShowDialog()
            frm.Dispose()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
        End If

    End Sub

End Class
