' Loads a partner's headquarters card from its SYSTEM_Kontakty row into the form, and handles the
' card's edits: VAT-payer toggles, address lookups from code lists, filling the card from a VIES
' check, and adding a contact person built from the partner's own name fields. Nacist first
' reloads the child contact, phone and warning controls and the order-group list, then reads the
' row, and in Finally closes the reader and calls SetTlacitka. The loaded DIC values are also kept
' in the text boxes' Tag, so the VAT-payer handlers can restore the second DIC after clearing it.
' The check box and option handlers call SetTlacitka after each state change.
Imports Ixleza.Controls
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Core.Vazby
Imports Ixleza.Projekty
Imports System.Runtime.InteropServices
Imports Core
Imports System.Data.OleDb

Partial Public Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

#Region "PRIVATE DECLARATION"
    ''' <summary>
    ''' Fills every card control for the current ID; errors go to ErrorHandler and are not rethrown,
    ''' so the form stays open with whatever was filled before the failure.
    ''' </summary>
    Private Sub Nacist()
        Dim cn_SQL_cmd As New SqlClient.SqlCommand
        cn_SQL_cmd.Connection = NETCore.Database.Connection
        Dim cn_SQL_Rs As SqlClient.SqlDataReader = Nothing
        Try
            Me.Synaptic_Kontakty_Osoby1.Nacist(ID)
            Me.AX_Kontakty_Telefony1.Nacist(ID, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy)
            Me.Kontakty_Vystrahy2.Nacist(ID)

            ' The order-group list is filled before the row is read, so the Objednavky_Skupina
            ' text set later can match an item.
            Core.NETCore.Partneri.UI.GetList_SkupinyObjednavek(Me.cboSkupinaObjednavek)
            cn_SQL_cmd.CommandText = "SELECT * from SYSTEM_Kontakty where ID=" & ID
            cn_SQL_Rs = cn_SQL_cmd.ExecuteReader
            ' With no matching row the fields keep their current values, but the variable symbol
            ' below is still shown.
            If cn_SQL_Rs.Read = True Then
                ' The name comes from Partner.Nazev rather than from a column of this row.
                Me.txtNazev.Text = Core.NETCore.Partneri.Partner.Nazev(ID)
                Me.TextDescription = Me.txtNazev.Text
                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' columns show as blank.
                Me.TxtZaraditJako.Text = Trim(cn_SQL_Rs.Item("ZaraditJako") & "")
                Me.TxtUlice.Text = Trim(cn_SQL_Rs.Item("Ulice") & "")
                Me.TxtMesto.Text = Trim(cn_SQL_Rs.Item("Mesto") & "")
                Me.TxtPsc.Text = Trim(cn_SQL_Rs.Item("PSC") & "")
                Me.txtOkres.Text = Trim(cn_SQL_Rs.Item("Okres") & "")
                Me.TxtKraj.Text = Trim(cn_SQL_Rs.Item("Kraj") & "")
                Me.txtSpisovaZnacka.Text = Trim(cn_SQL_Rs.Item("SpisovaZnackaText") & "")

                ' Tag holds the numeric country code (0 when the column is empty) and is later
                ' read by the VIES lookup.
                Me.TxtStat.Tag = Val(cn_SQL_Rs.Item("Stat") & "")
                Me.TxtStat.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(cn_SQL_Rs.Item("Stat") & "")), 1)

                Me.TxtIco.Text = cn_SQL_Rs.Item("ICO") & ""
                Me.TxtDIC_1.Text = Trim(cn_SQL_Rs.Item("DIC") & "")
                ' Tag keeps the DIC as loaded, next to the editable text.
                Me.TxtDIC_1.Tag = Trim(cn_SQL_Rs.Item("DIC") & "")
                Me.txtDic_2.Text = Trim(cn_SQL_Rs.Item("DIC_2") & "")
                ' The VAT-payer handlers copy this Tag back into txtDic_2 when the partner is
                ' switched back to payer.
                Me.txtDic_2.Tag = Trim(cn_SQL_Rs.Item("DIC_2") & "")

                ' Only the value 1 marks a VAT payer; null, empty or any other number selects the
                ' non-payer option.
                If Val((cn_SQL_Rs.Item("PlatceDPH") & "")) = 1 Then
                    Me.OptPlatceDPH_Je.Checked = True
                Else
                    Me.OptPlatceDPH_Neni.Checked = True
                End If

                ' The stored number is cast straight to CheckState: 0 is Unchecked, 1 Checked, 2
                ' Indeterminate.
                Me.ChkJeOdberatel.CheckState = CType(CInt(Val(cn_SQL_Rs.Item("JeOdberatel") & "")), CheckState)
                Me.ChkJeDodavatel.CheckState = CType(CInt(Val(cn_SQL_Rs.Item("JeDodavatel") & "")), CheckState)
                Me.ChkIndivOrders.CheckState = CType(CInt(Val(cn_SQL_Rs.Item("JeDodavatel_IndivObjednavky") & "")), CheckState)
                Me.chkJeKonkurence.CheckState = CType(CInt(Val(cn_SQL_Rs.Item("JeKonkurence") & "")), CheckState)

                Me.TxtDodZkratka.Text = Trim(cn_SQL_Rs.Item("JeDodavatel_Zkratka") & "")

                Me.TxtPoznamky1.Text = cn_SQL_Rs.Item("Poznamka_1") & ""
                Me.TxtPoznamky2.Text = cn_SQL_Rs.Item("Poznamka_2") & ""

                ' A positive ID_Mena preselects that currency; 0 or null falls back to the main
                ' trading currency from settings.
                If Val((cn_SQL_Rs.Item("ID_Mena") & "")) > 0 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboMena, 2, CInt(Val(cn_SQL_Rs.Item("ID_Mena") & "")))
                Else
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboMena, 2, Setting.SettingForMenaKurz.HlavniObchodniMena)
                End If

                Me.cboSkupinaObjednavek.Text = Trim(cn_SQL_Rs.Item("Objednavky_Skupina") & "")
                Me.chkGlobalniCeny.Checked = IIf(Val(cn_SQL_Rs.Item("Price_GlobalPricing") & "") = 1, True, False)


                Me.txtExtID.Text = Core.NETCore.Partneri.Partner.ExtID(ID)
                Me.chkUseExtID.Checked = Core.NETCore.Partneri.Partner.ExtIDUse(ID)

                Me.txtPredkontace.Text = Core.NETCore.Partneri.Partner.PredkontaceByPartner(ID)
                Me.chkUsePredkontace.Checked = Core.NETCore.Partneri.Partner.PredkontaceUse(ID)

                Me.txtOsloveni.Text = Core.NETCore.Partneri.Partner.Osloveni(ID)

                If IsDBNull(cn_SQL_Rs.Item("Orders_StoreBO")) Then
                    'nastavení defaultní hodnoty na nový zákaznické kartě
                    Me.chkSaveBackORder.Checked = True
                Else
                    ' Only 1 checks the box; any other stored value unchecks it.
                    Me.chkSaveBackORder.Checked = IIf(Val((cn_SQL_Rs.Item("Orders_StoreBO")) & "") = 1, True, False)
                End If

            End If
            ' The digits are grouped by the format pattern, for example 1234567890 is shown as
            ' "123 456 789 0".
            Me.lblVS.Text = Format(Val(Core.NETCore.Partneri.Partner.VariableSymbol(ID)), "### ### ### #")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The reader and command are closed whether the load succeeded or failed.
            Core.NETCore.Database.Close(cn_SQL_Rs, cn_SQL_cmd)
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the partner's first name, surname and titles into a person record tied to this
    ''' partner, unless a person with the same names already exists, then reloads the persons
    ''' control.
    ''' </summary>
    Public Sub Vytvorit_OsobuVeFirme()
        Dim cn_SQL_Rs As SqlClient.SqlDataReader = Nothing
        Dim cn_SQL_cmd As SqlClient.SqlCommand = Nothing
        Try
            cn_SQL_cmd = New SqlClient.SqlCommand("SELECT KrestniJmeno,Prijmeni,TitulPredJmenem,TitulZaJmenem from SYSTEM_Kontakty where ID=" & ID, Core.NETCore.Database.Connection)
            Dim cn_SQL_cmd2 As SqlClient.SqlCommand
            cn_SQL_Rs = cn_SQL_cmd.ExecuteReader
            ' The result of Read is not checked; with no row the Item calls throw and the error
            ' goes to the Catch.
            cn_SQL_Rs.Read()

            ' The duplicate check compares names against every row of SYSTEM_Kontakty_Osoby, not
            ' only persons of this partner.
            If Me.Test_OsobaExist(Trim(cn_SQL_Rs.Item("KrestniJmeno") & ""), Trim(cn_SQL_Rs.Item("Prijmeni") & "")) = True Then
                ' There is no Finally, so the reader and command are closed here before the early
                ' exit.
                Core.NETCore.Database.Close(cn_SQL_Rs, cn_SQL_cmd)
                Exit Sub
            End If

            ' The ID is taken from Database.NewID for SYSTEM_Kontakty_Osoby and the UPDATE writes
            ' the partner ID and the four name fields into that row.
            cn_SQL_cmd2 = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Osoby  SET ID_Kontakt=" & ID & ", TitulPred=@TitulPred" & _
                                                    ", Jmeno=@Jmeno" & _
                                                    ", Prijmeni=@Prijmeni" & _
                                                    ", TitulZa=@TitulZa" & _
                                                        " where ID=" & Core.NETCore.Database.NewID("SYSTEM_Kontakty_Osoby"), Core.NETCore.Database.Connection)
            cn_SQL_cmd2.Parameters.AddWithValue("@TitulPred", Trim(cn_SQL_Rs.Item("TitulPredJmenem") & ""))
            cn_SQL_cmd2.Parameters.AddWithValue("@Jmeno", Trim(cn_SQL_Rs.Item("KrestniJmeno") & ""))
            cn_SQL_cmd2.Parameters.AddWithValue("@Prijmeni", Trim(cn_SQL_Rs.Item("Prijmeni") & ""))
            cn_SQL_cmd2.Parameters.AddWithValue("@TitulZa", Trim(cn_SQL_Rs.Item("TitulZaJmenem") & ""))
            cn_SQL_cmd2.ExecuteNonQuery()

            Core.NETCore.Database.Close(cn_SQL_Rs, cn_SQL_cmd)
            Core.NETCore.Database.Close(cn_SQL_cmd2)
            ' Reloads the persons control so the new person appears at once.
            Me.Synaptic_Kontakty_Osoby1.Nacist(ID)

        Catch ex As Exception
            If cn_SQL_cmd IsNot Nothing Then Core.NETCore.Database.Close(cn_SQL_Rs, cn_SQL_cmd)
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any person row matches both names; on an exception it returns the default
    ''' False after ErrorHandler runs.
    ''' </summary>
    Private Function Test_OsobaExist(ByVal OsobaJmeno As String, ByVal OsobaPrijmeni As String) As Boolean
        Dim cn_SQL_Rs As SqlClient.SqlDataReader
        Dim cn_SQL_cmd As SqlClient.SqlCommand
        Try
            ' LIKE is used, so % or _ in a name acts as a wildcard; without them the match is
            ' exact apart from collation.
            cn_SQL_cmd = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Osoby where Jmeno like @Jmeno AND Prijmeni like @Prijmeni", Core.NETCore.Database.Connection)
            ' A Nothing name is sent as an empty string instead of a null parameter.
            cn_SQL_cmd.Parameters.AddWithValue("@Jmeno", If(OsobaJmeno, ""))
            cn_SQL_cmd.Parameters.AddWithValue("@Prijmeni", If(OsobaPrijmeni, ""))
            cn_SQL_Rs = cn_SQL_cmd.ExecuteReader
            If cn_SQL_Rs.Read = True Then
                Test_OsobaExist = True
            Else
                Test_OsobaExist = False
            End If
            Core.NETCore.Database.Close(cn_SQL_Rs, cn_SQL_cmd)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Function

    Private Sub ChkJeDodavatel_Zbozi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkJeDodavatel.CheckedChanged
        SetTlacitka()

    End Sub

    Private Sub ChkJeOdberatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkJeOdberatel.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub ChkJeDodavatel_Zbozi_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Clears the second DIC when the partner stops being a VAT payer and restores it from Tag when
    ''' it becomes one again.
    ''' </summary>
    Private Sub OptPlatceDPH_Je_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPlatceDPH_Je.CheckedChanged
        SetTlacitka()
        If OptPlatceDPH_Je.Checked = False Then
            Me.txtDic_2.Text = ""
        Else
            Me.txtDic_2.Text = CStr(Me.txtDic_2.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Tests OptPlatceDPH_Je rather than its own option, so whichever option of the pair fires
    ''' last, the second DIC ends up matching the payer state.
    ''' </summary>
    Private Sub OptPlatceDPH_Neni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPlatceDPH_Neni.CheckedChanged
        SetTlacitka()
        If OptPlatceDPH_Je.Checked = False Then
            Me.txtDic_2.Text = ""
        Else
            Me.txtDic_2.Text = CStr(Me.txtDic_2.Tag)
        End If
    End Sub

    ''' <summary>
    ''' ZAVPOH and DOKL open a form for the current ID without a rights check; the other listed keys
    ''' only call OveritOpravneni with their right number and return when it is refused; unlisted
    ''' keys do nothing.
    ''' </summary>
    Private Sub Run(ByVal Key As String)
        Select Case Key
            Case "Provozovny"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(77) = False Then Exit Sub
            Case "Ceny"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(74) = False Then Exit Sub

            Case "Automat"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(75) = False Then Exit Sub
            Case "Marketing"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(80) = False Then
                    Exit Sub
                End If
            Case "ZAVPOH"
                Dim frmZAVPOH As New FrmZavazkyPohledavky(ID)
                Core.NETCore.UserInterface.FormManager.Show(frmZAVPOH, Me)
            Case "DOKL"
                Dim frmDOKL As New FrmDoklady(ID)
                Core.NETCore.UserInterface.FormManager.Show(frmDOKL, Me)
            Case "DOKUMENTY"
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(236) = False Then Exit Sub

        End Select

    End Sub

    ''' <summary>
    ''' Shows the warning count in the tab caption, for example 3 gives "Výstrahy (3)"; zero or a
    ''' negative count shows 0.
    ''' </summary>
    Private Sub Kontakty_Vystrahy2_Count(ByVal Count As Integer) Handles Kontakty_Vystrahy2.Count
        If Count > 0 Then
            Me.tbMain.Tabs("Vystrahy").Text = "Výstrahy (" & Count & ")"
        Else
            Me.tbMain.Tabs("Vystrahy").Text = "Výstrahy (0)"
        End If
    End Sub

    Private Sub btnVlastnici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached elsewhere; on Enter it searches code list
    ''' 3 with the typed postcode.
    ''' </summary>
    Private Sub TxtPsc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            Dim rsp As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtPsc.Text)
            ' An ID of -1 means nothing was picked, so the fields stay as typed.
            If rsp.cn_ID <> -1 Then
                TxtPsc.Text = rsp.cn_Value_1
                ' The city field is built from two lookup columns joined by " - ", and the region
                ' comes from the fifth column.
                TxtMesto.Text = rsp.cn_Value_2 + " - " + rsp.cn_Value_3
                TxtKraj.Text = rsp.cn_Value_5

            End If
        End If
    End Sub

    ''' <summary>
    ''' The same lookup as the postcode, started from the city text, so either field can fill all
    ''' three.
    ''' </summary>
    Private Sub TxtMesto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMesto.KeyPress
        If Asc(e.KeyChar) = 13 Then
            Dim rsp As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtMesto.Text)
            If rsp.cn_ID <> -1 Then
                TxtPsc.Text = rsp.cn_Value_1
                TxtMesto.Text = rsp.cn_Value_2 + " - " + rsp.cn_Value_3
                TxtKraj.Text = rsp.cn_Value_5
            End If
        End If
    End Sub

    ''' <summary>
    ''' 060215
    ''' Vyhledani mesta jako FirmaKontaktyMiniForm1 click(EditorButtonEventArgs)
    ''' </summary>
    Private Sub TxtPsc_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtPsc.EditorButtonClick
        ' Only the button with key "Get" starts the lookup; other editor buttons are ignored.
        If e.Button.Key = "Get" Then
            Dim rsp As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtPsc.Text)
            If rsp.cn_ID <> -1 Then
                TxtPsc.Text = rsp.cn_Value_1
                TxtMesto.Text = rsp.cn_Value_2 + " - " + rsp.cn_Value_3
                TxtKraj.Text = rsp.cn_Value_5
            End If
        End If
    End Sub

    Private Sub TxtMesto_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMesto.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim rsp As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtMesto.Text)
            If rsp.cn_ID <> -1 Then
                TxtPsc.Text = rsp.cn_Value_1
                TxtMesto.Text = rsp.cn_Value_2 + " - " + rsp.cn_Value_3
                TxtKraj.Text = rsp.cn_Value_5
            End If
        End If
    End Sub

    ''' <summary>
    ''' 060215
    ''' Definuje vyhledavaci okno ciselniku(ButtonClick)
    ''' </summary>
    Private Sub TxtKraj_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKraj.EditorButtonClick
        If e.Button.Key = "Get" Then
            ' Uses code list 23301 and replaces only the region text.
            Dim rsp As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(23301, 1, Me, TxtKraj.Text)
            If rsp.cn_ID <> -1 Then
                TxtKraj.Text = rsp.cn_Value_1
            End If
        End If
    End Sub

    ''' <summary>
    ''' 030616: Nacteni protistrany z VIES
    ''' </summary>
    Private Sub TxtDic_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtDIC_1.EditorButtonClick

        ' Opens the VIES check for the first DIC and the country code in TxtStat.Tag and, on OK
        ' with a valid result, overwrites the address, country, VAT state and DIC on the card.
        If e.Button.Key = "Get" Then
            Try
                ' CInt(Me.TxtStat.Tag) throws if the Tag was never set, and the Catch then reports
                ' it.
                Using frm As New OvereniKontaktu(Me.TxtDIC_1.Text, CInt(Me.TxtStat.Tag), OvereniKontaktu.TYP_OVERENI.VIES)
                    Dim res As Windows.Forms.DialogResult = frm.ShowDialog()
                    ' The comparison reads as (res = DialogResult.OK) = True, so only OK with a
                    ' non-null result goes on.
                    If res = DialogResult.OK = True AndAlso Not IsNothing(frm.OutputVIES) Then
                        If frm.OutputVIES.isValid = True Then
                            Me.txtNazev.Text = frm.OutputVIES.Name
                            Me.TxtUlice.Text = frm.OutputVIES.Ulice
                            Me.TxtMesto.Text = frm.OutputVIES.Mesto
                            ' Dashes are stripped from the postcode, for example "110-00" becomes
                            ' "11000".
                            Me.TxtPsc.Text = frm.OutputVIES.PSC.Replace("-", "").Trim
                            If frm.OutputVIES.Country.ToUpper = "CZ" Then
                                ' For CZ the region is looked up in code list 3 by the postcode as
                                ' VIES returned it and taken from column 5; other countries get an
                                ' empty region.
                                Me.TxtKraj.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Ciselniky.Ciselnik.FindItem(3, frm.OutputVIES.PSC, Enums.MetodaHledani.HledatNaciserJako, 1), 5)
                            Else
                                Me.TxtKraj.Text = ""
                            End If
                            ' Fields VIES does not return are cleared so no data from the previous
                            ' partner is left behind.
                            Me.txtOkres.Text = ""
                            Me.txtSpisovaZnacka.Text = ""
                            Me.TxtIco.Text = ""
                            Me.TxtStat.Tag = frm.OutputVIES.CountryID
                            Me.TxtStat.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(frm.OutputVIES.CountryID, 1)
                            If frm.OutputVIES.VATNum <> "" Then
                                ' Setting these options raises their CheckedChanged handlers,
                                ' which clear or restore the second DIC from its Tag.
                                Me.OptPlatceDPH_Je.Checked = True
                                Me.OptPlatceDPH_Neni.Checked = False
                                Me.TxtDIC_1.Text = frm.OutputVIES.VATNum
                            Else
                                Me.OptPlatceDPH_Je.Checked = False
                                Me.OptPlatceDPH_Neni.Checked = True
                                Me.TxtDIC_1.Text = ""
                            End If
                            'naplnim i bankovni ucty
                            If frm.AktualizaceBanka = True Then
                                ' Bank accounts are updated only when the dialog asked for it, the
                                ' payer check succeeded and the account list is present.
                                If frm.OutputVIES.overeniPlatceStatus = True Then
                                    If Not IsNothing(frm.OutputVIES.BankUcty) Then
                                        Me.AktualizaceBanka(Me.ID, frm.OutputVIES.BankUcty)
                                    End If

                                End If
                            End If
                        End If
                    End If
                End Using
            Catch ex As Exception
                ' RaiseProgress on the main form is called before the error is reported.
                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        End If
    End Sub
#End Region
End Class
