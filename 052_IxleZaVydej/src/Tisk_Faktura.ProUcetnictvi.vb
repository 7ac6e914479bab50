' Partial part of the invoice print dialog that wires up the accounting-copy print controls, greys
' out each set of print controls when its "don't print" box is ticked, and sends every
' payment-option or email change through SetTlacitka. On closing with OK the form calls Print,
' first asking for confirmation for a cash payment when the user's setting asks for that.
Imports Ixleza.Controls
Imports Core.Settings
Imports IxleZa.EDI
Imports IxleZa.Pokladna.Pokladna_Hotovost
Imports Core.Logging
Imports Core.Ciselniky.Rady
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Core.Printing

Partial Public Class Tisk_Faktura
    Inherits IForm

#Region "Private declaration"

#End Region

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to the accounting-copy controls.
    ''' </summary>
    Friend WithEvents chkNetisDokladProUcetnictvi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents BtnNahledProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_KopieProUcetnictvi As Ixleza.Controls.INumericEditor

    Private Sub BtnNahledProUcetnictvi_Click(sender As Object, e As EventArgs) Handles BtnNahledProUcetnictvi.Click
        Try
            'Náhled tisku
            Core.Printing.Print.NahledTisk(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue), CStr(Val(iIDDoklad)), String.Empty, String.Empty, String.Empty, String.Empty, cboTiskarnaProUcetnictvi.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Doklad, "Faktura")
        Catch
            ' Any failure only shows a message box, so the dialog stays open.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Zaklikne/Odklikne nahled
    ''' </summary>
    Private Sub ChkNetiskDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        ' Ticking the box disables document, printer, copy count and preview together; unticking
        ' re-enables all four.
        If ChkNetiskDoklad.Checked Then
            CboDokument.Enabled = False
            CboTiskarna.Enabled = False
            nm_Kopie.Enabled = False
            BtnNahled.Enabled = False
        Else
            CboDokument.Enabled = True
            CboTiskarna.Enabled = True
            nm_Kopie.Enabled = True
            BtnNahled.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Zaklikne/Odklikne nahled
    ''' </summary>
    Private Sub chkNetisDokladProUcetnictvi_CheckedChanged(sender As Object, e As EventArgs) Handles chkNetisDokladProUcetnictvi.CheckedChanged
        ' Same toggling for the accounting-copy set, independent of the main set.
        If chkNetisDokladProUcetnictvi.Checked Then
            cboDokumentProUcetnictvi.Enabled = False
            cboTiskarnaProUcetnictvi.Enabled = False
            nm_KopieProUcetnictvi.Enabled = False
            BtnNahledProUcetnictvi.Enabled = False
        Else
            cboDokumentProUcetnictvi.Enabled = True
            cboTiskarnaProUcetnictvi.Enabled = True
            nm_KopieProUcetnictvi.Enabled = True
            BtnNahledProUcetnictvi.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A Cancel result makes FormClosing return early, so nothing is printed.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Each payment option recalculates the button states the same way.
    ''' </summary>
    Private Sub optPrevodniPrikaz_CheckedChanged(sender As Object, e As EventArgs) Handles optPrevodniPrikaz.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optUhradaPokladna_CheckedChanged(sender As Object, e As EventArgs) Handles optUhradaPokladna.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optUhradaRozvoz_CheckedChanged(sender As Object, e As EventArgs) Handles optUhradaRozvoz.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub ChkPrijmDoklad_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_1(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub Tisk_Faktura_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK close prints; closing by any other means skips all the logic below.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        If optUhradaPokladna.Checked Then
            ' The per-user setting decides whether a cash payment needs confirming.
            If User.UserInterface.AskBeforeCashPayment(iIDUser) Then
                If MsgBox("Přejete si zapsat hotovostní úhradu do Vaší pokladny?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Print()
                Else
                    ' Answering No cancels the close and clears the result, so the form stays open
                    ' for another choice.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Else
                Print()
            End If
        Else
            Print()
        End If
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkSendByEmail.CheckedChanged
        SetTlacitka()
    End Sub

End Class
