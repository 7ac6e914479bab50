' Saves and manages the product card form. Ulozit writes every edited field of the product row iID
' to SKLAD_Produkty in one UPDATE, then stores the price calculation and the serial-number flag.
' Saving is driven by FormClosing: BtnOK only sets DialogResult to OK and closes. FormClosing runs
' Ulozit and cancels the close when UlozeniSelhalo reports a failure. Cancelling a card opened in
' add-new mode deletes its row. Set_Tlacitka keeps dependent inputs enabled in line with their
' checkboxes, and the toolbar and buttons open related group, stock and supplier cards.
Imports Ixleza.GeneralEvents
Imports Ixleza.GeneralEvents.clsKey
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface

Partial Public Class Karta_Produktu
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set by Ulozit on each run and read by FormClosing right after, so it only reflects the most
    ''' recent save attempt.
    ''' </summary>
    Private UlozeniSelhalo As Boolean = False

    Public Sub Ulozit()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking database work starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        Application.DoEvents()


        '//Ulozeni karty 
        Dim c As SqlClient.SqlCommand
        ' Reset before each attempt so that an earlier failure does not keep the form from closing
        ' after a later successful save.
        UlozeniSelhalo = False
        Try
            ' The row with ID iID must already exist, because only an UPDATE is issued. Text
            ' fields pass through CorrectSQLString, some with a length such as 30 or 250. Numbers
            ' go through cSQLnum and the date through cSQLDat. Checkboxes become 1 or 0 via IIf.
            ' DINFO_VahaCelkem is computed here rather than read from a control: net 2.5 plus
            ' packaging 0.3 stores 2.8. Barva stores the colour as a signed ARGB integer, so
            ' opaque red is written as -65536.
            c = New SqlClient.SqlCommand( _
           "UPDATE         SKLAD_Produkty " & _
              "SET                           ID_Typ=" & 1 & ", " & _
            "               DINFO_ID_MaterialObalu=" & CboMaterialObal.SelectedItem.DataValue & ", " & _
            "               DINFO_Vaha=" & cSQLnum(nm_Vaha.Value) & ", " & _
            "               DINFO_VahaObalu=" & cSQLnum(nm_VahaObal.Value) & ", " & _
            "               DINFO_VahaCelkem=" & cSQLnum(nm_Vaha.Value + nm_VahaObal.Value) & ", " & _
            "               Katalog_Nazev='" & CorrectSQLString(txtKatalog.Text, 30) & "', " & _
            "               Katalog_Strana='" & CorrectSQLString(txtKatalog_Strana.Text, 10) & "', " & _
            "               Barva=" & clr_Radek.Color.ToArgb() & ", " & _
            "               Popis='" & CorrectSQLString(TxtPopis.Text, 250) & "', " & _
            "               CarovyKod='" & CorrectSQLString(CtlBarCode1.BarCode) & "', " & _
            "               ID_Label=" & cboIDReport.SelectedItem.DataValue & ", " & _
            "               Tisk1ksSkladovehoStitku=" & IIf(chkTisk1ksStitku.Checked, 1, 0) & ", " & _
            "               Poznamka_Tisk_Cenovka='" & CorrectSQLString(txtPopisTiskCenovky.Text) & "', " & _
            "               Eshop_IndivDod=" & IIf(chkZkratkaDodav.Checked, 1, 0) & ", " & _
            "               Eshop_IndivDodText='" & CorrectSQLString(txtZkratkaDodavateleProEshop.Text, 15) & "', " & _
            "               BonusSystem_Individual=" & IIf(chkIndivBodovaHodnota.Checked, 1, 0) & ", " & _
            "               BonusSystem_HodnotaFaktura=" & cSQLnum(nmBodovaHodnotaFaktura.Value) & ", " & _
            "               BonusSystem_HodnotaDobropis=" & cSQLnum(nmBodovaHodnotaDobropis.Value) & ", " & _
            "               Info_VraceniZbozi='" & CorrectSQLString(txtVraceniZbozi.Text, 50) & "', " & _
            "				Vyprodej=" & IIf(chkVyprodej.Checked, 1, 0) & ", " & _
          "				VyprodejDatum=" & cSQLDat(DTVyprodej.Value) & ", " & _
            "               Priplatek1=" & IIf(chkPriplatek1.Checked, 1, 0) & ", " & _
            "               Priplatek2=" & IIf(chkPriplatek2.Checked, 1, 0) & ", " & _
            "               Priplatek3=" & IIf(chkPriplatek3.Checked, 1, 0) & ", " & _
            "               Priplatek1Castka=" & cSQLnum(nmPriplatek1.Value) & ",  " & _
            "               Priplatek2Castka=" & cSQLnum(nmPriplatek2.Value) & ",  " & _
            "               Priplatek3Castka=" & cSQLnum(nmPriplatek3.Value) & ",  " & _
            "               Priplatek1Popis='" & CorrectSQLString(txtPriplatek1.Text, 50) & "' , " & _
            "               Priplatek2Popis='" & CorrectSQLString(txtPriplatek2.Text, 50) & "' , " & _
            "               Priplatek3Popis='" & CorrectSQLString(txtPriplatek3.Text, 50) & "' ,  " & _
            "				CelniKod='" & CorrectSQLString(txtCelniSazebnik.Text) & "' , " & _
            "				ITS_OriginCountry='" & CorrectSQLString(txtZemePuvodu.Text, 3) & "' " & _
           "WHERE          ID=" & iID, Database.Connection)
            ' If this UPDATE throws, the price save and the serial-number flag below are skipped,
            ' because they sit in the same Try.
            c.ExecuteNonQuery()
            Database.Close(c)

            '//Cenova kalkulace
            Synaptic_Produkty_Ceny1.UlozitNC()
            ' Indexed property assignment keyed by iID: the checkbox state is passed for this
            ' product through the Produkt class rather than through the UPDATE above.
            Core.NETCore.Produkty.Produkt.EvidovatSerioveCisla(iID) = ChkVyrobniCisla.Checked
        Catch ex As Exception
            ' The exception is reported here, and FormClosing keeps the form open after it.
            UlozeniSelhalo = True
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Reached after success or after a handled exception, so the cursor is restored in both
        ' cases.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only sets the result and closes. The actual save happens in FormClosing, which sees
        ' DialogResult OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Any result other than OK makes FormClosing skip saving and, in add-new mode, delete the
        ' new row.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Set_Tlacitka()
        ' The caption is built from the product and group code labels, e.g. "P100 (G7)".
        ' TextDescription appends the supplier label, e.g. "P100 (G7) Supplier".
        ICaptionEditForm1.Description = lblKodProduktu.Text & " (" & lblKodSkupiny.Text & ")"

        TextDescription = lblKodProduktu.Text & " (" & lblKodSkupiny.Text & ") " & lblDodavatel.Text

        ' The e-shop supplier abbreviation is editable only while its checkbox is ticked. Ulozit
        ' still writes the text either way.
        If Me.chkZkratkaDodav.Checked Then
            txtZkratkaDodavateleProEshop.Enabled = True
        Else
            txtZkratkaDodavateleProEshop.Enabled = False
        End If

        ' Both point values (invoice and credit note) follow the individual-points checkbox
        ' together.
        If chkIndivBodovaHodnota.Checked Then
            nmBodovaHodnotaDobropis.Enabled = True
            nmBodovaHodnotaFaktura.Enabled = True
        Else
            nmBodovaHodnotaDobropis.Enabled = False
            nmBodovaHodnotaFaktura.Enabled = False
        End If


        ' Each surcharge amount and description is enabled by its own checkbox, 1 to 3.
        nmPriplatek1.Enabled = chkPriplatek1.Checked
        txtPriplatek1.Enabled = chkPriplatek1.Checked
        nmPriplatek2.Enabled = chkPriplatek2.Checked
        txtPriplatek2.Enabled = chkPriplatek2.Checked
        nmPriplatek3.Enabled = chkPriplatek3.Checked
        txtPriplatek3.Enabled = chkPriplatek3.Checked


    End Sub

    Private Sub ChkZaloha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub OptEshopPopisSkupiny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub OptEshopPopisVlastni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Function ValidateForm() As Boolean

        Return True

    End Function

    Private Sub Karta_Podproduktu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Select Case branches on the result set before Close: only OK saves, and every other
        ' result, including Cancel and None, falls to Case Else.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                '//don't close instantly
                If ValidateForm() Then
                    Ulozit()
                    If UlozeniSelhalo Then
                        ' Cancelling the close keeps the form open. Resetting DialogResult to None
                        ' stops a later close from being treated as OK and saving again.
                        e.Cancel = True
                        DialogResult = DialogResult.None
                    End If
                Else
                    e.Cancel = True
                    DialogResult = DialogResult.None
                End If
            Case Else
                ' In add-new mode the row already exists in SKLAD_Produkty, as Ulozit only updates
                ' it, so leaving without OK removes it.
                If AddNewMode Then
                    '//remove record if it was consider add new and user canceled
                    DeleteOnCancelNew()
                End If
        End Select


    End Sub

    Private Sub DeleteOnCancelNew()
        ' Deletes by iID alone and runs outside any Try. An exception here propagates out of
        ' FormClosing.
        Dim c As New SqlClient.SqlCommand("DELETE SKLAD_Produkty WHERE ID=" & iID, Database.Connection)
        c.ExecuteNonQuery()
        Database.Close(c)
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Prints the price label for the product first, then opens the print dialog for the
        ' product card type with the same iID.
        Printing.Print.PrintProduktCenovka(iID)
        Printing.UI.PrintDialog(Printing.Print_Enums.DefaultType.KartaProduktu, iID, "Karta produktu", Me, -1)
    End Sub

    Private Sub CtlBarCode1_BarCodeReaded(ByVal BarCode As String) Handles CtlBarCode1.BarCodeReaded
        ' After a barcode is read, focus moves to OK, so the next key press acts on that button.
        BtnOK.Focus()
    End Sub

    Private Sub TxtKodSkupiny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub txtKodKarty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    Private Sub Synaptic_Produkty_Ceny1_OnMake_PultovaCena() Handles Synaptic_Produkty_Ceny1.OnMake_PultovaCena
        ' Saves the whole card without closing it when the price control raises this event. A
        ' failure sets UlozeniSelhalo, which nothing here reads.
        Me.Ulozit()
    End Sub


    Private Sub chkZkratkaDodavateleProEshop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZkratkaDodav.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Tool keys are matched as exact strings. An unknown key does nothing.
            Select Case e.Tool.Key

                Case "OpenPK"
                    Core.NETCore.Produkty.Skupina.GetNew.Open(iIDSkupina)

                Case "OpenSK"

                    Dim ID As Integer
                    ' With False, GetID looks up the stock card for this product in the current
                    ' session's warehouse. A result below 1 means none was returned.
                    ID = Warehouse.SkladoveKarty.Karta.GetID(iID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)

                    If ID < 1 Then
                        '//Nasel jsem skladovou kartu v jinem nastaveni skladu (pro kazdy produkt je k dispozici skladova zasoba v kazdem skladu)
                        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(849) & Warehouse.Sklady.Name(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True) & ")." & vbCrLf & Translator.LocalizedString(850), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                            ' Only after the user answers Yes is GetID called again with True, and
                            ' the ID it returns is opened.
                            ID = Warehouse.SkladoveKarty.Karta.GetID(iID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                            Warehouse.SkladoveKarty.Karta.GetNew.Open(ID)
                        End If
                    Else
                        '//V aktualnim nastaveni skladu nasla skladovou kartu
                        Warehouse.SkladoveKarty.Karta.GetNew.Open(ID)
                    End If


                Case "OpenSKS"
                    Warehouse.SkladoveKarty.Skupina.GetNew.Open(iIDSkupina)

            End Select
        Catch ex As Exception
            ' Errors from any branch, including opening cards, are reported and swallowed, so the
            ' form stays usable.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub chkIndivBodovaHodnota_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIndivBodovaHodnota.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub btnArchivace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivace.Click
        ' Archiving needs a saved product, so it is refused while the card is still in add-new
        ' mode.
        If AddNewMode Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(851), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            Dim frm As New FrmArchivace(iID)
            ' Reloads the card with Nacist after the archive dialog returns, so changes made there
            ' show on this form.
            If frm.ShowDialog <> DialogResult.None Then
                Nacist()
            End If
        End If

    End Sub

    Private Sub nmPevnyNakup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkPriplatek1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek1.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub chkPriplatek2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek2.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub chkPriplatek3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek3.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        ' Unlocks the form's controls, passing whether the current user is a supervisor.
        SetAvailability(Me, True, CurrentConnection.mdCurrent.User.IsSupervisor)
    End Sub

    Private Sub btnDetails_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub btnOpenGroupCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenGroupCard.Click
        Core.NETCore.Produkty.Skupina.GetNew.Open(iIDSkupina)
    End Sub

    Private Sub btnManageSupplier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManageSupplier.Click
        ' After the supplier settings dialog returns, NacistNC is called on the price control so
        ' it re-reads its data.
        NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDDodavatel)
        Synaptic_Produkty_Ceny1.NacistNC()
    End Sub

End Class
