' Handles the claim form's events: closing, validation, printing, opening the archive and linked
' document, and receiving the claimed item onto the claim warehouse. OK and Storno set
' DialogResult before closing, and the Closing handler branches on it to validate and save, or to
' delete an unconfirmed new claim. Status check boxes stamp or clear their dates only once iLoaded
' is set, and each refreshes button state through Set_Tlacitka. Receipt to stock passes the checks
' in btnSaveToStock_Click before PrijmoutNaSklad creates a return document and stores its ID on
' the claim, which blocks a second receipt.
Imports Ixleza.Controls
Imports IxleZa.Connection
Imports IxleZa.Connection.soubory
Imports Ixleza.Data
Imports Ixleza.Security
Imports System.Math
Imports Ixleza.Strings
Imports Ixleza.Help
Imports Core.Ciselniky
Partial Public Class Add_Reklamace
    Inherits IForm

    ''' <summary>
    ''' Builds the settings for one claim stage from the columns of that stage in
    ''' REKLAMACE_Nastaveni_Ukoly: the assigned user, two colour values and a limit. Each stage
    ''' reads four columns named after it with the suffixes none, _CLR1, _CLR2 and _LIMIT.
    ''' </summary>
    Public Function GetStavReklamace(ByVal stav As enums_StavReklamace) As StavReklamace
        ' Only the settings row with ID -1 is read, so each stage setting comes from that single
        ' row.
        Dim cmd As New SqlClient.SqlCommand("SELECT * from REKLAMACE_Nastaveni_Ukoly where ID=-1", Core.NETCore.Database.Connection)


        Dim rd As SqlClient.SqlDataReader
        rd = cmd.ExecuteReader

        Dim VystupniStav As StavReklamace

        ' When no row comes back, no Case runs and the structure keeps its default zeros, except
        ' IDStav, which is set below.
        If rd.Read Then
            Select Case stav
                Case enums_StavReklamace.Prijeti
                    ' Appending an empty string turns a null column into text that Val can read,
                    ' so a null setting becomes 0 instead of raising an error; Val also drops any
                    ' non-numeric tail.
                    VystupniStav.IDUzivatel = Val(rd("IDU_Prijeti") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Prijeti_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Prijeti_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Prijeti_LIMIT") & "")
                Case enums_StavReklamace.Posouzeni
                    VystupniStav.IDUzivatel = Val(rd("IDU_Posouzeni") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Posouzeni_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Posouzeni_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Posouzeni_LIMIT") & "")
                Case enums_StavReklamace.RozhodnutiReseni
                    VystupniStav.IDUzivatel = Val(rd("IDU_Rozhodnuti") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Rozhodnuti_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Rozhodnuti_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Rozhodnuti_LIMIT") & "")
                Case enums_StavReklamace.Dobropis_Vystaveni
                    VystupniStav.IDUzivatel = Val(rd("IDU_Dobropis_Vystaveni") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Dobropis_Vystaveni_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Dobropis_Vystaveni_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Dobropis_Vystaveni_LIMIT") & "")
                Case enums_StavReklamace.Dobropis_Odeslani
                    VystupniStav.IDUzivatel = Val(rd("IDU_Dobropis_Odeslani") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Dobropis_Odeslani_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Dobropis_Odeslani_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Dobropis_Odeslani_LIMIT") & "")
                Case enums_StavReklamace.Dobropis_Prijeti
                    VystupniStav.IDUzivatel = Val(rd("IDU_Dobropis_Prijeti") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Dobropis_Prijeti_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Dobropis_Prijeti_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Dobropis_Prijeti_LIMIT") & "")
                Case enums_StavReklamace.Dobropis_Proplaceni
                    VystupniStav.IDUzivatel = Val(rd("IDU_Dobropis_Proplaceni") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Dobropis_Proplaceni_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Dobropis_Proplaceni_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Dobropis_Proplaceni_LIMIT") & "")
                Case enums_StavReklamace.Oprava_OdeslaniKOprave
                    VystupniStav.IDUzivatel = Val(rd("IDU_Oprava_OdeslaniKOprave") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Oprava_OdeslaniKOprave_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Oprava_OdeslaniKOprave_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Oprava_OdeslaniKOprave_LIMIT") & "")
                Case enums_StavReklamace.Oprava_PrijetiOpravy
                    VystupniStav.IDUzivatel = Val(rd("IDU_Oprava_PrijetiOpravy") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Oprava_PrijetiOpravy_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Oprava_PrijetiOpravy_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Oprava_PrijetiOpravy_LIMIT") & "")
                Case enums_StavReklamace.Oprava_OdeslaniZakaznikovi
                    VystupniStav.IDUzivatel = Val(rd("IDU_Oprava_OdeslaniZakaznikovi") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Oprava_OdeslaniZakaznikovi_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Oprava_OdeslaniZakaznikovi_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Oprava_OdeslaniZakaznikovi_LIMIT") & "")
                Case enums_StavReklamace.Vymena_Odeslani
                    VystupniStav.IDUzivatel = Val(rd("IDU_Vymena_Odeslani") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Vymena_Odeslani_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Vymena_Odeslani_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Vymena_Odeslani_LIMIT") & "")
                Case enums_StavReklamace.Vraceni_VraceniZpet
                    VystupniStav.IDUzivatel = Val(rd("IDU_Vraceni_VraceniZpet") & "")
                    VystupniStav.Clr1 = Val(rd("IDU_Vraceni_VraceniZpet_CLR1") & "")
                    VystupniStav.Clr2 = Val(rd("IDU_Vraceni_VraceniZpet_CLR2") & "")
                    VystupniStav.Termin = Val(rd("IDU_Vraceni_VraceniZpet_LIMIT") & "")
                ' The finished stage uses fixed values and ignores the row: no user (-1), white
                ' and black as ARGB integers, and a limit of 0.
                Case enums_StavReklamace.Vyrizeno
                    VystupniStav.IDUzivatel = -1
                    VystupniStav.Clr1 = System.Drawing.Color.White.ToArgb
                    VystupniStav.Clr2 = System.Drawing.Color.Black.ToArgb
                    VystupniStav.Termin = 0
                ' Stages without a branch keep zero for user, colours and limit.
                Case Else
            End Select
        End If
        ' The reader and command are closed on every path, including when no row was found.
        Core.NETCore.Database.Close(rd, cmd)

        ' IDStav always echoes the requested stage, so callers can tell which stage a zero-filled
        ' result belongs to.
        VystupniStav.IDStav = stav


        Return VystupniStav

    End Function


    ''' <summary>
    ''' Opens the sales document that iIDDoklad refers to.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Any error while opening the linked document is shown to the user.
            Core.NETCore.Doklady.UniversalController.Open(iIDDoklad)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub EnableCtrl()
        If Not iPrevedeno Then
        Else

        End If
    End Sub
    Private Sub DisableCtrl()

    End Sub


    ''' <summary>
    ''' Opens the archive dialog for the current claim after it has loaded its data with Nacist; the
    ''' dialog result is not acted on here.
    ''' </summary>
    Private Sub BtnArchivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArchivace.Click
        Dim frm As New Frm_Archivace(iIDReklamace)

        frm.Nacist()
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then


        End If

    End Sub



    ''' <summary>
    ''' Runs for every close, whatever the cause, and uses DialogResult to choose between saving and
    ''' discarding.
    ''' </summary>
    Private Sub Add_Reklamace_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK

                ' An invalid form sets e.Cancel, so the form stays open with the message from
                ' ValidateForm and nothing is saved.
                If ValidateForm() Then
                    Ulozit()
                    ' UpdateStavRK runs only after Ulozit, so it works on the values just stored
                    ' for iIDReklamace.
                    md.UpdateStavRK(iIDReklamace)
                Else
                    e.Cancel = True
                End If
            ' Any result other than OK, such as Storno, discards a claim opened in add-new mode by
            ' deleting its row; an existing claim is left as last saved.
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Blocks saving only when ChkPosouzeno is ticked and none of the four assessment options is
    ''' selected; with ChkPosouzeno clear the form always passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If ChkPosouzeno.Checked Then
            If Opt_Hod_Uznana.Checked = False And Opt_Hod_Neuznana.Checked = False And _
                Opt_Hod_Uznananakulanc.Checked = False And Opt_Hod_PockatNaDodavatele.Checked = False Then
                UI.MsgboxTranslated("Reklamace není posouzena.", MsgBoxStyle.Information)
                Return False
            Else

            End If
        Else

        End If
        Return True
    End Function

    ''' <summary>
    ''' Removes the REKLAMACE row with iIDReklamace, so a cancelled new claim leaves no record.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("REKLAMACE", Me.iIDReklamace, False)
    End Sub

    ''' <summary>
    ''' DialogResult is set before Close because the Closing handler reads it to decide whether to
    ''' validate and save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel sends the Closing handler to its discard branch.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves first because the print dialog receives only the claim ID, so the report sees the
    ''' current edits. The claim number goes into the caption and the customer contact goes to the
    ''' dialog.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Ulozit()
        Core.Printing.UI.PrintDialog(Core.Ciselniky.enums_VyberTiskSestav.TiskReklamace, iIDReklamace, "Reklamace : " & LblCislo.Text, Me, AX_Zakaznik1.IDKontakt)
    End Sub

    Private Sub TxtPopisZavady_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPopisZavady.ValueChanged
        Try

            ' Whitespace-only text counts as empty, so the tab shows NE in black; any real text
            ' gives ANO in crimson.
            If Trim(TxtPopisZavady.Text) <> "" Then
                tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Crimson
                tbDefault.Tabs("POZ").Text = "Popis závady (ANO)"
            Else
                tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Black
                tbDefault.Tabs("POZ").Text = "Popis závady (NE)"
            End If
        Catch
        End Try
    End Sub

    Private Sub Opt_Hod_PockatNaDodavatele_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Hod_PockatNaDodavatele.CheckedChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The iLoaded guard keeps the dates from loaded records: the date follows the box only after
    ''' loading, being set to now when ticked and cleared when unticked.
    ''' </summary>
    Private Sub chkVyresenoZakaznik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVyresenoZakaznik.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkVyresenoZakaznik.Checked Then
            dtVyresenoZakaznik.Value = Now
        ElseIf iLoaded And Not chkVyresenoZakaznik.Checked Then
            dtVyresenoZakaznik.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the sending of the list to the supplier, with
    ''' dtDOD_OdeslaniSoupisu as the date field.
    ''' </summary>
    Private Sub chkDOD_OdeslaniSoupisu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_OdeslaniSoupisu.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkDOD_OdeslaniSoupisu.Checked Then
            dtDOD_OdeslaniSoupisu.Value = Now
        ElseIf iLoaded And Not chkDOD_OdeslaniSoupisu.Checked Then
            dtDOD_OdeslaniSoupisu.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern for dtDOD_OdeslaniZbozi; Set_Tlacitka runs even during loading, so
    ''' buttons match loaded states.
    ''' </summary>
    Private Sub chkDOD_OdeslaniZbozi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_OdeslaniZbozi.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkDOD_OdeslaniZbozi.Checked Then
            dtDOD_OdeslaniZbozi.Value = Now
        ElseIf iLoaded And Not chkDOD_OdeslaniZbozi.Checked Then
            dtDOD_OdeslaniZbozi.Value = Nothing
        End If

    End Sub

    ''' <summary>
    ''' The supplier assessment date follows the same checked/unchecked rule.
    ''' </summary>
    Private Sub chkDOD_Posouzeni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_Posouzeni.CheckedChanged
        Set_Tlacitka()

        If iLoaded And chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Now
        ElseIf iLoaded And Not chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The goods-return date follows the same rule, driven by chkDOD_VraceniZbozi.
    ''' </summary>
    Private Sub chkDOD_VraceniZbozi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_VraceniZbozi.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkDOD_VraceniZbozi.Checked Then
            dtDOD_VraceniZbozi.Value = Now
        ElseIf iLoaded And Not chkDOD_VraceniZbozi.Checked Then
            dtDOD_VraceniZbozi.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The supplier-resolved date follows the same rule, driven by chkVyresenoDodavatel.
    ''' </summary>
    Private Sub chkVyresenoDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVyresenoDodavatel.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Value = Now
        ElseIf iLoaded And Not chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Supplier decision options change no date; they only refresh button state.
    ''' </summary>
    Private Sub optDOD_Uznano_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDOD_Uznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub optDOD_Neuznano_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDOD_Neuznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The disposal date follows the same rule, driven by chkDOD_Likvidace.
    ''' </summary>
    Private Sub chkDOD_Likvidace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_Likvidace.CheckedChanged
        Set_Tlacitka()


        If iLoaded And chkDOD_Likvidace.Checked Then
            dtDOD_Likvidace.Value = Now
        ElseIf iLoaded And Not chkDOD_Likvidace.Checked Then
            dtDOD_Likvidace.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Checks run in this order, and any failure stops with a message: save an unsaved claim,
    ''' require a product card, refuse a second receipt, require a claim warehouse for the current
    ''' centre, then confirm.
    ''' </summary>
    Private Sub btnSaveToStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToStock.Click
        If AddNewMode Then
            If UI.MsgboxTranslated("Reklamace zatím není uložena. Přejete si reklamaci uložit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' Saving first lets the following lookups and the stock link work against the
                ' stored claim; answering No abandons the receipt.
                Ulozit()
            Else
                Exit Sub
            End If
        End If

        If CtlProductGroup1.IDPodprodukt < 1 Then
            UI.MsgboxTranslated("Není nastavena karta reklamované položky. Nejdříve vyhledejte reklamovanou položku.", MsgBoxStyle.Information)
            CtlProductGroup1.Focus()
            Exit Sub
        Else

        End If

        Dim idvydejky As Integer = Core.NETCore.Reklamace.Reklamace.IDVydejky(iIDReklamace)
        ' A positive stored document ID means the item was already received, since PrijmoutNaSklad
        ' writes that ID back after creating the document.
        If idvydejky > 0 Then
            UI.MsgboxTranslated("Položka je již zapsána na reklamačním skladu. Položku nelze zapsat podruhé.", MsgBoxStyle.Information)
            Exit Sub
        Else

        End If
        Dim idskladreklamace As Integer = Core.NETCore.Strediska.Stredisko.IDSkladReklamace(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        If idskladreklamace < 1 Then
            UI.MsgboxTranslated("Není nastaven sklad pro příjem reklamací. Nejdříve nastavte reklamační sklad.", MsgBoxStyle.Information)
            Exit Sub
        Else

        End If

        ' The confirmation names the claim warehouse of the session's centre, the same warehouse
        ' PrijmoutNaSklad receives into.
        If UI.MsgboxTranslated("Přijmout položku na sklad " & Core.NETCore.Warehouse.Sklady.Name(Core.NETCore.Strediska.Stredisko.IDSkladReklamace(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko), True) & " ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            PrijmoutNaSklad()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Creates a customer return document in the claim warehouse with one item for the claimed
    ''' product, then links it to the claim.
    ''' </summary>
    Private Sub PrijmoutNaSklad()

        Dim idsklad As Integer = Core.NETCore.Strediska.Stredisko.IDSkladReklamace(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Dim len As Integer

        Dim castky As Core.NETCore.Warehouse.Polozka.CastkyPolozky
        Dim idkart As Integer = CtlProductGroup1.IDPodprodukt

        ' Repeats the product-card check from the button handler before any stock record is
        ' touched.
        If idkart < 1 Then
            UI.MsgboxTranslated("Není nastavena karta reklamované položky. Nejdříve vyhledejte reklamovanou položku.", MsgBoxStyle.Information)
            CtlProductGroup1.Focus()
            Exit Sub
        Else

        End If
        Dim idsklkart As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(idkart, idsklad, True)

        Dim idmc As Integer = Core.NETCore.Doklady.Vydane.Doklad.IDMenaCizi(iIDDoklad)
        ' When the claim is tied to an original item, its amounts are reused; a document currency
        ' of -1 falls back to the currency of that item's stock document.
        If iIDPolozka > 0 Then
            castky = Core.NETCore.Warehouse.Polozka.Castka(iIDPolozka)

            If idmc = -1 Then
                idmc = Core.NETCore.Warehouse.Vydejka.IDMenaCizi(Core.NETCore.Warehouse.Polozka.IDSkladovyDoklad(iIDPolozka))
            End If
        Else
            ' Without an original item, the user enters prices. For example, a group price of 120
            ' prefills the stock price, and a customer price of 150 gives purchase 120 with both
            ' sale amounts 150 in the home currency. Cancelling exits before any document exists.
            Dim nmcena As Double = Core.NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(idkart, idsklad)

            castky = New Core.NETCore.Warehouse.Polozka.CastkyPolozky
            Dim frm As New Reklamace_CenaPrijmu
            If nmcena > 0 Then frm.nmCenaSkladova.Value = nmcena
            If frm.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            castky.Castka_NakupMJ = frm.nmCenaSkladova.Value
            castky.Castka_ProdejMJ = frm.nmCenaZakaznika.Value
            castky.Castka_ProdejMJ_PoSleve = frm.nmCenaZakaznika.Value
            idmc = Core.NETCore.WorldRegions.Currency.Currency.ID
        End If


        Dim cssinfo As New Core.CurrentConnection.CurrentSessionInfo(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, idsklad)
        ' The customer contact is passed in both contact positions, and len holds the new
        ' document's ID rather than a length.
        len = Core.NETCore.Warehouse.Vydejka.Create(cssinfo, AX_Zakaznik1.IDKontakt, AX_Zakaznik1.IDKontakt, Core.NETCore.Warehouse.Enums.DruhVydeje.VratkaOdZakaznika, idsklad, False, -1)

        ' The item and the claim link are created only when the document was created with a
        ' positive ID.
        If len > 0 Then
            Core.NETCore.Warehouse.Vydejka.CreateItem(cssinfo, len, CtlProductGroup1.IDPodprodukt, idsklkart, -1, nm_Mnozstvi.Value,
                                                       "Reklamace:" & LblCislo.Text, castky.Castka_NakupMJ, castky.Castka_ProdejMJ_PoSleve, castky.Castka_ProdejMJ_PoSleve, idmc, nm_Spoluucast.Value, False, -1, True, , , , , , True, Me.iIDReklamace, Me.iIDPolozka)
            ' Storing the document ID on the claim is what btnSaveToStock_Click checks to refuse a
            ' second receipt.
            Core.NETCore.Reklamace.Reklamace.IDVydejky(iIDReklamace) = len
        End If


        ' Runs whether or not a document was created, so the stock panel shows the current state.
        LoadStockState()
    End Sub

#Region "Struktury"
    ''' <summary>
    ''' Carries one stage's settings as returned by GetStavReklamace. Clr1 and Clr2 hold ARGB colour
    ''' values, Termin holds the value of the stage's _LIMIT column, and IDStav holds the stage that
    ''' was asked for.
    ''' </summary>
    Public Structure StavReklamace
        Dim Termin As Integer
        Dim Clr2 As Integer
        Dim Clr1 As Integer
        Dim IDUzivatel As Integer
        Dim IDStav As enums_StavReklamace
    End Structure
#End Region

End Class
