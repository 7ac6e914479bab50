' Loads one issued document's details and drives this print dialog's preview, payment and
' fiscal-module options. GetDocumentDetails reads the DOKLADY row for iIDDoklad into form fields
' and sets ParagonWritedInFiskal; for a storno document it also reads the original document's
' fiscal computer name and fiscal flag. The preview handlers branch on chkPrintViaFM and
' ParagonWritedInFiskal, so that flag reflects the database only after GetDocumentDetails has run.
' The checkbox handlers lock or unlock the related combo boxes and buttons, several of them
' through SetTlacitka. btnJenUhradit stores the payment method, then either pays or marks the
' document for delivery with a driver, and closes the dialog with OK.
Imports System.Data.SqlClient
Imports System
Imports System.IO.File
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Ixleza.Controls
Imports Core.NETCore.Database
Imports Core.Printing
Imports IxleZa.Vydej.Karta
Imports Core
Imports Core.NETCore
Imports Core.NETCore.VBCore
Imports Core.NETCore.UI
Imports IxleZa.Pokladna.Classes.ClassTextFile
Imports IxleZa.Pokladna
Imports Ixleza.Controls.UI
Imports IxleZa.EDI
Imports IxleZa.EDI.XMLClass
Imports IxleZa.EDI.DataClass
Imports Core.NETCore.Doklady.Vydane.Doklad
Imports Core.Config
Imports Core.NETCore.PrintingHelper.Enums
Imports System.Drawing
Imports Core.NETCore.Hardware.FiscalRegister
Imports Core.NETCore.Hardware.FiscalRegister.FM520
Imports System.Reflection
Imports Core.NETCore.UI.ErrorHandler

Partial Public Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

#Region "Deklarace promenych"

#End Region

    Private Sub GetDocumentDetails()
        ' Reads the whole DOKLADY row for the current document; if no row matches, every field set
        ' below keeps its previous value.
        Dim rs As New SqlCommand("SELECT * from DOKLADY where ID=" & iIDDoklad, Connection)
        Dim rdr As SqlDataReader = rs.ExecuteReader
        If rdr.Read Then

            ' Concatenating with an empty string turns a database null into "" and Val("") gives
            ' 0, so missing transport, contact or recipient IDs become 0 instead of throwing.
            i_ID_Doprava = Val(rdr.Item("ID_Doprava") & "")
            i_ID_Kontakt = Val(rdr.Item("ID_Kontakt") & "")
            i_ID_Prijemce = Val(rdr.Item("ID_Prijemce") & "")

            ' The amount reaches cSysnum as text, so a null Castka arrives there as an empty
            ' string.
            i_DokladCastka = cSysnum(rdr.Item("Castka") & "")
            ' The customer name is looked up from the same ID_Prijemce value that fills
            ' i_ID_Prijemce.
            i_DokladOdberatel = Core.NETCore.Partneri.Partner.Nazev(Val(rdr.Item("ID_Prijemce") & ""))
            i_DokladCislo = Trim(rdr.Item("Cislo_Dokladu") & "")
            ' Only the value 1 counts as already written to the fiscal module; null, 0 or any
            ' other number leaves the flag False, which later selects the full preview rather than
            ' the copy preview.
            If Val(rdr.Item("PrintedOnFiskal") & "") = 1 Then
                ParagonWritedInFiskal = True
            Else
                ParagonWritedInFiskal = False
            End If

            i_FormaUhrady = Val(rdr.Item("ID_FormaUhrady") & "")

        End If
        ' The reader and command are closed here because both variables are reused for the storno
        ' query below.
        Database.Close(rdr, rs)

        '==================================================================================================================
        IsStornoDoklad = Core.NETCore.Doklady.Vydane.Doklad.StornoDocument(iIDDoklad)
        If IsStornoDoklad Then
            ' The second query loads the row of the document that this storno reverses, found
            ' through StornoDocument_IDOrigin.
            rs = New SqlCommand("SELECT * FROM DOKLADY where ID=" & Core.NETCore.Doklady.Vydane.Doklad.StornoDocument_IDOrigin(iIDDoklad) & "", Connection)
            rdr = rs.ExecuteReader
            If rdr.Read Then
                PuvodniDoklad_FiskalName = Trim(rdr.Item("FiskalComputerName") & "")
                ' Same rule as above: only 1 means the original document was written to the fiscal
                ' module.
                If Val(rdr.Item("PrintedOnFiskal") & "") = 1 Then
                    PuvodniDoklad_WritedInFiskal = True
                Else
                    PuvodniDoklad_WritedInFiskal = False
                End If

            End If
            Database.Close(rdr, rs)
        End If

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try


            ' Without the fiscal module, the chosen report is previewed on the chosen printer;
            ' with it, a receipt not yet written to the module gets a full preview and an already
            ' written one gets a copy preview.
            Select Case chkPrintViaFM.Checked
                Case False
                    ' If no document or printer is selected, SelectedItem is Nothing, and the
                    ' resulting exception goes to HandleErr.
                    NahledTisk(CboDokument.SelectedItem.DataValue, iIDDoklad, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.AlwaysPrint, "Paragon " & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad))

                Case True
                    Select Case ParagonWritedInFiskal
                        Case False
                            ' Only the FM520 type is handled, so for any other fiscal type nothing
                            ' is previewed.
                            Select Case FI.FiskalType
                                Case FiskalType.FM520
                                    PreviewParagonOnFiskal_FM520(iIDDoklad, chkFillRecHeader.Checked, chkPrintName2.Checked)
                            End Select
                        Case True
                            'Kopie paragonu
                            Select Case FI.FiskalType
                                Case FiskalType.FM520
                                    PreviewParagonKopieOnFiskal_FM520(iIDDoklad, chkFillRecHeader.Checked, chkPrintName2.Checked)
                            End Select
                    End Select
            End Select

        Catch ex As Exception

            HandleErr(ex, MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    Private Sub BtnNahledProUcetnictvi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNahledProUcetnictvi.Click
        Try
            ' This uses the same preview call as the main document, but with the accounting combos
            ' and a fixed title; errors appear only as a message built from Err.Description.
            NahledTisk(cboDokumentProUcetnictvi.SelectedItem.DataValue, iIDDoklad, "", "", "", "", cboTiskarnaProUcetnictvi.SelectedItem.DisplayText, Core.Printing.Enums.QryType.AlwaysPrint, "Tisk paragonu")

        Catch ex As Exception

            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub BtnSettingProUcetnictvi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the report settings for the selected accounting document; this method has no
        ' Handles clause.
        Core.Printing.UI.EditReportSeting(cboDokumentProUcetnictvi.SelectedItem.DataValue)
    End Sub


    Private Sub chkDontPrintDokument_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDontPrintDokument.CheckedChanged
        ' Checking the box locks every control used to print or preview the main document, and
        ' unchecking it unlocks them again.
        If chkDontPrintDokument.Checked Then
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

    Private Sub chkDontPrintDocumentProUcetnictvi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDontPrintDocumentProUcetnictvi.CheckedChanged
        ' This mirrors chkDontPrintDokument for the accounting copy's controls.
        If chkDontPrintDocumentProUcetnictvi.Checked Then
            cboDokumentProUcetnictvi.Enabled = False
            cboTiskarnaProUcetnictvi.Enabled = False
            mn_kopieProUcetnictvi.Enabled = False
            BtnNahledProUcetnictvi.Enabled = False
        Else
            cboDokumentProUcetnictvi.Enabled = True
            cboTiskarnaProUcetnictvi.Enabled = True
            mn_kopieProUcetnictvi.Enabled = True
            BtnNahledProUcetnictvi.Enabled = True
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel tells the caller that nothing was paid or printed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkPrintViaFiskal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPrintViaFM.AfterCheckStateChanged
        Try
            '------------------------------------------------------------------------------------------
            'Pojistka, ktera pri vydaneho paragonu upowrzni pouze k jeho tisku a nebude mozne tisknout
            'daňový doklad na stejném storechu, pokud nebude jako puvodce daňový doklad
            If ParagonWritedInFiskal = False And TiskPresFiskal = True Then
                If chkPrintViaFM.Checked = False Then
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(822), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        chkPrintViaFM.Checked = False
                    Else
                        chkPrintViaFM.Checked = True

                    End If
                End If
            End If
            '------------------------------------------------------------------------------------------

            Select Case chkPrintViaFM.Checked
                Case False
                    CboDokument.Enabled = True
                    CboTiskarna.Enabled = True
                    btnFMConfig.Visible = False
                    chkDontPrintDokument.Enabled = True
                Case True
                    CboDokument.Enabled = False
                    CboTiskarna.Enabled = False
                    btnFMConfig.Visible = True
                    chkDontPrintDokument.Enabled = False
            End Select
        Catch

        End Try
    End Sub

    Private Sub chkSendByEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendByEmail.CheckedChanged
        ' This shares SetTlacitka with the payment option and delivery-note handlers, so they all
        ' refresh the dialog state the same way.
        SetTlacitka()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveUhrady()
    End Sub

    Private Sub Tisk_Paragon_Fill_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub optUhradaPokladna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUhradaPokladna.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optUhradaRozvoz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUhradaRozvoz.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnJenUhradit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJenUhradit.Click

        ' Checked is compared with 0, meaning False. The message appears only when none of the
        ' three payment options is selected, and DialogResult None keeps the dialog open.
        If (optUhradaRozvoz.Checked = 0 And optUhradaPokladna.Checked = 0) And OptKarta.Checked = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není určen způsob úhrady dokladu.", MsgBoxStyle.Information)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If


        ' Card takes precedence if both are checked; for delivery no payment type is written here.
        If OptKarta.Checked Then
            Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Payments.Enums.PaymentMethods.Card
        ElseIf optUhradaPokladna.Checked Then
            Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Payments.Enums.PaymentMethods.Cash
        End If


        ' Cash always calls Uhradit. Card calls it only when SavePaymentViaCard is set; otherwise
        ' only the payment type stored above is kept.
        If optUhradaPokladna.Checked Then


            'zaplaceni v hotovosti
            'pokud je zvolena hotovost-> uhrada-> tisk pokladniho dokladu
            Uhradit()
        ElseIf OptKarta.Checked Then
            'zkontrlolovat zda tisknout pokladni doklad
            If Config.Global.Documents.Output.O.SavePaymentViaCard Then
                Uhradit()
            End If

        Else
            'pokud je zvolen rozvoz tak budeme jen ulozeny
            If cboRidic.SelectedItem Is Nothing Then
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrán řidič.", MsgBoxStyle.Information)
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
            ' Delivery marks the document and records the selected driver's ID.
            Core.NETCore.Doklady.Vydane.Doklad.Rozvoz(iIDDoklad) = True
            ' A driver must be selected. With no selection, the check above keeps the dialog
            ' open.
            Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) = cboRidic.SelectedItem.DataValue


        End If

        ' Every path that passes validation ends here with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ChkDodList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDodList.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub BtnNahledDodaciList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNahledDodaciList.Click
        Try

            ' A DataValue of -1 marks the entry with no delivery-note report, so nothing is
            ' previewed for it.
            If CboDocDodaciList.SelectedItem.DataValue <> -1 Then
                NahledTisk(CboDocDodaciList.SelectedItem.DataValue, iIDDoklad, "", "", "", "", cboTiskarnaDodaciListy.SelectedItem.DisplayText, Core.Printing.Enums.QryType.AlwaysPrint, "Tisk dodacího listu k daňovému dokladu")
            End If

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    Private Sub chkPrintViaFiskal_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintViaFM.CheckedChanged

    End Sub

    Private Sub chkFillHeader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFillRecHeader.CheckedChanged
    End Sub

    Private Sub chkPrintNazev2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintName2.CheckedChanged

    End Sub

    Private Sub btnFiskalConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFMConfig.Click
        ' Using disposes the FM520 control dialog once it closes.
        Using FM As New Ixleza.FiskalniModul.FM520_Ovladani
            FM.ShowDialog()
        End Using

    End Sub
End Class
