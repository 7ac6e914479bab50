' Checks a contact against ARES through a dialog and copies the returned name, address, VAT and
' file data into the form's fields. When the dialog allows it, the returned bank accounts are
' merged into the SYSTEM_KONTAKTY_CislaUctu table: TxtIco_EditorButtonClick calls
' AktualizaceBanka, which reads the stored rows and passes each new account to InsertBankUcet.
' Both database methods run commands on the shared Core.NETCore.Database.Connection and key the
' rows by the form's ID. Tab switching is gated by access-right checks that load each tab's
' control and then either unlock it or lock it behind an info-panel warning. SetTlacitka enables
' or disables groups of buttons from the supplier, customer, VAT-payer and competitor options.
Imports Infragistics.Win.UltraWinEditors

Partial Public Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm


#Region "Deklarace"


#End Region

#Region "Metody"

#End Region

    ''' <summary>
    ''' Builds a normalised "XXXXXX-YYYYYYYYYY/ZZZZ" string for every account already stored for
    ''' nID, then normalises each incoming entry of bankList the same way and inserts only the
    ''' entries that match no stored string. If bankList is Nothing, nothing is read or written.
    ''' </summary>
    Private Sub AktualizaceBanka(ByVal nID As Long, ByVal bankList As List(Of String))
        Dim pom_SqlCmd As SqlClient.SqlCommand = Nothing
        Dim SqlRead As SqlClient.SqlDataReader = Nothing

        Try

            Dim bankList_Ucty As New List(Of String)

            If Not IsNothing(bankList) Then

                ' Reads every stored account row of this contact, whatever its TypUctu, so any
                ' stored row that normalises to the same string blocks a duplicate insert.
                pom_SqlCmd = New SqlClient.SqlCommand("SELECT * FROM SYSTEM_KONTAKTY_CislaUctu WHERE KontaktID=@KontaktID", Core.NETCore.Database.Connection)
                pom_SqlCmd.Parameters.AddWithValue("@KontaktID", nID)
                SqlRead = pom_SqlCmd.ExecuteReader

                Do While SqlRead.Read

                    Dim cUkon As String = ""

                    Dim CisloUctu As String = ""
                    Dim PredCisli As String = ""
                    Dim KodBanky As String = ""

                    Dim iLen As Integer

                    ' The first segment of the key is built from column CisloUctu_Predcisli and
                    ' the second from column CisloUctu_Text, in that order. Both are trimmed, and
                    ' "& """ turns a DBNull into an empty string.
                    CisloUctu = Trim(SqlRead.Item("CisloUctu_Predcisli") & "")
                    PredCisli = Trim(SqlRead.Item("CisloUctu_Text") & "")
                    ' The bank code is padded to four digits before the zero test, so a stored
                    ' "800" compares as "0800".
                    KodBanky = Trim(SqlRead.Item("CisloUctu_KodBanky") & "").Trim().PadLeft(4, "0")

                    iLen = PredCisli.Length

                    ' A second-segment value longer than 10 characters is split: for "19123456789"
                    ' (11 chars) the first segment becomes Left(…,1) = "1" padded to "000001" and
                    ' the second keeps the last 10 characters, "9123456789".
                    If iLen > 10 Then
                        CisloUctu = Microsoft.VisualBasic.Left(PredCisli.Trim, iLen - 10).PadLeft(6, "0")
                        PredCisli = Microsoft.VisualBasic.Right(PredCisli.Trim, 10)
                    End If

                    ' A first segment made only of zeros or spaces, or empty, becomes "000000", so
                    ' a missing prefix and a zero prefix produce the same key.
                    If CisloUctu.Replace("0", "").Trim.Length > 0 Then
                        CisloUctu = CisloUctu.Trim.PadLeft(6, "0")
                    Else
                        CisloUctu = "000000"
                    End If

                    ' An all-zero second segment is blanked, which, together with the bank-code
                    ' rule below, keeps the row out of the comparison list.
                    If PredCisli.Replace("0", "").Trim.Length > 0 Then
                        PredCisli = PredCisli.Trim.PadLeft(10, "0")
                    Else
                        PredCisli = ""
                    End If


                    If KodBanky.Replace("0", "").Trim.Length > 0 Then
                        KodBanky = KodBanky.Trim.PadLeft(4, "0")
                    Else
                        KodBanky = ""
                    End If

                    ' Only rows with both a second segment and a non-zero bank code enter
                    ' bankList_Ucty; other stored rows cannot block an insert.
                    If PredCisli.Length > 0 And KodBanky.Length > 0 Then
                        cUkon = CisloUctu & "-" & PredCisli & "/" & KodBanky
                        bankList_Ucty.Add(cUkon)
                    Else
                        cUkon = ""
                    End If

                Loop

                ' The reader is closed before any InsertBankUcet call, because those commands run
                ' on the same connection that the open reader would still be holding.
                SqlRead.Close()


                Dim mezera As Boolean

                Dim cVet As String
                mezera = False

                'Prohledani jeslti nahodou to jiz v listu nemame
                For Each cVet In bankList
                    ' Each incoming entry has its own Try with an empty Catch, so a malformed
                    ' entry is skipped silently and the remaining entries are still processed.
                    Try

                        ' An entry must contain exactly one "/". With none or with several the
                        ' entry is ignored, and so is an all-zero bank code after padding to four
                        ' digits.
                        Dim parts As String() = cVet.Split("/")
                        Dim KodBanky As String = ""

                        If parts.Length = 2 Then
                            KodBanky = parts(1).ToString.Trim.PadLeft(4, "0")

                            If KodBanky.Trim.Replace("0", "").Length > 0 Then
                                Dim CisloUctu1 As String = ""
                                Dim CisloUctu2 As String = ""
                                Dim cCisloUctu As String = ""

                                ' With a dash, for example "19-2000145399/800", the parts become
                                ' "000019" and "2000145399", giving "000019-2000145399". Entries
                                ' with more than one dash leave cCisloUctu empty and are dropped
                                ' by the check below.
                                If parts(0).ToString().Contains("-") Then
                                    Dim cisloParts As String() = parts(0).ToString().Split("-")
                                    If cisloParts.Length = 2 Then
                                        CisloUctu1 = cisloParts(0).ToString.Trim.PadLeft(6, "0")
                                        CisloUctu2 = cisloParts(1).ToString.Trim.PadLeft(10, "0")

                                        cCisloUctu = CisloUctu1 & "-" & CisloUctu2
                                    End If

                                Else
                                    ' Without a dash, for example "2000145399/0800", CisloUctu1
                                    ' stays empty and the key is "000000-2000145399", which equals
                                    ' a stored row whose first segment normalised to "000000".
                                    CisloUctu2 = parts(0).ToString.Trim.PadLeft(10, "0")
                                    'dummy účet
                                    cCisloUctu = "000000-" & parts(0).ToString.Trim.PadLeft(10, "0")

                                End If

                                ' Skips keys whose digits are all zeros. This test also drops the
                                ' empty key produced by a multi-dash entry.
                                If cCisloUctu.Replace("0", "").Replace("-", "").Trim.Length > 0 Then

                                    cCisloUctu = cCisloUctu & "/" & KodBanky

                                    mezera = False

                                    ' The comparison list is not extended after an insert, so it
                                    ' holds only rows read before the loop. Two identical incoming
                                    ' entries that are absent from the table are both inserted.
                                    For Each cListVet As String In bankList_Ucty
                                        If cListVet = cCisloUctu Then
                                            mezera = True
                                        End If
                                    Next

                                    If mezera = False Then
                                        ' Val strips the padding again, so "000019" is passed as
                                        ' "19" and an empty CisloUctu1 as "0". InsertBankUcet then
                                        ' blanks that "0".
                                        InsertBankUcet(nID, Val(CisloUctu1 & "").ToString(), Val(CisloUctu2 & "").ToString(), KodBanky)

                                    End If

                                End If
                            End If

                        End If


                    Catch ex As Exception

                    End Try

                Next

            End If


        Catch ex As Exception
            ' Any failure in the read phase is reported through the shared error handler. Entries
            ' processed before the failure keep their inserts.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Releases the reader and command on every path, including when an exception left the
            ' reader open.
            Core.NETCore.Database.Close(SqlRead, pom_SqlCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Takes a new ID from Core.NETCore.Database.NewID for the table and writes the contact,
    ''' TypUctu=1 and the account parts to the row with that ID. Errors are reported, not rethrown.
    ''' </summary>
    Private Sub InsertBankUcet(ByVal nID As Long, ByVal PredCisli2 As String, ByVal CisloUctu2 As String, ByVal KodBanky2 As String)
        Dim pom_SqlCmd As SqlClient.SqlCommand = Nothing
        Try

            ' A prefix whose numeric value is 0 (including "" and "0") is stored as an empty
            ' string, not as "0".
            If Val(PredCisli2 & "") = 0 Then PredCisli2 = ""
            ' The ID comes from NewID before the command is built, and the row to update is
            ' matched on it.
            Dim IDBankUcet As Long = Core.NETCore.Database.NewID("SYSTEM_KONTAKTY_CislaUctu")

            pom_SqlCmd = New SqlClient.SqlCommand("UPDATE SYSTEM_KONTAKTY_CislaUctu SET KontaktID=@KontaktID,TypUctu=1,CisloUctu_Predcisli=@Predcisli,CisloUctu_Text=@Text,CisloUctu=@CisloUctu,CisloUctu_KodBanky=@KodBanky WHERE ID=@ID", Core.NETCore.Database.Connection)
            pom_SqlCmd.Parameters.AddWithValue("@KontaktID", nID)
            pom_SqlCmd.Parameters.AddWithValue("@Predcisli", PredCisli2 & "")
            pom_SqlCmd.Parameters.AddWithValue("@Text", CisloUctu2 & "")
            ' The numeric CisloUctu column receives the Val of the account text, so "2000145399"
            ' is stored as both text and number.
            pom_SqlCmd.Parameters.AddWithValue("@CisloUctu", Val(CisloUctu2 & ""))
            pom_SqlCmd.Parameters.AddWithValue("@KodBanky", KodBanky2 & "")
            pom_SqlCmd.Parameters.AddWithValue("@ID", IDBankUcet)
            pom_SqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(pom_SqlCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for the editor button with key "Get". Fields are overwritten only when the dialog
    ''' returns OK with a non-null and Valid OutputARES; on Cancel or an invalid result the form is
    ''' left unchanged.
    ''' </summary>
    Private Sub TxtIco_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtIco.EditorButtonClick
        If e.Button.Key = "Get" Then
            Try
                Using frm As New OvereniKontaktu(TxtIco.Text, 0, OvereniKontaktu.TYP_OVERENI.ARES)
                    Dim bOverit As DialogResult
                    bOverit = frm.ShowDialog()
                    If bOverit = Windows.Forms.DialogResult.OK AndAlso Not IsNothing(frm.OutputARES) Then
                        If frm.OutputARES.Valid Then
                            txtNazev.Text = frm.OutputARES.Nazev
                            TxtUlice.Text = frm.OutputARES.AdresaUlice
                            TxtMesto.Text = frm.OutputARES.AdresaMesto
                            txtOkres.Text = frm.OutputARES.AdresaOkres
                            TxtPsc.Text = frm.OutputARES.AdresaPSC
                            ' The region is found by looking up the returned postcode in Ciselnik
                            ' with FindItem (search mode Začátek) and reading item 5 of the match.
                            TxtKraj.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Ciselniky.Ciselnik.FindItem(3, frm.OutputARES.AdresaPSC, Core.Enums.MetodaHledani.Začátek, 1), 5)
                            TxtStat.Tag = frm.OutputARES.AdresaStat
                            TxtStat.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(frm.OutputARES.AdresaStat, 1)
                            ' A non-empty DIC marks the contact as a VAT payer and fills TxtDIC_1.
                            ' An empty DIC clears the field and selects the non-payer option.
                            If frm.OutputARES.DIC <> "" Then
                                OptPlatceDPH_Je.Checked = True
                                OptPlatceDPH_Neni.Checked = False
                                TxtDIC_1.Text = frm.OutputARES.DIC
                            Else
                                OptPlatceDPH_Je.Checked = False
                                OptPlatceDPH_Neni.Checked = True
                                TxtDIC_1.Text = ""
                            End If
                            If frm.OutputARES.Spis <> "" Then
                                txtSpisovaZnacka.Text = frm.OutputARES.Spis
                            Else
                                txtSpisovaZnacka.Text = ""
                            End If


                            ' Bank accounts are merged only when the dialog requests it, the payer
                            ' check returned true and the account list is not Nothing. The form's
                            ' ID is used as the contact key.
                            If frm.AktualizaceBanka Then
                                'mame informaci zda se ma zapsat banka?
                                If frm.OutputARES.overeniPlatceStatus Then
                                    'je platce
                                    If Not IsNothing(frm.OutputARES.BankUcty) Then
                                        AktualizaceBanka(ID, frm.OutputARES.BankUcty)
                                    End If
                                End If

                            End If

                        End If
                    End If


                End Using
            Catch ex As Exception
                ' RaiseProgress on the main form is called before the error is reported.
                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the Ciselnik picker 5 preselected with the current state ID. Val on Tag &amp; "" turns
    ''' a missing Tag into 0.
    ''' </summary>
    Private Sub TxtStat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtStat.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim pom_structure As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(5, CInt(Val(TxtStat.Tag & "")), Nothing, "")
            ' A cn_ID of -1 leaves the state unchanged, so closing the picker without a choice
            ' keeps the previous value.
            If Not pom_structure.cn_ID = -1 Then
                TxtStat.Tag = pom_structure.cn_ID
                TxtStat.Text = pom_structure.cn_Value_1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a wait cursor while the target tab is validated and loaded. A failed first permission
    ''' check cancels the switch, so the current tab stays selected.
    ''' </summary>
    Private Sub tbMain_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbMain.SelectedTabChanging
        Dim RemindData As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        Select Case e.Tab.Key
            Case "Ceny"

                ' The "Ceny" tab only needs right 74. Nothing is loaded for it here.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(74) Then
                    e.Cancel = True
                    ' Every cancelling branch jumps to LabelExit, so the wait cursor is reset
                    ' whether or not the switch goes ahead.
                    GoTo LabelExit
                End If

            Case "Obchodni"

                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(72) Then
                    e.Cancel = True
                    GoTo LabelExit

                Else


                        ' Bank accounts are loaded before right 465 is checked, so a user without
                        ' it still sees the data but with the control disabled and the lock panel
                        ' showing the right number.
                        AX_Kontakty_BankUcty1.Nacist(ID)
                        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(465, False) Then
                            IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0465) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                            AX_Kontakty_BankUcty1.Enabled = False
                        Else
                            IxlezaInfoPanel1.CloseInfoPanel()
                            AX_Kontakty_BankUcty1.Enabled = True

                        End If

                End If

            Case "Provozovny"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(77) Then
                    e.Cancel = True
                    GoTo LabelExit
                Else
                    AX_Provozovny1.Nacist(ID)
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(468, False) Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0468) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                        AX_Provozovny1.Enabled = False
                    Else
                        IxlezaInfoPanel1.CloseInfoPanel()
                        AX_Provozovny1.Enabled = True
                    End If
                End If
            Case "Zarazeni"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(149) Then
                    e.Cancel = True
                    GoTo LabelExit
                Else
                    Synaptic_Kontakty_Slozky1.Nacist(ID)
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(471, False) Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0471) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                        Synaptic_Kontakty_Slozky1.Enabled = False
                    Else
                        IxlezaInfoPanel1.CloseInfoPanel()
                        Synaptic_Kontakty_Slozky1.Enabled = True
                    End If
                End If
            Case "Automat"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(75) Then
                    e.Cancel = True
                    GoTo LabelExit
                Else
                    ' The contact ID must be set on the control before Nacist is called, because
                    ' this Nacist takes no argument.
                    Synaptic_Automat_Polozky1.i_ID_Kontakt = ID
                    Synaptic_Automat_Polozky1.Nacist()
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(467, False) Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0467) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                        Synaptic_Automat_Polozky1.Enabled = False
                    Else
                        IxlezaInfoPanel1.CloseInfoPanel()
                        Synaptic_Automat_Polozky1.Enabled = True
                    End If

                End If

            Case "CRM"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(80) Then
                    e.Cancel = True
                    GoTo LabelExit
                Else
                    ' Loads the CRM data for this contact, with -1 passed for the three remaining
                    ' Nacist parameters.
                    AX_CRM1.Nacist(ID, -1, -1, -1)
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(469, False) Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0469) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                        AX_CRM1.Enabled = False
                    Else
                        IxlezaInfoPanel1.CloseInfoPanel()
                        AX_CRM1.Enabled = True
                    End If
                End If

            Case "Dokumenty"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(236) Then
                    e.Cancel = True
                    GoTo LabelExit
                Else
                    FilesView1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.Partner)
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(472, False) Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0472) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                        FilesView1.Enabled = False
                    Else
                        IxlezaInfoPanel1.CloseInfoPanel()
                        FilesView1.Enabled = True
                    End If

                End If

            Case "Obecne"
                ' Without right 71, the "Obecne" tab stays reachable; right 473 then decides
                ' whether phones and persons are editable. EnableControls(False) is called in both
                ' cases, so the general fields stay locked.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(71, False) Then
                    Dim bPrvek As Boolean = Core.NETCore.Users.AccessRightManager.OveritOpravneni(473, False)
                    If Not bPrvek Then
                        IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k provádění změn. Oprávnění č.: ") & "(0071) ", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)

                        AX_Kontakty_Telefony1.Enabled = False
                        Synaptic_Kontakty_Osoby1.Enabled = False
                        EnableControls(False)

                    Else
                        ' RemindData is always True here, so this branch runs whenever right 473
                        ' is granted.
                        If bPrvek = RemindData Then
                            IxlezaInfoPanel1.CloseInfoPanel()
                            AX_Kontakty_Telefony1.Enabled = True
                            Synaptic_Kontakty_Osoby1.Enabled = True
                            EnableControls(False)

                        End If
                    End If
                Else
                    IxlezaInfoPanel1.CloseInfoPanel()
                    EnableControls(True)

                End If

            ' The "tools" and "Customers" tabs load their controls with no permission check.
            Case "tools"
                ImageViewPartner1.Nacist(ID)
            Case "Customers"
                CtlDealerList1.Nacist(ID)
        End Select
' Reached both after a cancelled switch and after a normal one.
LabelExit:
        Me.Cursor = Cursors.Default
    End Sub



    ''' <summary>
    ''' Requires right 230, then opens the supplier price-action dialog modally for this contact.
    ''' Using disposes the dialog when it closes.
    ''' </summary>
    Private Sub btnCenAkceDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(230) Then Exit Sub
        Using frmCenAc As New FrmCenoveAkce_Dodavatel(ID)
            frmCenAc.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Re-evaluates all button groups, not only the competitor button.
    ''' </summary>
    Private Sub chkJeKonkurence_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJeKonkurence.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables the supplier buttons from ChkJeDodavatel, the customer buttons from ChkJeOdberatel,
    ''' the second DIC field from the VAT-payer option and btnKonkurence from chkJeKonkurence.
    ''' </summary>
    Private Sub SetTlacitka()
        ' At run time, a user without right 71 returns before any state changes, so the controls
        ' keep whatever Enabled values they already had. In design mode the check is skipped.
        If Not Me.DesignMode AndAlso Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(71, False) Then
            Exit Sub
        End If
        If ChkJeDodavatel.Checked Then
            btnNastDodavatel.Enabled = True
            TxtDodZkratka.Enabled = True
            ChkIndivOrders.Enabled = True
            btnEDI.Enabled = True
            btnHonoceni.Enabled = True
        Else
            btnNastDodavatel.Enabled = False
            TxtDodZkratka.Enabled = False
            ChkIndivOrders.Enabled = False
            btnEDI.Enabled = False
            btnHonoceni.Enabled = False
        End If

        If ChkJeOdberatel.Checked Then
            btnObjednavky.Enabled = True
            btnDoprava.Enabled = True
            btnCeny.Enabled = True
            btnBonus.Enabled = True
            btnInternetAccess.Enabled = True
            btnVlastnil.Enabled = True
            btnSync.Enabled = True
            btnTiskEmail.Enabled = True
            cboSkupinaObjednavek.Enabled = True
            btnFakturace.Enabled = True
            btnSPZEvidence.Enabled = True 'SS007733 - 1.9.2014
            btnLicenceManager.Enabled = True 'SS007733 - 1.9.2014
        Else
            btnObjednavky.Enabled = False
            btnDoprava.Enabled = False
            btnCeny.Enabled = False
            btnBonus.Enabled = False
            btnInternetAccess.Enabled = False
            btnVlastnil.Enabled = False
            btnSync.Enabled = False
            btnTiskEmail.Enabled = False
            cboSkupinaObjednavek.Enabled = False
            btnFakturace.Enabled = False
            btnSPZEvidence.Enabled = False 'SS007733 - 1.9.2014
            btnLicenceManager.Enabled = False 'SS007733 - 1.9.2014
        End If

        ' txtDic_2 is disabled only when the payer option is enabled and unchecked. If that option
        ' is itself disabled, the field stays enabled.
        If OptPlatceDPH_Je.Enabled And Not OptPlatceDPH_Je.Checked Then
            txtDic_2.Enabled = False
        Else
            txtDic_2.Enabled = True
        End If


        ' The competitor button follows only chkJeKonkurence, independent of the supplier and
        ' customer options.
        If chkJeKonkurence.Checked Then
            btnKonkurence.Enabled = True
        Else
            btnKonkurence.Enabled = False
        End If
    End Sub
End Class
