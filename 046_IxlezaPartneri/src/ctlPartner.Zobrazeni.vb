' Part of a Windows Forms user control that shows one business partner, fills the combo boxes that
' depend on that partner from the database, and routes toolbar commands to partner screens. The
' loader methods read the shared field iIDKontakt, the ID of the partner currently shown, where -1
' means none. When there is no partner or head office to load from, each loader falls back to a
' single disabled "(není)" entry. The toolbar handler maps each tool key to a dialog or library
' screen, usually after an access-right check and a comparison of the partner's approval level
' with the current user's. The public properties mostly toggle the visibility of header panels and
' toolbar tools; panel visibility also decides whether some loaders run at all.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Dopravy
Imports Core.NETCore.Banka

Partial Public Class ctlPartner
    Inherits System.Windows.Forms.UserControl

#Region "Events"
    ''' <summary>
    ''' Raised by the toolbar handler right after the Add tool has called the partner library's Add;
    ''' it carries no data, so listeners must read the control's state themselves.
    ''' </summary>
    Public Delegate Sub eClickAddEventHandler()
    Public Event eClickAdd As eClickAddEventHandler

    ''' <summary>
    ''' Raised right after the Edit tool has asked the partner library to open iIDKontakt; like
    ''' eClickAdd it passes nothing.
    ''' </summary>
    Public Delegate Sub eClickEditEventHandler()
    Public Event eClickEdit As eClickEditEventHandler

    Public Delegate Sub eClickFindEventHandler()

    ''' <summary>
    ''' Change-notification signatures: each passes the newly chosen record ID, and the bank-account
    ''' one also passes the account text.
    ''' </summary>
    Public Delegate Sub eZmenaKontaktuEventHandler(ByVal IDKontakt As Integer)
    Public Delegate Sub eZmenaProvozovnyEventHandler(ByVal IDProvozovna As Integer)
    Public Delegate Sub eZmenaPrijemceEventHandler(ByVal IDPrijemce As Integer)
    Public Delegate Sub eZmenaDopravyEventHandler(ByVal IDDoprava As Integer)
    Public Delegate Sub eZmenaBankUctuEventHandler(ByVal IDBankUcet As Integer, ByVal BankUcet As String)
    Public Delegate Sub eZmenaSPZEventHandler(ByVal IDSPZ As Integer)


#End Region

#Region "Metody"

    ''' <summary>
    ''' Fills CboRegCisla with the contact's other registration numbers, each keyed by its row ID
    ''' and shown as "name : number". It does nothing while pb_RegistrCisla is hidden.
    ''' </summary>
    Private Sub Nacist_RegCisla(ByVal IDKontakt As Integer)
        If Not pb_RegistrCisla.Visible Then
            Exit Sub
        Else
            Try
                Me.CboRegCisla.Clear()
                ' The placeholder branch tests the field iIDKontakt, while the query below filters
                ' on the IDKontakt argument.
                If iIDKontakt = -1 Then
                    Me.CboRegCisla.Items.Add(-1, TSaver.TranslateObject("(není)"))
                    Me.CboRegCisla.Enabled = False
                    Me.CboRegCisla.SelectedIndex = 0
                    Exit Sub
                Else
                    Me.CboRegCisla.Enabled = True
                End If

                ' The RIGHT OUTER JOIN keeps numbers whose NazevCislaID has no a_Ciselnik row.
                ' Nazev_Cisla is then NULL, and the & "" below turns it into empty text, so a
                ' number 12345 with no name is listed as " : 12345".
                Dim comR As New SqlClient.SqlCommand("SELECT     dbo.SYSTEM_Kontakty_OstRegistrCisla.ID as ID_Cislo, dbo.SYSTEM_Kontakty_OstRegistrCisla.KontaktID, dbo.a_Ciselnik.Val_1 AS Nazev_Cisla, " & _
        "            dbo.SYSTEM_Kontakty_OstRegistrCisla.Cislo FROM       dbo.a_Ciselnik RIGHT OUTER JOIN" & _
        "            dbo.SYSTEM_Kontakty_OstRegistrCisla ON dbo.a_Ciselnik.ID = dbo.SYSTEM_Kontakty_OstRegistrCisla.NazevCislaID " & _
        " WHERE      KontaktID=" & CStr(IDKontakt) & " ", Database.Connection)

                Dim drR As SqlClient.SqlDataReader = comR.ExecuteReader

                While drR.Read()
                    Me.CboRegCisla.Items.Add((drR("ID_Cislo")), Trim(drR("Nazev_Cisla") & "") & " : " & Trim(drR("Cislo") & ""))
                End While
                ' The reader is closed before anything else runs on the shared
                ' Database.Connection; an open reader blocks further commands on that connection
                ' unless multiple active result sets are enabled.
                NETCore.Database.Close(drR, comR)

                ' An empty result still leaves one selectable "(není)" entry, so SelectedIndex 0
                ' below is always valid.
                If Me.CboRegCisla.Items.Count = 0 Then
                    Me.CboRegCisla.Items.Add(-1, TSaver.TranslateObject("(není)"))
                End If

                ' A single entry leaves nothing to choose, so the combo is disabled. This covers
                ' both one real number and the placeholder; two or more rows enable it.
                If Me.CboRegCisla.Items.Count = 1 Then
                    Me.CboRegCisla.Enabled = False
                Else
                    Me.CboRegCisla.Enabled = True
                End If

                If Me.CboRegCisla.Items.Count > 0 Then Me.CboRegCisla.SelectedIndex = 0

            Catch ex As Exception

                ' Errors go to the common handler, and the combo may stay partly filled.
                NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills the branch combo and the recipient combo with the same list. The list starts with the
    ''' head office under IDSidlo, followed by the records whose ID_Centraly is IDSidlo and
    ''' Je_Provozovna=1, sorted by name. It then preselects IDProvoz and IDPrijemce, where -1 means
    ''' take the first entry.
    ''' </summary>
    Private Sub Nacist_Provozovny(ByVal IDSidlo As Integer, Optional ByVal IDProvoz As Integer = -1, Optional ByVal IDPrijemce As Integer = -1)
        ' The method skips only when both panels are hidden and a partner is loaded. With
        ' iIDKontakt at -1, the lists are rebuilt even when hidden.
        If pn_Provozovna.Visible = False And pnPrijemce.Visible = False Then
            If CInt(iIDKontakt) <> -1 Then Exit Sub
        End If
        Try
            Me.CboProvozovna.Items.Clear()
            Me.CboPrijemce.Items.Clear()

            ' A zero or negative head-office ID leaves only the "(není)" placeholder in both
            ' combos, and both are disabled.
            If IDSidlo < 1 Then
                Me.CboProvozovna.Items.Add(-1, TSaver.TranslateObject("(není)"))
                Me.CboPrijemce.Items.Add(-1, TSaver.TranslateObject("(není)"))
                Me.CboProvozovna.Enabled = False
                Me.CboPrijemce.Enabled = False

                Me.CboProvozovna.SelectedIndex = 0
                Me.CboPrijemce.SelectedIndex = 0


                Exit Sub
            Else
                Me.CboProvozovna.Enabled = True
                Me.CboPrijemce.Enabled = True
            End If

            ' The head office is always index 0 in both lists, so every SelectedIndex = 0 fallback
            ' below selects the head office.
            Me.CboProvozovna.Items.Add(IDSidlo, TSaver.TranslateObject("(sídlo firmy)"))
            Me.CboPrijemce.Items.Add(IDSidlo, TSaver.TranslateObject("(sídlo firmy)"))

            If IDSidlo > 0 Then
                Dim com As New SqlClient.SqlCommand("SELECT ID,NazevFirmy,Ulice,Mesto from SYSTEM_Kontakty where ID_Centraly=" & CStr(IDSidlo) & " and Je_Provozovna=1 ORDER BY NazevFirmy ", Database.Connection)

                Dim dr As SqlClient.SqlDataReader = com.ExecuteReader
                While dr.Read()
                    ' The text is "Name (Street,City)"; for example, Sklad, Hlavní 1 and Brno give
                    ' "Sklad (Hlavní 1,Brno)". Val(... & "") turns a NULL ID into 0, and the same
                    ' text and ID go into both combos.
                    Me.CboPrijemce.Items.Add(Val(dr("ID") & ""), Trim(Trim(dr("NazevFirmy") & "") & " (" & Trim(dr("Ulice") & "") & "," & Trim(dr("Mesto") & "") & ")"))
                    Me.CboProvozovna.Items.Add(Val(dr("ID") & ""), Trim(Trim(dr("NazevFirmy") & "") & " (" & Trim(dr("Ulice") & "") & "," & Trim(dr("Mesto") & "") & ")"))
                End While
                NETCore.Database.Close(dr, com)

                ' A count of 1 means only the head office was added, so both combos are disabled.
                ' Only CboProvozovna is counted because both lists are filled identically.
                If Me.CboProvozovna.Items.Count = 1 Then
                    Me.CboPrijemce.Enabled = False
                    Me.CboProvozovna.Enabled = False
                Else
                    Me.CboPrijemce.Enabled = True
                    Me.CboProvozovna.Enabled = True
                End If

                Dim iCount As Integer

                ' A linear search on DataValue; a match jumps past the default. For example,
                ' IDProvoz 57 found at index 2 selects index 2, while -1 or an ID not in the list
                ' falls through to index 0, the head office.
                If IDProvoz <> -1 Then
                    For iCount = 0 To Me.CboProvozovna.Items.Count - 1
                        If CboProvozovna.Items(iCount).DataValue = IDProvoz Then
                            Me.CboProvozovna.SelectedIndex = iCount
                            GoTo 10
                        End If
                    Next
                End If
                Me.CboProvozovna.SelectedIndex = 0
10:
                ' The recipient is preselected the same way, independently of which branch was
                ' chosen above.
                If IDPrijemce <> -1 Then
                    For iCount = 0 To Me.CboPrijemce.Items.Count - 1
                        If CboPrijemce.Items(iCount).DataValue = IDPrijemce Then
                            Me.CboPrijemce.SelectedIndex = iCount
                            GoTo 20
                        End If
                    Next
                End If
                Me.CboPrijemce.SelectedIndex = 0
20:
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' With no partner loaded (iIDKontakt &lt; 1), shows the disabled placeholder. Otherwise it
    ''' leaves filling CboDoprava to Doprava.ListOfDopravniSluzby, passing the payment type
    ''' FormaUhrady and the transport ID IDDoprava to preselect.
    ''' </summary>
    Private Sub Nacist_Dopravy(ByVal FormaUhrady As NETCore.Payments.Enums.PaymentTypes, Optional ByVal IDDoprava As Integer = -1)
        ' The list is cleared before the partner check, so the placeholder always replaces the
        ' previous partner's entries.
        Me.CboDoprava.Items.Clear()
        If iIDKontakt < 1 Then
            Me.CboDoprava.Items.Add(-1, TSaver.TranslateObject("(není)"))
            Me.CboDoprava.Enabled = False
            Me.CboDoprava.SelectedIndex = 0

            Exit Sub
        Else
            Me.CboDoprava.Enabled = True
        End If
        Doprava.ListOfDopravniSluzby(Me.CboDoprava, IDDoprava, True, False, True, FormaUhrady, " ", False)
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. "Karta" and any key not listed do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"

                ' The caller tag is the module file name, an underscore and this method's name,
                ' for example "<module>_UltraToolbarsManager1_ToolClick".
                NETCore.Partneri.Partner.GetNew.Add(Reflection.MethodInfo.GetCurrentMethod.Module.Name.ToString() & "_" & Reflection.MethodInfo.GetCurrentMethod.Name.ToString)
                RaiseEvent eClickAdd()

            Case "Edit"

                NETCore.Partneri.Partner.GetNew.Open(iIDKontakt, Reflection.MethodInfo.GetCurrentMethod.Module.Name.ToString() & "_" & Reflection.MethodInfo.GetCurrentMethod.Name.ToString)
                RaiseEvent eClickEdit()

            Case "Remove"
                ' Passing -1, the value used for "no partner" throughout, to Nacist_Firmu.
                Nacist_Firmu(-1)
            Case "Find"
                ' Listeners are notified first, then the search runs on the current text of
                ' TxtHledatFirmu.
                RaiseEvent eClickFind()
                Call Hledej(TxtHledatFirmu.Text)

            Case "Karta"

            Case "Stat_Obrat"
                ' Common gate used by several tools: first the access right, then the partner's
                ' approval level against the user's IDApproving. For example, a partner at level 3
                ' and a user at level 2 get the message and nothing opens.
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadStatistic_Overview) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' The statistics screen opens only for a loaded partner; the checks above have
                ' already run even when iIDKontakt is -1.
                If Not (iIDKontakt = -1) Then
                    NETCore.Partneri.UI.ShowUI_TurnoverTrend(iIDKontakt)
                End If
            Case "Vozidla"
                ' Modal dialog, disposed as soon as it closes.
                Dim frmV As New frmVozidla(iIDKontakt, False)

                frmV.ShowDialog()
                frmV.Dispose()

            Case "DodSlevy"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadCollection_GlobalDiscount) = False Then Exit Sub

                Dim frmDS As New frmPrehledSlev(iIDKontakt)
                UserInterface.FormManager.Show(frmDS, Me)

            Case "Zavazky"

                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadDebtReport) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                BankovniDoklad.GetInterface.Show_ZavazkyPohledavky(iIDKontakt)
            Case "PrintNefakturovane"
                Dim com As SqlClient.SqlCommand = Nothing
                Dim dr As SqlClient.SqlDataReader = Nothing
                Try
                    ' Looks for any type-2 receipt ordered by this partner that has an item whose
                    ' ID_Doklad is NULL or -1. One row is enough to decide, hence top 1. The WHERE
                    ' on DOKLADY_Prijemky.ID_Typ drops rows where the left join found no receipt,
                    ' so a partner with no receipts gets the "nothing uninvoiced" message.
                    Dim sSQL As String = "select top 1 * from SYSTEM_Kontakty left join DOKLADY_Prijemky on SYSTEM_KONTAKTY.ID = ID_Objednatel " + _
                                         "left join DOKLADY_Polozky on DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " + _
                                         "where SYSTEM_KONTAKTY.ID = " & Me.iIDKontakt & " and isnull(DOKLADY_Polozky.ID_Doklad,-1) = -1 " + _
                                         "and DOKLADY_Prijemky.ID_Typ = 2 "
                    com = New SqlClient.SqlCommand(sSQL, Database.Connection)
                    dr = com.ExecuteReader
                    If dr.Read Then
                        Core.Printing.UI.PrintDialogModal(Core.Printing.Enums.ReportTypes.rptNeFaku, iIDKontakt, "Nefakturované položky", DirectCast(Me.ParentForm, IForm), iIDKontakt)
                    Else
                        Call MsgboxTranslated("Zákazník nemá nevyfakturované zboží", MsgBoxStyle.Information, Nothing, "")
                    End If

                Catch ex As Exception
                    ' Any failure, including in the print call, shows the same generic message.
                    ' Finally then releases the reader and command whatever the outcome.
                    MsgboxTranslated("Chyba při provádění dotazu.", MsgBoxStyle.OkOnly, Nothing, "")

                Finally
                    Database.Close(dr, com)
                End Try

            Case "SetCeny"

                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadCollectionDiscount, False) = False Then Exit Sub

                Dim frmS2 As New frmSlevy(iIDKontakt)
                Dim DRS As DialogResult = frmS2.ShowDialog
                ' After the discount dialog returns OK, the IDKontakt property setter is run again
                ' with the current ID.
                If DRS = DialogResult.OK Then IDKontakt = iIDKontakt
                frmS2.Dispose()
            Case "CenAkce_Odber"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadCollectionCustomerSpecialValues) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                Dim frmCA As New FrmCenoveAkce_Odberatel(iIDKontakt)
                frmCA.ShowDialog()
                frmCA.Dispose()

            Case "CenAkce_Dodav"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadCollectionSupplierSpecialValues) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                Dim frmCA As New FrmCenoveAkce_Dodavatel(iIDKontakt)
                frmCA.ShowDialog()
                frmCA.Dispose()

            Case "SetDodavatel"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadSetting_Supplier) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDKontakt)

            Case "SetEshopAccess"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadSetting_Customer_EShop) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' The e-shop settings get the branch when iIDProvozovna > 0, otherwise the partner
                ' itself. For example, iIDProvozovna 0 passes iIDKontakt twice. IIf evaluates both
                ' arguments and returns Object.
                Dim xform As New SetingEshop(iIDKontakt, IIf(iIDProvozovna > 0, iIDProvozovna, iIDKontakt))
                Call xform.ShowDialog()
                xform.Dispose()


            Case "SetOdberatel"
                ' This tool checks only the approval level; it has no access-right check.
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                Dim frmFO As New Frm_Obchodni_Odberatel(iIDKontakt)

                Call UserInterface.FormManager.Show(frmFO, Me)


            Case "Minicross"
                ' Uses the same access right as SetDodavatel and opens the same supplier settings,
                ' but at the Minicross section.
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadSetting_Supplier) = False Then Exit Sub
                If NETCore.Partneri.Partner.get_Approving(iIDKontakt) > CurrentConnection.mdCurrent.User.IDApproving Then
                    Call MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDKontakt, NETCore.Partneri.UI.SupllierSection.Minicross)
            Case "BonusPoints"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadInterface_Points) = False Then Exit Sub


                ' Checks the access right only; it reads the IDKontakt property rather than the
                ' field.
                Dim frmB As New frmBonusInfo(IDKontakt)
                Call UserInterface.FormManager.Show(frmB, Me)
            Case "ZobrazitProdej"
                ' Sales, invoicing, order and reservation screens need a partner (ID > 0);
                ' otherwise they show a message instead.
                If iIDKontakt > 0 Then
                    NETCore.Doklady.Vydane.Doklad.GetNew.ShowUISellItems(iIDKontakt)
                Else
                    MsgboxTranslated("Pokud není vybrán partner nelze zobrazit přehled prodeje.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case "Fakturace"
                If iIDKontakt > 0 Then
                    NETCore.Doklady.Vydane.Doklad.GetNew.ShowUIMakeInvoices(iIDKontakt)
                Else
                    MsgboxTranslated("Pokud není vybrán partner nelze zobrazit fakturaci.", MsgBoxStyle.Information, Nothing, "")
                End If


            Case "Realizace"
                If iIDKontakt > 0 Then
                    NETCore.Objednavky.Odberatele.Objednavka.GetInterface.UIShowOrderRealization(iIDKontakt)
                Else
                    MsgboxTranslated("Pokud není vybrán partner nelze zobrazit nevyřízené objednávky. V tomto případě můžete použít realizaci objednávek.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "ExportCeniku"
                If NETCore.Users.AccessRightManager.OveritOpravneni(AccessRights.LoadCollection_PriceListExport) = False Then Exit Sub
                Dim frmFO As New frmExportCenik(Me.IDKontakt)

                Call UserInterface.FormManager.Show(frmFO, Me)

            Case "Rezervace"
                If iIDKontakt > 0 Then
                    NETCore.Warehouse.SkladoveKarty.Karta.GetNew.ShowUI_RezervaceZakaznik(iIDKontakt)
                Else
                    MsgboxTranslated("Pokud není vybrán partner nelze zobrazit rezervace.", MsgBoxStyle.Information, Nothing, "")
                End If


            Case "SendSMS"
                ' Called with iIDKontakt without any check, including when it is -1.
                NETCore.Communication.SMS.UI.SendMessage(iIDKontakt)

        End Select
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Schování panelu s ikonami tlačítek a textboxem pro hledání firem
    ''' </summary>
    Public Property ToolsVisible() As Boolean
        Get
            Return Me.pnHledani.Visible

        End Get
        Set(ByVal Value As Boolean)
            Me.pnHledani.Visible = Value

        End Set
    End Property

    ''' <summary>
    ''' Toggles the shared Add tool; SharedProps applies to every instance of that tool on the
    ''' manager.
    ''' </summary>
    Public Property ViewAddButton() As Boolean
        Get
            Return Me.UltraToolbarsManager1.Tools("Add").SharedProps.Visible

        End Get
        Set(ByVal Value As Boolean)
            Me.UltraToolbarsManager1.Tools("Add").SharedProps.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows or hides the Remove tool and the search box's "clear" button together.
    ''' </summary>
    Public Property ViewClearButton() As Boolean
        Get
            Return Me.UltraToolbarsManager1.Tools("Remove").SharedProps.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.UltraToolbarsManager1.Tools("Remove").SharedProps.Visible = Value
            Me.TxtHledatFirmu.ButtonsRight("clear").Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Also shows or hides the whole pnHledani panel, so setting this after ToolsVisible overrides
    ''' that property's value.
    ''' </summary>
    Public Property ViewHledani() As Boolean
        Get
            Return Me.UltraToolbarsManager1.Tools("Find").SharedProps.Visible
        End Get
        Set(ByVal Value As Boolean)

            Me.UltraToolbarsManager1.Tools("Find").SharedProps.Visible = Value
            Me.UltraToolbarsManager1.Tools("mn_hledat").SharedProps.Visible = Value
            Me.TxtHledatFirmu.ButtonsRight("find").Visible = Value
            Me.TxtHledatFirmu.Visible = Value
            Me.pnHledani.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Viditelnost panelu se zkratkou firmy v headeru
    ''' </summary>
    Public Property ViewZkratka() As Boolean
        Get
            Return Me.pn_Zkratka.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Zkratka.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Viditelnost panelu s názvem firmy v headeru
    ''' </summary>
    Public Property ViewNazev() As Boolean
        Get
            Return Me.pn_NazevFirmy.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_NazevFirmy.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Viditelnost panelu s adresou firmy v headeru
    ''' </summary>
    Public Property ViewAdresa() As Boolean
        Get
            Return Me.pn_Adresa.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Adresa.Visible = Value
        End Set
    End Property


    ''' <summary>
    ''' Viditelnost panelu s IČO a DIČ v headeru
    ''' </summary>
    Public Property ViewIcoDic() As Boolean
        Get
            Return Me.pn_Ico_Dic.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Ico_Dic.Visible = Value

        End Set
    End Property

    ''' <summary>
    ''' Shows or hides the location panel in the header.
    ''' </summary>
    Public Property ViewLokace() As Boolean
        Get
            Return Me.pn_Lokace.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Lokace.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows or hides the bank accounts panel.
    ''' </summary>
    Public Property ViewBankUcty() As Boolean
        Get
            Return Me.pb_BankUcty.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pb_BankUcty.Visible = Value
        End Set
    End Property
#Region " Vlastnost určující viditelnost panelu se státem"
    ''' <summary>
    ''' Vlastnost určující viditelnost panelu se státem
    ''' </summary>
    Public Property ViewStat() As Boolean
        Get
            Return Me.pn_Stat.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Stat.Visible = Value

        End Set

    End Property
#End Region
#Region " Vlastnost určující viditelnost panelu s Městem "
    ''' <summary>
    ''' Vlastnost určující viditelnost panelu s Městem 
    ''' </summary>
    Public Property ViewMesto() As Boolean
        Get
            Return Me.pn_Mesto.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Mesto.Visible = Value
        End Set
    End Property
#End Region
#Region " Vlastnost určující viditelnost panel s provozovnama "
    ''' <summary>
    ''' Vlastnost určující viditelnost panel s provozovnama 
    ''' </summary>
    Public Property ViewProvozovny() As Boolean
        Get
            Return Me.pn_Provozovna.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' Together with pnPrijemce, this panel's visibility decides whether Nacist_Provozovny
            ' reloads when a partner is loaded.
            Me.pn_Provozovna.Visible = Value
        End Set
    End Property

#End Region
#Region "Vlastnost určující viditelnost panel s Příjemci"
    ''' <summary>
    ''' Shows or hides the recipient panel; see the skip condition in Nacist_Provozovny.
    ''' </summary>
    Public Property ViewPrijemce() As Boolean
        Get
            Return Me.pnPrijemce.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.pnPrijemce.Visible = value
        End Set
    End Property
#End Region
#Region " Vlastnost určující viditelnost panel s Měnou dokladu"
    ''' <summary>
    ''' Vlastnost určující viditelnost panel s Měnou dokladu
    ''' </summary>
    Public Property ViewMena() As Boolean
        Get
            Return Me.pn_Mena.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Mena.Visible = Value
        End Set
    End Property
#End Region
#Region "Vlastnost určující viditelnost pathelu s formami úhrady"
    ''' <summary>
    ''' Vlastnost určující viditelnost pathelu s formami úhrady
    ''' </summary>
    Public Property ViewFormyUhrady() As Boolean
        Get
            Return Me.pn_FormaUhrady.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_FormaUhrady.Visible = Value
        End Set
    End Property
#End Region
#Region " Vlastnost určující viditelnost panel s dopravama"
    ''' <summary>
    ''' Vlastnost určující viditelnost panel s dopravama
    ''' </summary>
    Public Property ViewDopravy() As Boolean
        Get
            Return Me.pn_Doprava.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pn_Doprava.Visible = Value
        End Set
    End Property
#End Region
#Region "Vlastnost určující viditelnost výstrah"

    ''' <summary>
    ''' Vlastnost určující viditelnost výstrah
    ''' </summary>
    Public Property ViewVystrahy() As Boolean
        Get
            ' Only stores the flag and has no immediate effect; ShowVystrahy reads it.
            Return iViewVystrahy
        End Get
        Set(ByVal value As Boolean)
            iViewVystrahy = value
        End Set
    End Property
#End Region
#Region " Popisek názvu firmy v headeru "
    ''' <summary>
    ''' Popisek názvu firmy v headeru
    ''' </summary>
    Public Property Popisek_NazevFirmy() As String
        Get
            Return Me.capt_Nazev.Text
        End Get
        Set(ByVal Value As String)
            Me.capt_Nazev.Text = Value
        End Set

    End Property
#End Region
#End Region

#Region "Metody"
    ''' <summary>
    ''' Upozorní uživatele 
    ''' </summary>
    Private Sub ShowVystrahy()
        ' The dialog opens only when the flag is set and the partner library reports warnings for
        ' iIDKontakt. It is modal and is disposed after closing.
        If iViewVystrahy Then
            If NETCore.Partneri.Partner.get_MaVystrahy(iIDKontakt) Then

                Dim frmV As New FrmVystrahy(iIDKontakt)
                frmV.ShowDialog()
                frmV.Dispose()
            End If
        End If
    End Sub

#Region "Eventy"
    Private Sub ctlPartner_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' PartnerHistory is emptied when this control is disposed.
        PartnerHistory.Clear()
    End Sub
    Private Sub TxtHledatFirmu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHledatFirmu.ValueChanged
    End Sub

#End Region

#End Region

End Class
