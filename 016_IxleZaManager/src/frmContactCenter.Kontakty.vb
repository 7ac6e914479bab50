' Handles product search in several modes for the contact-center form and feeds the found product
' groups into the basket control through DoplnZbozi. It also reacts to selection events from the
' customer control by pushing the partner, vehicle, recipient, branch and transport IDs into the
' basket, and by refreshing credit and sales info, warnings and the minimized summary labels. The
' lower workplace tabs create their list control only when a tab is first shown. After that, a tab
' reloads only when its control holds a different contact than the one now selected. Phone-call
' list controls are also built once, when their tab is first selected. A caller number added from
' the call lists is attached to the current partner or to a newly created one, and the partner can
' then be written into the call log. Many handlers, and DoplnZbozi, return early until the form's
' Loaded flag is set.
Imports UI = Ixleza.Controls.UI
Imports ErrorHandler = Core.NETCore.UI.ErrorHandler
Imports Database = Core.NETCore.Database
Imports IxleZa.Cross
Imports IxleZa.Poptavky
Imports IxleZa.Objednavky
Imports IxleZa.Nabidky
Imports Core.Enums
Imports Ixleza.Controls
Imports IxleZa.Produkty
Imports IxleZa.Sklad
Imports Core.NETCore.PriceLevels
Imports Core.NETCore.Partneri
Imports Core

Partial Public Class frmContactCenter
   Inherits Ixleza.Controls.IForm

#Region " Hledani "

   ''' <summary>
   ''' Trims the search box in place, so the trimmed text is both shown to the user and used for the
   ''' search. A result above zero is passed to DoplnZbozi as a group ID, and -2 shows a not-found
   ''' message. Zero, -1 and any other negative value do nothing.
   ''' </summary>
   Public Sub HledatFulltext()
      Try

         txtHledat.Text = Trim(txtHledat.Text)

         ' The check runs after trimming. For example, " a " becomes "a", which has length 1, so
         ' the user gets the message and no search runs.
         If txtHledat.Text.Length < 2 Then
            UI.MsgboxTranslated("Hledaný text musí mít alespoň 2 písmena.", MsgBoxStyle.OkOnly, Nothing, "")
            Return
         End If
         Dim CountGroups As Integer
         ' The match mode comes from cboHledatJak and the warehouse from the current session; the
         ' other literal arguments are passed as they stand. The returned value is used as a group
         ' ID, not as a count.
         CountGroups = Core.NETCore.Produkty.UI.List_Skupiny(txtHledat.Text, _
         cboHledatJak.SelectedItem.DataValue, 500, True, False, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)

         If CountGroups > 0 Then
            DoplnZbozi(CountGroups)
         ElseIf CountGroups = -2 Then
            UI.MsgboxTranslated("Žádná položka nenalezena.", MsgBoxStyle.Information, Nothing, "")
         End If


      Catch ex As Exception
         ' The error text is appended to a localized prefix and only shown to the user; the
         ' exception is not rethrown.
         UI.MsgboxTranslated(Translator.LocalizedString(376) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
      End Try
   End Sub


   ''' <summary>
   ''' Asks the GetProdukt_Minicross form for a group ID, using the search text, the match mode and
   ''' the value of the "where to search" combo. A result of -1 is ignored, and -2 leads to the
   ''' fallback branch below.
   ''' </summary>
   Private Sub HledatMinicross()
      Try
         Dim IDSkupina As Integer
         Dim frmGet = New GetProdukt_Minicross
         IDSkupina = frmGet.GetID(txtHledat.Text, cboHledatJak.SelectedItem.DataValue, CInt(CboHledatKde.SelectedItem.DataValue))

         If IDSkupina = -2 Then
            ' For combo indexes above 1, the only result is an information message. Indexes 0 and
            ' 1 offer further search options instead.
            If CboHledatKde.SelectedIndex > 1 Then
               UI.MsgboxTranslated(Translator.LocalizedString(377), MsgBoxStyle.Information, Nothing, "")
            Else
               ' Both flags are True only when CboHledatKde is at index 0; at index 1 both become
               ' False.
               Dim frmSecondFind As New SecondFindOptions(False, IIf(CboHledatKde.SelectedIndex > 0, False, True), IIf(CboHledatKde.SelectedIndex > 0, False, True), txtHledat.Text)

               If frmSecondFind.ShowDialog = Windows.Forms.DialogResult.OK Then

                  ' Appending "" to the dialog's Tag turns a Nothing Tag into "", which Val reads
                  ' as 0. No case then matches and nothing happens.
                  Select Case Val(frmSecondFind.Tag & "")
                     Case 1
                        ' Re-enters this method with the same control values, so the options
                        ' dialog can appear again if that search also finds nothing.
                        HledatMinicross()
                     Case 2
                        HledatvCrossu()
                     Case 3
                        ' Hledat v katalogu
                        Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchNumber(txtHledat.Text)
                  End Select

               End If
            End If
         ElseIf IDSkupina <> -1 Then
            DoplnZbozi(IDSkupina)
         End If

      Catch ex As Exception
         UI.MsgboxTranslated(Translator.LocalizedString(378) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
      End Try

   End Sub


   ''' <summary>
   ''' Opens the OE lookup dialog with the search text and, on OK, reads the selected grid row's
   ''' columns. If the row already has a product group, that group goes to the basket. Otherwise a
   ''' new group is created from the row's data, and it is added only when the returned ID is
   ''' positive.
   ''' </summary>
   Private Sub HledatOE()
      Try
         Dim IDPartner As String
            Dim IDSkupina As Integer, BuyPrice1 As Double, SellPrice As Double
            Dim NumberOEM As String, BrandName As String, NameGroup As String
            Dim sortGroup As String, sortSubgroup As String, sortSortiment As String

            Dim frmGet As New GetOEItem(txtHledat.Text)

            If frmGet.ShowDialog = Windows.Forms.DialogResult.OK Then

                    NumberOEM = frmGet.IxleZaGrid1.SelectedValue("OENumber")
                    BrandName = frmGet.IxleZaGrid1.SelectedValue("OEBrand")
                    NameGroup = frmGet.IxleZaGrid1.SelectedValue("OEName")
                    sortGroup = frmGet.IxleZaGrid1.SelectedValue("SortGroup")
                    sortSubgroup = frmGet.IxleZaGrid1.SelectedValue("SortSubgroup")
                    sortSortiment = frmGet.IxleZaGrid1.SelectedValue("SortSortiment")
                    ' The partner ID is read as text and converted with CInt further down. A
                    ' non-numeric value throws there and ends in the Catch block.
                    IDPartner = frmGet.IxleZaGrid1.SelectedID("ID_Partner")
                    IDSkupina = frmGet.IxleZaGrid1.SelectedID("IDSkupina")
                    BuyPrice1 = CSysnum(frmGet.IxleZaGrid1.SelectedValue("BuyPrice1"))
                    SellPrice = CSysnum(frmGet.IxleZaGrid1.SelectedValue("SellPrice"))

                    If IDSkupina > 0 Then

                        DoplnZbozi(IDSkupina)

                    Else

                        Dim newIDZbozi As Integer
                        ' The OE number is passed as both of the first two arguments. The row's
                        ' partner, name, buy price, sort keys, brand and sell price fill the rest.
                        newIDZbozi = NETCore.Produkty.Skupina.GetNew.AddGroupFastMode(NumberOEM, NumberOEM, "", _
                            CInt(IDPartner), NameGroup, BuyPrice1, True, False, False, _
                            sortGroup, sortSubgroup, sortSortiment, BrandName, SellPrice)

                        If newIDZbozi > 0 Then
                            DoplnZbozi(newIDZbozi)
                    End If

                    End If

         End If

         Catch ex As Exception
            UI.MsgboxTranslated(Translator.LocalizedString(378) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
      End Try
   End Sub


   ''' <summary>
   ''' Selecting the search tab raises SelectedTabChanged and so RefreshSection, whose "Hledani"
   ''' case does nothing. The cross-search control then loads the text with the current match mode.
   ''' </summary>
   Private Sub HledatvCrossu()
      With tbbBottmWorkplace.Tabs("Hledani")
         .Selected = True
      End With

      With tbSearch.Tabs("Cross")
         .Selected = True
      End With

      CtlCrossSearchInterface1.Nacist(txtHledat.Text, cboHledatJak.SelectedItem.DataValue)
   End Sub

#End Region

#Region " Kontakty "

   ''' <summary>
   ''' Shared entry point for the searches above. -1 is ignored, and a basket Add that returns -1 is
   ''' treated as failure. On success the first bottom tab is selected and the basket list is
   ''' reloaded. Errors go to ErrorHandler rather than to a message box.
   ''' </summary>
   Public Sub DoplnZbozi(ByVal IDSkupina As Integer)
      If Not Me.Loaded Then Return

      Try
         If Not IDSkupina = -1 Then
            If AX_Manager_Kosik1.Add(IDSkupina, 0, 0, 0, False, 0, 0, 0) <> -1 Then

               tbbBottmWorkplace.Tabs(0).Selected = True

               AX_Manager_Kosik1.Nacist(0, "", False)

            End If
         End If

      Catch ex As Exception
         ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try

   End Sub


   ''' <summary>
   ''' The Kontakty tab reloads the phone list for the current contact each time it is selected. The
   ''' missed-calls and last-calls tabs build their control only while the panel is still empty, so
   ''' later selections reuse the existing control.
   ''' </summary>
   Private Sub tbPhones_Customer_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbPhones_Customer.SelectedTabChanged
      If Not Me.Loaded Then Return

      If e.Tab.Key = "Kontakty" Then
         AX_Kontakty_Telefony_Full1.Nacist(AX_Zakaznik1.IDKontakt)

      ElseIf e.Tab.Key = "LineMissedCalls" Then

#Region " Historie hovoru "

         If pnMissedCalls.Controls.Count = 0 Then
            Dim Kontakty_Telefony_Historie As New Synaptic_Phone_CallsMissed
            Kontakty_Telefony_Historie.ExternalInit()
            Kontakty_Telefony_Historie.Dock = DockStyle.Fill
            pnMissedCalls.Controls.Add(Kontakty_Telefony_Historie)
         End If

#End Region

      ElseIf e.Tab.Key = "LineLastCalls" Then

#Region " Poslední hovor "

         If pnLastCalls.Controls.Count = 0 Then
            Dim Synaptic_Phone_Calls As New Synaptic_Phone_Calls
            Synaptic_Phone_Calls.ExternalInit()
            Synaptic_Phone_Calls.Dock = DockStyle.Fill
            ' Because of the empty-panel check, this handler is attached to the last-calls control
            ' only once.
            AddHandler Synaptic_Phone_Calls.OnAddKontakt, AddressOf Synaptic_Phone_Calls_OnAddKontakt
            pnLastCalls.Controls.Add(Synaptic_Phone_Calls)
         End If

#End Region

      End If
   End Sub


   ''' <summary>
   ''' Runs on every change of customer. The order matters: the basket gets the new partner before
   ''' RefreshSection, so a basket reload there already uses that partner. The session partner and
   ''' the warnings tab are updated last, followed by the summary labels.
   ''' </summary>
   Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
      If Not Me.Loaded Then Return

      Me.CtlPartnerCreditInfo1.InitControl(IDKontakt)

#Region " Minimized Information "
      Me.CtlPartnerSellInfo1.InitControl(IDKontakt)
#End Region

      ' Focuses the search box with its text selected, so the user can type a new search straight
      ' away for the new customer.
      txtHledat.Focus()
      txtHledat.TextField.SelectAll()

      AX_Manager_Kosik1.IDPartner = IDKontakt

#Region " Refresh sections "
      Me.RefreshSection()
#End Region

#Region " Aktivni telefony "
      ' The phone list reloads only while its tab is showing. Otherwise it reloads when the tab is
      ' next selected, through tbPhones_Customer_SelectedTabChanged.
      If tbPhones_Customer.SelectedTab.Key = "Kontakty" Then
         AX_Kontakty_Telefony_Full1.Nacist(IDKontakt)
      End If
#End Region

      ' Stores the partner in the shared session object, so any code that reads mdCurrent sees the
      ' newly selected contact.
      CurrentConnection.mdCurrent.IDPartner = IDKontakt

      ' Vystrahy
      If IDKontakt > 0 Then
         ' The warnings tab is loaded, shown and selected only when the partner has warnings and
         ' ViewVystrahy is False. When ViewVystrahy is True, the tab keeps whatever visibility it
         ' had. IDs of zero or below always hide it.
         If Partner.get_MaVystrahy(IDKontakt) Then
            If Not AX_Zakaznik1.ViewVystrahy Then
               Me.Kontakty_Vystrahy1.Nacist(IDKontakt)
               tbPhones_Customer.Tabs("Vystrahy").Visible = True
               If tbPhones_Customer.Tabs("Vystrahy").Visible Then tbPhones_Customer.Tabs("Vystrahy").Selected = True
            End If
         Else
            tbPhones_Customer.Tabs("Vystrahy").Visible = False
         End If
      Else
         tbPhones_Customer.Tabs("Vystrahy").Visible = False
      End If

      ShowMinimizedInfo()

   End Sub

   ''' <summary>
   ''' This handler has no Loaded guard, so the vehicle ID reaches the basket even before the form
   ''' is loaded.
   ''' </summary>
   Private Sub AX_Zakaznik1_eZmenaSPZ(ByVal IDSPZ As Integer) Handles AX_Zakaznik1.eZmenaSPZ
      AX_Manager_Kosik1.IDVozidlo = IDSPZ
   End Sub

   ''' <summary>
   ''' An ID of -1 clears all labels and hides the card button; any other ID, including 0, fills
   ''' them. A payment type other than the two listed leaves the label with its previous text. When
   ''' a branch is set, it is shown in brackets after the name, for example "Name (Branch)".
   ''' </summary>
   Private Sub ShowMinimizedInfo()
      If Not AX_Zakaznik1.IDKontakt = -1 Then
         lblMinimizedPriceLevel.Text = PriceLevel.Name(Partner.CenovaHladina(AX_Zakaznik1.IDKontakt))
         Select Case Partner.PaymentType(AX_Zakaznik1.IDKontakt)

            Case NETCore.Payments.Enums.PaymentTypes.CashMoney
               lblMinimizedPaymentType.Text = TSaver.LoadObject(Me, "msgpaymenttype", "Hotově")

            Case NETCore.Payments.Enums.PaymentTypes.Transfers
               lblMinimizedPaymentType.Text = TSaver.LoadObject(Me, "msgpaymenttype", "Převodním příkazem")
         End Select
            Partner.PaymentType(AX_Zakaznik1.IDKontakt).ToString()

         If AX_Zakaznik1.IDProvozovna = -1 Then
            lblMinimizedPartner.Text = AX_Zakaznik1.TxtNazev.Text
         Else
            lblMinimizedPartner.Text = AX_Zakaznik1.TxtNazev.Text & " (" & AX_Zakaznik1.CboProvozovna.SelectedItem.DisplayText + ")"
         End If

         btnKartaMinimized.Visible = True
      Else
         lblMinimizedPartner.Text = ""
         lblMinimizedPriceLevel.Text = ""
         lblMinimizedPaymentType.Text = ""
         btnKartaMinimized.Visible = False
      End If
   End Sub

   Private Sub AX_Zakaznik1_eZmenaPrijemce(ByVal IDPrijemce As Integer) Handles AX_Zakaznik1.eZmenaPrijemce
      If Not Me.Loaded Then Return
      AX_Manager_Kosik1.IDPrijemce = IDPrijemce
   End Sub

   ''' <summary>
   ''' The summary is refreshed here because the partner label includes the selected branch name.
   ''' </summary>
   Private Sub AX_Zakaznik1_eZmenaProvozovny(ByVal IDProvozovna As Integer) Handles AX_Zakaznik1.eZmenaProvozovny
      If Not Me.Loaded Then Return
      AX_Manager_Kosik1.IDObjednatel = IDProvozovna
      ShowMinimizedInfo()
   End Sub

   Private Sub AX_Zakaznik1_eZmenaDopravy(ByVal IDDoprava As Integer) Handles AX_Zakaznik1.eZmenaDopravy
      If Not Me.Loaded Then Return
      AX_Manager_Kosik1.IDDoprava = IDDoprava
   End Sub

   ''' <summary>
   ''' Acts on the selected bottom tab. Each list tab creates its control on first use: docked to
   ''' fill the panel, loaded for the current contact, added, and then the whole form is translated
   ''' so the new control's texts are localized. On later visits the control reloads only if its own
   ''' stored partner ID differs, so switching between tabs for the same customer skips the reload.
   ''' The key match is case-sensitive.
   ''' </summary>
   Private Sub RefreshSection()
      If Not Me.Loaded Then Return

      Try
         Select Case tbbBottmWorkplace.SelectedTab.Key

            Case "Hledani"

            Case "Kosik"
               AX_Manager_Kosik1.Nacist(0, "", False)

#Region " Poptavky "
            Case "Poptavky"
               With Me.wpnPoptavky
                  If .Controls.Count = 0 Then
                     Dim Poptavky1 As New IxleZa.Poptavky.Odberatele.Poptavky
                     Poptavky1.Dock = DockStyle.Fill
                     Poptavky1.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Poptavky1)
                     Me.Translate(Me)
                  Else
                     ' The cast assumes the panel's first control has the type created above. Any
                     ' other type throws InvalidCastException, which the Catch hands to
                     ' ErrorHandler.
                     If CType(.Controls(0), IxleZa.Poptavky.Odberatele.Poptavky).IDKontakt = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), IxleZa.Poptavky.Odberatele.Poptavky).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region

#Region " Nabidky "
            Case "Nabidky"
               With Me.wpnNabidky
                  If .Controls.Count = 0 Then
                     Dim Nabidky As New IxleZa.Nabidky.Odberatele.Nabidky
                     Nabidky.Dock = DockStyle.Fill
                     Nabidky.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Nabidky)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), IxleZa.Nabidky.Odberatele.Nabidky).IDKontakt = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), IxleZa.Nabidky.Odberatele.Nabidky).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With

#End Region

#Region " Objednavky "
            Case "Objednavky"
               With Me.wpnObjednavky
                  If .Controls.Count = 0 Then
                     Dim Objedavky As New IxleZa.Objednavky.ctlObjednavky
                     Objedavky.Dock = DockStyle.Fill
                     Objedavky.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Objedavky)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), IxleZa.Objednavky.ctlObjednavky).IDOdberatel = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), IxleZa.Objednavky.ctlObjednavky).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region

#Region " Vydejky "
            Case "Vydejky"
               With Me.wpnVydejky
                  If .Controls.Count = 0 Then
                     Dim Vydejky As New IxleZa.Vydej.ctlVydejky
                     Vydejky.Dock = DockStyle.Fill
                     Vydejky.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Vydejky)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), IxleZa.Vydej.ctlVydejky).IDPartner = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), IxleZa.Vydej.ctlVydejky).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region

#Region " Doklady "
            Case "Doklady"
               With Me.wpnDoklady
                  If .Controls.Count = 0 Then
                     Dim Doklady As New IxleZa.Vydej.ctlDoklady
                     Doklady.Dock = DockStyle.Fill
                     ' This control is loaded through LoadForm with two flags instead of Nacist,
                     ' in both branches.
                     Doklady.LoadForm(AX_Zakaznik1.IDKontakt, True, False)
                     .Controls.Add(Doklady)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), IxleZa.Vydej.ctlDoklady).IDKontakt = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), IxleZa.Vydej.ctlDoklady).LoadForm(AX_Zakaznik1.IDKontakt, True, False)
                     End If
                  End If
               End With
#End Region


#Region " Naklisty "
            Case "Naklisty"
               With Me.wpnNaklisty
                  If .Controls.Count = 0 Then
                     Dim Naklisty As New Doprava.ctlNakladoveListy
                     Naklisty.Dock = DockStyle.Fill
                     Naklisty.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Naklisty)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), Doprava.ctlNakladoveListy).IDZakaznik = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), Doprava.ctlNakladoveListy).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region


#Region " Reklamace "
            Case "Reklamace"
               With Me.wpnReklamace
                  If .Controls.Count = 0 Then
                     Dim Reklamace As New Reklamace.Synaptic_Reklamace_Seznam
                     Reklamace.Dock = DockStyle.Fill
                     Reklamace.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Reklamace)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), Reklamace.Synaptic_Reklamace_Seznam).IDPartner = AX_Zakaznik1.IDKontakt Then

                     Else
                        CType(.Controls(0), Reklamace.Synaptic_Reklamace_Seznam).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region

#Region " Zpetlisty "
            Case "Zpetlisty"
               With Me.wpnZpetlisty
                  If .Controls.Count = 0 Then
                     Dim Zpetlisty As New Reklamace.ctlVratky
                     Zpetlisty.Dock = DockStyle.Fill
                     Zpetlisty.Nacist(AX_Zakaznik1.IDKontakt)
                     .Controls.Add(Zpetlisty)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), Reklamace.ctlVratky).IDPartner = AX_Zakaznik1.IDKontakt Then
                     Else
                        CType(.Controls(0), Reklamace.ctlVratky).Nacist(AX_Zakaznik1.IDKontakt)
                     End If
                  End If
               End With
#End Region

#Region " CRM "
            Case "Crm"
               With Me.wpnCRM
                  If .Controls.Count = 0 Then
                     Dim CRM1 As New Ixleza.Partneri.ctlCRM
                     CRM1.Dock = DockStyle.Fill
                     ' The three extra arguments are always -1 here and in the reload branch.
                     CRM1.Nacist(AX_Zakaznik1.IDKontakt, -1, -1, -1)
                     .Controls.Add(CRM1)
                     Me.Translate(Me)
                  Else
                     If CType(.Controls(0), Ixleza.Partneri.ctlCRM).IDPartner = AX_Zakaznik1.IDKontakt Then
                     Else
                        CType(.Controls(0), Ixleza.Partneri.ctlCRM).Nacist(AX_Zakaznik1.IDKontakt, -1, -1, -1)
                     End If
                  End If
               End With
#End Region

#Region " Dokumenty "
            Case "Dokumenty"
               With Me.wpnDokumenty
                  If .Controls.Count = 0 Then
                     Dim FileView1 As New FilesView
                     FileView1.Dock = DockStyle.Fill
                     FileView1.Nacist(AX_Zakaznik1.IDKontakt, IO.Files.Enums.AttachDocType.Partner)
                     .Controls.Add(FileView1)
                     Me.Translate(Me)
                  Else
                     ' The file view was loaded with the contact ID and the Partner document type,
                     ' so its IDDokument is compared against the contact ID.
                     If CType(.Controls(0), FilesView).IDDokument = AX_Zakaznik1.IDKontakt Then
                     Else
                        CType(.Controls(0), FilesView).Nacist(AX_Zakaznik1.IDKontakt, IO.Files.Enums.AttachDocType.Partner)
                     End If
                  End If
               End With
#End Region
         End Select

      Catch ex As Exception
         ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
      End Try

   End Sub

   Private Sub tbbCustomerWorkplace_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbbBottmWorkplace.SelectedTabChanged
      If Not Me.Loaded Then Return
      RefreshSection()
   End Sub

   Private Sub tbbCustomerWorkplace_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbbBottmWorkplace.SelectedTabChanging

      Select Case e.Tab.Key

         Case "Hledani"

         Case "Kosik"

         Case "Poptavky"

         Case "Nabidky"

         Case "Objednavky"

         Case "Vydejky"

         Case "Doklady"

         Case "Naklisty"

         Case "Reklamace"

         Case "ZpetListy"

         Case "Crm"

         Case "Dokumenty"

         Case Else

      End Select

   End Sub

   ''' <summary>
   ''' Adds a single product without the Loaded guard. Unlike DoplnZbozi, it neither reloads the
   ''' basket list nor switches tabs.
   ''' </summary>
   Private Sub CtlCrossSearchInterface1_ToBasket(ByVal IDSkupina As Integer) Handles CtlCrossSearchInterface1.ToBasket
      AX_Manager_Kosik1.Add(IDSkupina, 0, 0, 0, False, 0, 0, 0)
   End Sub

   ''' <summary>
   ''' Adds several cross-search products at once, each priced for the current contact.
   ''' </summary>
   Private Sub CtlCrossSearchInterface1_ToBasketGroup(ByVal IDSkupin As System.Collections.Generic.List(Of System.Int32)) Handles CtlCrossSearchInterface1.ToBasketGroup

      If Not Me.Loaded Then Return

      Dim Vrat As New Get_Podprodukt_Cross
      Dim Coll As Collection
      Dim i As Integer

      ' Polozky se nacitaji pro aktualniho zakaznika
      Coll = Vrat.GetCrossItems(IDSkupin, AX_Zakaznik1.IDKontakt)

      If Not Coll Is Nothing Then
         ' The VB Collection is 1-based, hence the loop from 1 to Count. Each item is added with
         ' the True flag and its own counter price, sell price and total discount.
         For i = 1 To Coll.Count
            With CType(Coll.Item(i), Get_Podprodukt_Cross.ManagerItem)
               AX_Manager_Kosik1.Add(.IDPodprodukt, 0, 0, 0, True, .Cena.CenaPultova, .Cena.CenaProdejni, .Cena.RabatCelkem)
            End With
         Next

         ' The basket reloads once, after all items are added. An empty collection still reloads
         ' the basket and switches to its tab; only Nothing skips both.
         AX_Manager_Kosik1.Nacist(0, "", False)
         tbbBottmWorkplace.Tabs("Kosik").Selected = True
      End If

   End Sub

   Private Sub MyBaseClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

   End Sub


   ''' <summary>
   ''' A number picked from the call list is attached to the current contact when its ID is above 0.
   ''' Otherwise a new partner is obtained from Partner.GetNew.List, and the number is attached only
   ''' if that ID is positive. The literal 421 is passed as it stands. In both cases the user is
   ''' then asked about the call log.
   ''' </summary>
   Private Sub Synaptic_Phone_Calls_OnAddKontakt(ByVal Kontakt As String)
      If AX_Zakaznik1.IDKontakt > 0 Then
         Partner.AddKontakt(AX_Zakaznik1.IDKontakt, Kontakt, 421)
         ZapsaniPartneraDoLoguHovoru(AX_Zakaznik1.IDKontakt, Kontakt)
      Else
         Dim NewID As Integer
         NewID = Partner.GetNew.List()
         If NewID > 0 Then
            Partner.AddKontakt(NewID, Kontakt, 421)
            ZapsaniPartneraDoLoguHovoru(NewID, Kontakt)
         End If
      End If
   End Sub

   Private Sub ZapsaniPartneraDoLoguHovoru(ByVal IDPartner As Integer, ByVal Kontakt As String)
      If MsgBox("Zapsat vybraného partnera do výpisu hovorů?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
         ' Apostrophes are doubled so the quoted literal keeps its text; O'Neil becomes 'O''Neil'.
         ' Every log row with that caller ID gets the partner, not just the latest call.
         Dim SQL As New IxlezaSQLCommand("UPDATE NETCOM_PhoneLines_Log SET ID_Kontakt = " & IDPartner & " WHERE CallerID = '" & Replace(Kontakt, "'", "''") & "' ")
         Try
            SQL.ExecuteScalar()
         Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
         Finally
            ' The Finally block closes the command whether or not the update throws.
            Database.Close(SQL)

         End Try
      End If

   End Sub

   ''' <summary>
   ''' Unlike the call-list handler, this one does nothing when no contact is selected and never
   ''' offers the call-log update.
   ''' </summary>
   Private Sub CtlPhoneLine1_OnAddKontakt(ByVal Kontakt As String) Handles CtlPhoneLine1.OnAddKontakt
      If AX_Zakaznik1.IDKontakt > 0 Then
         Partner.AddKontakt(AX_Zakaznik1.IDKontakt, Kontakt, 421)
      End If
   End Sub

#End Region

End Class
