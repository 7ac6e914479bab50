' Runs the dialog that closes a customer's basket. It chooses one finish action (order,
' expedition, issue slip, invoice or receipt) and which basket rows it covers. The constructor
' loads customer, recipient, transport, document-type and printer choices, counts the basket rows
' and fills the row list. SetLayout then enables only the actions the basket content allows. Each
' action button checks the customer's billing preferences and credit blocks, stores the action and
' closes with OK. The caller then reads GetSelectedAction and SelectedIDs. The row queries share
' three filters: current customer, the session's ID_Stredisko, and no rows with ID_Stav 2, deleted
' rows or OzveSe rows.
#Region "Imports"

Imports System.Data.SqlClient
Imports IxleZa.Cross
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore.Partneri.Partner
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.Objednavky.Enums
Imports Core.Shared

#End Region

Public Class frmFinishBasket
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Customer, recipient and transport IDs passed to the constructor; -1 is the starting value
    ''' before the constructor assigns them.
    ''' </summary>
    Private iIDPartner As Int32 = -1
    Private iIDPrijemce As Int32 = -1
    Private iIDDoprava As Int32 = -1
    ''' <summary>
    ''' Selected sub-transport option, passed to ListOfZasilkovnaBranches and reset to -1 whenever
    ''' the chosen transport is not one for which IsZasilkovna returns true.
    ''' </summary>
    Private iIDDopravaPoddoprava As Int32 = -1

#Region "Declarations"

    ''' <summary>Strukutra pro ukládání čísla přehledu položek</summary>
    Private Structure PrehledPolozek
        ''' <summary>
        ''' Celkem is Objednat plus Poslat, so a row with both a requested and an ordered quantity
        ''' is counted twice.
        ''' </summary>
        Dim Celkem As Int32
        Dim Poslat As Int32
        Dim Objednat As Int32
    End Structure

    ''' <summary>
    ''' Filled once in the constructor and not recomputed afterwards; SetLayout reads Objednat from
    ''' it, so its enable rules reflect the basket as it was when the dialog opened.
    ''' </summary>
    Private iInfo As PrehledPolozek
    Private iCashOnly As Boolean = False

#End Region


    ''' <summary>
    ''' Basket row IDs the caller wants preselected; LoadBasketItems reads it to set each row's
    ''' check state.
    ''' </summary>
    Private iIDs As List(Of Int32)
    ''' <summary>
    ''' When False, LoadBasketItems limits rows to the current recipient; the counting queries never
    ''' filter by recipient.
    ''' </summary>
    Private AllBranches As Boolean = True

#Region "New"

    ''' <summary>
    ''' Fills every control in a fixed order, and any exception is routed to the shared error
    ''' handler, leaving the dialog partly filled. iInfo and iIDs must be set before LoadBasketItems
    ''' and SetLayout run, because both read them.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Int32, ByVal IDPrijemce As Int32, ByVal IDDoprava As Int32, ByVal IDs As List(Of Int32), ByVal AllBranches As Boolean)
        MyBase.new()
        InitializeComponent()
        Try


            'Uložení identifikátoru zákazníka a přijemce
            iIDPartner = IDPartner
            iIDPrijemce = IDPrijemce
            iIDDoprava = IDDoprava
            Me.AllBranches = AllBranches

            ' The customer name comes from the partner module by ID; the three labels below show
            ' the counts from internal_PrehledPolozek.
            lblZakaznik.Text = Core.NETCore.Partneri.Partner.Nazev(IDPartner)

            ' Two count queries run here, before any control that depends on them is configured.
            iInfo = internal_PrehledPolozek()

            lblPolozky_Celkem.Text = iInfo.Celkem
            lblPolozky_Objednat.Text = iInfo.Objednat
            lblPolozky_Vydat.Text = iInfo.Poslat

            'Naplnění seznamu dovozních a provozoven
            Core.NETCore.Partneri.UI.FillListOfProvozovny(CboPrijemce, IDPartner, IDPrijemce)
            ' The customer's payment type is passed in, so the transport list can depend on how
            ' the customer pays; the current transport ID is passed as the value to preselect.
            Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(CboDoprava, IDDoprava, True, False, True, Core.NETCore.Partneri.Partner.PaymentType(IDPartner), " ", False)

            ' Same branch as CboDoprava_ValueChanged: sub-transport options are loaded and enabled
            ' only for transports where IsZasilkovna is true. Otherwise the combo is left with the
            ' single "---" item, holding -1.
            If Core.NETCore.Dopravy.Doprava.IsZasilkovna(CboDoprava.SelectedItem.DataValue) Then
                Core.NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
                cboDopravaPoddoprava.Enabled = True
            Else
                iIDDopravaPoddoprava = -1
                cboDopravaPoddoprava.Items.Clear()
                cboDopravaPoddoprava.Items.Add(-1, "---")
                cboDopravaPoddoprava.SelectedIndex = 0
                cboDopravaPoddoprava.Enabled = False
            End If

            'Seznam typů objednávek
            Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderTypes(cboTypObjednavky, InterfaceDefinition.Enums.DruhObjednavky.NeroSet)
            'Datum realizace
            DTRealizace.Value = Now
            ' The final document type list starts at the default setting resolved for this
            ' customer.
            Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderFinalDocument(cboTypDokladu, OrderFinalDocumentType.DetaultNastaveni, iIDPartner)
            chkSamostatnyDoklad.Checked = False


            ' Stored before LoadBasketItems runs, because that method uses the list to decide
            ' check states.
            iIDs = IDs
            

            'Naplnění seznamu dokumentů
            Core.Printing.UI.GetList_AvailableDocs(601, Me.CboDokument, 0, False, True)
            ' Lets the UI process pending messages after the document combo is filled, before its
            ' selected item is read further down.
            Application.DoEvents()

            'Buď je tu objednávková položka, ale pokud ne určí že se neobjednává ale že je to na sklad
            If Internal_MaPolozkyKObjednaniSkladem() Then
                ' Pre-expedition printing defaults to the user's setting only when some row has an
                ' ordered quantity and a positive stock quantity; otherwise the option and its
                ' group are locked off. Changing Checked raises
                ' chkPrintPredexpedice_CheckedChanged, so SetLayout can already run here.
                chkPrintPredexpedice.Checked = Core.Settings.User.ConatactCenter.TisknoutPredexpedici(Core.CurrentConnection.mdCurrent.User.ID)
            Else
                chkPrintPredexpedice.Checked = False
                chkPrintPredexpedice.Enabled = False
                gbPredexpedice.Enabled = False
            End If

            ' The printer list preselects the printer stored for the selected document. If reading
            ' that setting throws, for example with no document selected, the list is refilled
            ' with an empty preferred printer instead.
            Try
                Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CType(Me.CboDokument.SelectedItem.DataValue, Integer)).Printer, Core.Enums.PrinterUseTCPServer.[Default])
                Application.DoEvents()

            Catch oEx As Exception
                Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.[Default])
                Application.DoEvents()
            End Try

            ' The four option checkboxes start from per-user settings keyed by the logged-in
            ' user's ID.
            chkPrint.Checked = Core.Settings.User.Orders.Realizace_NabizetTisk(Core.CurrentConnection.mdCurrent.User.ID)
            chkOpen.Checked = Core.Settings.User.Orders.Realizace_NabizetOtevreniDokladu(Core.CurrentConnection.mdCurrent.User.ID)
            chkNezbozoveKarty.Checked = Core.Settings.User.UserInterface.ShowAddServiceDialog(Core.CurrentConnection.mdCurrent.User.ID)
            chkProformaDL.Checked = Core.Settings.User.UserInterface.ShowProformaDLDialog(Core.CurrentConnection.mdCurrent.User.ID)


            ' Shows the customer's preferred billing as a label only. DodaciList shows the
            ' delivery-note text; Doklad is split by document kind, with an extra text when the
            ' kind is neither invoice nor receipt. Other billing types leave the label unchanged.
            Select Case TypFakturace(iIDPartner).Typ
                Case Core.NETCore.Partneri.Partner.TypyFakturace.DodaciList
                    lblZakaznikPreferuje.Text = "Zákazník preferuje: DODACÍ LIST"
                Case Core.NETCore.Partneri.Partner.TypyFakturace.Doklad
                    Select Case Core.NETCore.Partneri.Partner.TypFakturaceDruhDokladu(iIDPartner)
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                            lblZakaznikPreferuje.Text = "Zákazník preferuje: FAKTURA"
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon
                            lblZakaznikPreferuje.Text = "Zákazník preferuje: PARAGON"
                        Case Else
                            lblZakaznikPreferuje.Text = "Zákazník preferuje: DOKLAD (není určen druh)"
                    End Select
            End Select

            ' Rows are loaded before SetLayout, so the list is complete when the enable rules are
            ' applied.
            LoadBasketItems()
            SetLayout()

            '----------
            'Kontrola zdali existuje požadavek na objednání
            'a bylo zvoleno objednat 
            '----------
            Dim objedna As Boolean = IIf(Not Core.NETCore.Partneri.Partner.CustomOrderOption(iIDPartner) = Core.NETCore.Partneri.Partner.CustomOrderTypes.None, True, False)
            ' objedna is True whenever CustomOrderOption is anything other than None; the panel
            ' then warns that orders may be split.
            If (objedna = True) Then
                IxlezaInfoPanel1.InitInfoPanel("Režim objednávek", "Zákazník má nastaven režim objednávek. Je možné, že objednávky budou rozdělěny.", Core.IxlezaInfoPanel.LabelTypes.Information, False)
            End If

        Catch oEx As Exception
            ' Errors are reported through the shared handler and not rethrown, so the form can
            ' still be shown after a failure here.
            Core.NETCore.UI.ErrorHandler.HandleErr(oEx, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Fills lstItems with one item per basket row that has a positive requested or ordered
    ''' quantity. The item key is the basket row ID, which SelectedIDs reads back later. The
    ''' constant named KeyProKodZbozi holds the key "Mnozstvi" and is used for the quantity column.
    ''' </summary>
    Private Sub LoadBasketItems()
        Const KeyProPopis As String = "Popis"
        Const KeyProKodZbozi As String = "Mnozstvi"
        Const KeyProVyrobce As String = "Vyrobce"

        Dim oCMD As New SqlClient.SqlCommand
        Dim oRD As SqlDataReader
        Try


            ' Clears old items and turns on checkboxes before BeginUpdate. EndUpdate in the
            ' Finally block always balances it, even if the query fails.
            lstItems.Items.Clear()
            lstItems.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
            lstItems.ViewSettingsDetails.ImageSize = Size.Empty
            lstItems.BeginUpdate()

            ' The inner query applies the shared basket filters and, when AllBranches is False,
            ' the recipient filter. The outer query joins product, parent product and name tables.
            ' When the product's ID_Typ is 1, the code and name are taken from the parent row;
            ' otherwise they come from the product itself. Mnozstvi is requested plus ordered,
            ' with nulls as 0, e.g. 2 + 3 gives 5.
            oCMD.CommandText = "SELECT      DTBL.ID, " & _
                                "                   CASE WHEN Produkty.ID_Typ = 1 THEN Skupiny.Kod_Zbozi ELSE Produkty.Kod_Zbozi END as Kod_Zbozi, " & _
                                "                   Skupiny.TecDoc_BrandName , " & _
                                "                   CASE WHEN Produkty.ID_Typ = 1 THEN SKLAD_CIS_Nazvy.Nazev ELSE Produkty.Nazev_2 END as Nazev, " & _
                                "                   isnull(DTBL.Mnozstvi_Pozadavek,0.00) + isnull(DTBL.Mnozstvi_Objednavka,0.00) as Mnozstvi " & _
                                "FROM               (  " & _
                                "                          SELECT ID, ID_Produkt, Mnozstvi_Pozadavek,Mnozstvi_Objednavka  FROM SKLAD_Kosik " & _
                                "                            WHERE            ID_Zakaznik=@ID_Zakaznik" & " AND " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & _
                                IIf(Not AllBranches, " ID_Prijemce=@ID_Prijemce AND ", "") & " " & _
                                "                                                   ID_Stredisko=@ID_Stredisko" & " AND " & _
                                "                                                   ID_Stav<>2 AND " & _
                                "                                                   isnull(IS_Deleted,0)=0 AND " & _
                                "                                                   isnull(OzveSe,0)=0" & _
                                "                           ) DTBL " & _
                                "                           LEFT JOIN SKLAD_Produkty Produkty ON Produkty.ID=DTBL.ID_Produkt " & _
                                "                           LEFT JOIN SKLAD_Produkty Skupiny ON Produkty.ID_Parent=Skupiny.ID " & _
                                "                           LEFT JOIN SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                                "WHERE      (isnull(DTBL.Mnozstvi_Pozadavek,0)>0 OR isnull(DTBL.Mnozstvi_Objednavka,0)>0) "
            ' @ID_Prijemce is always added; it only matters when the recipient condition was put
            ' into the SQL text.
            oCMD.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
            oCMD.Parameters.AddWithValue("@ID_Prijemce", iIDPrijemce)
            oCMD.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            oCMD.Connection = Core.NETCore.Database.Connection


            oRD = oCMD.ExecuteReader
            While oRD.Read

                ' The basket row ID becomes the item's key, and the main value is the trimmed
                ' goods code; appending "" turns a DBNull into an empty string before Trim.
                Dim oUsrItem As New Infragistics.Win.UltraWinListView.UltraListViewItem(oRD("ID"))
                oUsrItem.Value = Trim(oRD("Kod_Zbozi") & "")
                lstItems.Items.Add(oUsrItem)

                ' Sub-items are filled only after the item is added to the list, since they are
                ' looked up by column key. The quantity cell is formatted through cSysnum and
                ' right-aligned.
                oUsrItem.SubItems.Item(KeyProPopis).Value = Trim(oRD("Nazev") & "")
                oUsrItem.SubItems.Item(KeyProVyrobce).Value = Trim(oRD("TecDoc_BrandName") & "")

                'propsání hodnoty
                oUsrItem.SubItems.Item(KeyProKodZbozi).Value = Core.NETCore.Database.cSysnum(oRD("Mnozstvi") & "")
                'Naplnění buňky množství
                oUsrItem.SubItems.Item(KeyProKodZbozi).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                ' kontrola oznaceni k porizeni
                If iIDs.Count > 1 Then
                    ' Preselection applies only when more than one ID was passed: with IDs {5, 9},
                    ' row 5 is checked and row 7 is not. With zero or one ID, every row starts
                    ' checked.
                    If iIDs.Contains(CType(oRD("ID"), Integer)) Then
                        oUsrItem.CheckState = CheckState.Checked
                    Else
                        oUsrItem.CheckState = CheckState.Unchecked
                    End If
                Else
                    oUsrItem.CheckState = CheckState.Checked
                End If
            End While

        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs on success and failure alike, so the reader and command are closed and the list
            ' leaves update mode.
            Core.NETCore.Database.Close(oRD, oCMD)
            lstItems.EndUpdate()
        End Try
    End Sub

#Region "Layout"

    ''' <summary>
    ''' Recomputes which actions and options are enabled from the basket content. Everything is
    ''' disabled first, then order-type rows and issue-type rows each enable their own group.
    ''' Calling it again gives the same result from the current state, which is why the checkbox
    ''' handlers simply rerun it.
    ''' </summary>
    Private Sub SetLayout()
        'Default zneplatnění práce s objednávkou
        btnObjednavka.Enabled = False
        btnExpedice.Enabled = False
        btnVydejka.Enabled = False
        btnFaktura.Enabled = False
        btnParagon.Enabled = False
        txtPoznamka.Enabled = False
        chkExpedovatKomplet.Enabled = False
        chkOpen.Enabled = False
        chkPrint.Enabled = False
        chkPrintPredexpedice.Enabled = False
        CboDokument.Enabled = False
        CboTiskarna.Enabled = False
        nm_Kopie.Enabled = False
        chkNezbozoveKarty.Enabled = False
        chkProformaDL.Enabled = False

        'Povolení pro obejdnávkové položky
        If Internal_MaPolozkyKObjednani() Or Internal_MaPolozkySluzby() Then
            ' Order-related controls are enabled when any row has an ordered quantity, or any row
            ' has a non-zero ID_Typ with some quantity. The document, printer and copies fields
            ' follow the pre-expedition print checkbox.
            txtPoznamka.Enabled = True
            btnObjednavka.Enabled = True
            chkExpedovatKomplet.Enabled = True
            chkPrintPredexpedice.Enabled = True
            chkProformaDL.Enabled = True

            If chkPrintPredexpedice.Checked Then
                CboDokument.Enabled = True
                CboTiskarna.Enabled = True
                nm_Kopie.Enabled = True
            Else
                CboDokument.Enabled = False
                CboTiskarna.Enabled = False
                nm_Kopie.Enabled = False
            End If
        End If

        'Povolení pro výdejkové položky
        If Internal_MaPolozkyKVydeji() Then
            ' Rows with a requested quantity enable expedition and issue slip, plus the note
            ' field.
            txtPoznamka.Enabled = True
            btnExpedice.Enabled = True
            btnVydejka.Enabled = True

            ' Invoice and receipt are held back only when there are rows to order and complete
            ' expedition is checked. E.g. Objednat = 2 with the box checked disables both; with
            ' Objednat = 0 they stay enabled. VB And evaluates both sides here.
            If iInfo.Objednat > 0 And chkExpedovatKomplet.Checked Then
                btnFaktura.Enabled = False
                btnParagon.Enabled = False
                chkOpen.Enabled = False
                chkPrint.Enabled = False
                chkNezbozoveKarty.Enabled = False
            Else
                btnFaktura.Enabled = True
                btnParagon.Enabled = True
                chkOpen.Enabled = True
                chkPrint.Enabled = True
                chkNezbozoveKarty.Enabled = True
            End If
        End If


        ' The pre-expedition group follows the order button, overriding the constructor's earlier
        ' setting of it.
        If btnObjednavka.Enabled Then
            gbPredexpedice.Enabled = True
        Else
            gbPredexpedice.Enabled = False
        End If

        ' A global configuration flag switches off expedition last, after the rules above may have
        ' enabled it.
        If Core.Config.[Global].Documents.Output.O().DisableIntermediateExpedition = True Then
            btnExpedice.Enabled = False
        End If
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Each action handler stores its FinishAction, sets DialogResult to OK and closes, leaving the
    ''' caller to carry out the action.
    ''' </summary>
    Private Sub btnObjednavka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObjednavka.Click
        SelectedAction = BasketFinisher.FinishAction.Objednavka
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnExpedice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpedice.Click
        ' nastaveni akce
        SelectedAction = BasketFinisher.FinishAction.Expedice
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' An issue slip needs confirmation when the customer's billing is not DodaciList and the
    ''' document kind is an invoice or a receipt. Declining exits with the dialog still open.
    ''' </summary>
    Private Sub btnVydejka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVydejka.Click
        If Not TypFakturace(iIDPartner).Typ = Core.NETCore.Partneri.Partner.TypyFakturace.DodaciList And (TypFakturaceDruhDokladu(iIDPartner) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura) Then
            ' kontrola druhu uctovani u zakaznika
            If MsgboxTranslated("Tento zákazník má nastaven odběr na fakturu. Přejete si přesto vystavit dodací list?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If
        ' Same confirmation for customers whose document kind is a receipt.
        If (Not TypFakturace(iIDPartner).Typ = Core.NETCore.Partneri.Partner.TypyFakturace.DodaciList And TypFakturaceDruhDokladu(iIDPartner) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon) Then
            ' kontrola druhu uctovani u zakaznika
            If MsgboxTranslated("Tento zákazník má nastaven odběr na paragon. Přejete si přesto vystavit dodací list?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'Kontrola jestli zákazník má blokovaný prevod
        If BlokovatDodaciListy(Me.iIDPartner) Then
            ' A credit block from BlokovatDodaciListy cannot be overridden here; the message only
            ' informs, and the action is not set.
            MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové).", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        'Nastavení akce
        SelectedAction = BasketFinisher.FinishAction.Vydejka
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Invoice confirmations: one when the customer prefers delivery notes, another when the
    ''' document kind is a receipt. Either refusal leaves the dialog open.
    ''' </summary>
    Private Sub btnFaktura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFaktura.Click
        If TypFakturace(iIDPartner).Typ = Core.NETCore.Partneri.Partner.TypyFakturace.DodaciList Then
            ' kontrola druhu uctovani u zakaznika
            If MsgboxTranslated("Tento zákazník má nastaven odběr na dodací listy. Přejete si přesto vystavit fakturu?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If
        If TypFakturaceDruhDokladu(iIDPartner) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon Then
            'kontrola druhu fakturace
            If MsgboxTranslated("Tento zákazník má nastaven odběr na paragon. Přejete si přesto vystavit fakturu?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'Kontrola jestli zákazník má blokovaný prevod
        If PaymentType(iIDPartner) = Core.NETCore.Payments.Enums.PaymentTypes.Bank Then
            ' For bank-transfer customers blocked by BlokovatPrevod, the user may accept
            ' FakturaHotove instead of a normal invoice or cancel. All other customers get
            ' Faktura.
            If BlokovatPrevod(Me.iIDPartner) Then
                If MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové). Přejete si vystavit fakturu za hotové?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    SelectedAction = BasketFinisher.FinishAction.FakturaHotove

                End If
            Else
                SelectedAction = BasketFinisher.FinishAction.Faktura
            End If
        Else
            SelectedAction = BasketFinisher.FinishAction.Faktura
        End If

        'Nastavení akce
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Receipt confirmations mirror the invoice ones: delivery-note billing, then invoice document
    ''' kind.
    ''' </summary>
    Private Sub btnParagon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParagon.Click
        If TypFakturace(iIDPartner).Typ = Core.NETCore.Partneri.Partner.TypyFakturace.DodaciList Then
            ' kontrola druhu uctovani u zakaznika
            If MsgboxTranslated("Tento zákazník má nastaven odběr na dodací listy. Přejete si přesto vystavit paragon?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If
        If TypFakturaceDruhDokladu(iIDPartner) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura Then
            'kontrola druhu fakturace
            If MsgboxTranslated("Tento zákazník má nastaven odběr na fakturu. Přejete si přesto vystavit paragon?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'Nastavení akce
        SelectedAction = BasketFinisher.FinishAction.Paragon
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stays _NA unless an action button succeeds, so a cancelled dialog reports _NA through
    ''' GetSelectedAction.
    ''' </summary>
    Private SelectedAction As BasketFinisher.FinishAction = BasketFinisher.FinishAction._NA

    Public ReadOnly Property GetSelectedAction() As BasketFinisher.FinishAction
        Get
            Return SelectedAction
        End Get

    End Property


    ''' <summary>
    ''' Builds a new list on each read from the currently checked items, converting each item key
    ''' (the basket row ID) back to an integer with Val.
    ''' </summary>
    Public ReadOnly Property SelectedIDs() As List(Of Int32)
        Get
            Dim orList As New List(Of Int32)
            For Each oUsrItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.CheckedItems
                orList.Add(Val(oUsrItem.Key & ""))
            Next
            Return orList
        End Get
    End Property


#End Region

#Region "FromDB"

    ''' <summary>
    ''' Returns True when at least one basket row has a positive requested quantity. This uses the
    ''' same filters as Poslat in internal_PrehledPolozek, without the recipient condition.
    ''' </summary>
    Private Function Internal_MaPolozkyKVydeji() As Boolean
        Dim cmdPolozky As New SqlCommand("SELECT Count(ID) " & _
                                         "FROM (" & _
                                         "SELECT *  from (SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=@ID_Zakaznik" & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL WHERE      isnull(Mnozstvi_Pozadavek,0)>0  AND isnull(OzveSe,0)=0 AND ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

        ' ExecuteScalar plus "" and Val turn a null or empty result into 0, so the answer is False
        ' in that case.
        Dim Ok As Boolean = iif(Val(cmdPolozky.ExecuteScalar & "") > 0, True, False)
        Core.NETCore.Database.Close(cmdPolozky)

        Return Ok
    End Function

    ''' <summary>
    ''' Like Internal_MaPolozkyKObjednani, but it also requires Mnozstvi_Skladem above zero. Only
    ''' this check decides whether the constructor offers pre-expedition printing.
    ''' </summary>
    Private Function Internal_MaPolozkyKObjednaniSkladem() As Boolean
        Dim cmdPolozky As New SqlCommand("SELECT Count(ID) " & _
                                         "FROM (" & _
                                         "SELECT *  from (SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=@ID_Zakaznik" & " AND " & _
                                         "                    ID_Stav<>2 and isnull(IS_Deleted,0)=0 AND Mnozstvi_Skladem > 0.0" & _
                                         ")   DTBL WHERE       isnull(Mnozstvi_Objednavka,0.00) > 0.00  AND " & _
                                         "                   isnull(OzveSe,0)=0 AND " & _
                                         "                   ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Dim Ok As Boolean = iif(Val(cmdPolozky.ExecuteScalar & "") > 0, True, False)
        Core.NETCore.Database.Close(cmdPolozky)

        Return Ok
    End Function

    ''' <summary>
    ''' True when any row has an ordered quantity above zero. This is the same condition
    ''' internal_PrehledPolozek uses for Objednat.
    ''' </summary>
    Private Function Internal_MaPolozkyKObjednani() As Boolean
        Dim cmdPolozky As New SqlCommand("SELECT Count(ID) " & _
                                         "FROM (" & _
                                         "SELECT *  from (SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=@ID_Zakaznik" & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL WHERE       isnull(Mnozstvi_Objednavka,0.00) > 0.00  AND " & _
                                         "                   isnull(OzveSe,0)=0 AND " & _
                                         "                   ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Dim Ok As Boolean = iif(Val(cmdPolozky.ExecuteScalar & "") > 0, True, False)
        Core.NETCore.Database.Close(cmdPolozky)

        Return Ok
    End Function

    ''' <summary>
    ''' Counts rows whose ID_Typ is non-zero and that have any ordered or requested quantity;
    ''' SetLayout treats a positive count like order rows.
    ''' </summary>
    Private Function Internal_MaPolozkySluzby() As Boolean
        Dim cmdPolozky As New SqlCommand("SELECT		Count(ID) " & _
                                         "FROM		(SELECT *	from (SELECT * from SKLAD_Kosik " & _
                                         "			WHERE		ID_Zakaznik=@ID_Zakaznik" & " AND " & _
                                         "						ID_Stav<>2 and " & _
                                         "						isnull(IS_Deleted,0)=0 AND " & _
                                         "						isnull(SKLAD_Kosik.ID_Typ,0) != 0 " & _
                                         "			) DTBL WHERE      (isnull(Mnozstvi_Objednavka,0.00) > 0.00 OR isnull(Mnozstvi_Pozadavek,0.00) > 0.00)  AND " & _
                                         "           isnull(OzveSe,0)=0 AND " & _
                                         "           ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Dim Ok As Boolean = iif(Val(cmdPolozky.ExecuteScalar & "") > 0, True, False)
        Core.NETCore.Database.Close(cmdPolozky)

        Return Ok
    End Function

    ''' <summary>
    ''' Runs two count queries on the shared connection, closing each command before the next is
    ''' created. Objednat counts rows with an ordered quantity, and Poslat counts rows with a
    ''' requested quantity.
    ''' </summary>
    Private Function internal_PrehledPolozek() As PrehledPolozek
        Dim cmdPolozky As New SqlCommand("SELECT Count(ID) " & _
                                         "FROM (" & _
                                         "SELECT *  from (SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=@ID_Zakaznik" & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL WHERE       isnull(Mnozstvi_Objednavka,0.00) > 0.00  AND " & _
                                         "                   isnull(OzveSe,0)=0 AND " & _
                                         "                   ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

        internal_PrehledPolozek.Objednat = Val(cmdPolozky.ExecuteScalar & "")
        Core.NETCore.Database.Close(cmdPolozky)

        cmdPolozky = New SqlCommand("SELECT Count(ID) " & _
                                         "FROM (" & _
                                         "SELECT *  from (SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=@ID_Zakaznik" & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL WHERE      isnull(Mnozstvi_Pozadavek,0)>0  AND isnull(OzveSe,0)=0 AND ID_Stredisko=@ID_Stredisko" & "" & _
                                         ") DTBL            ", Core.NETCore.Database.Connection)
        cmdPolozky.Parameters.AddWithValue("@ID_Zakaznik", iIDPartner)
        cmdPolozky.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        internal_PrehledPolozek.Poslat = Val(cmdPolozky.ExecuteScalar & "")
        Core.NETCore.Database.Close(cmdPolozky)

        ' Sum of the two counts: 3 rows to order and 2 to send give 5, even if one row is in both
        ' sets.
        internal_PrehledPolozek.Celkem = internal_PrehledPolozek.Objednat + internal_PrehledPolozek.Poslat
    End Function


    ''' <summary>
    ''' Cancel closes without touching SelectedAction, so the caller sees _NA.
    ''' </summary>
    Private Sub btnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' These two handlers only rerun SetLayout, like the print checkbox handler.
    ''' </summary>
    Private Sub OptExpIhned_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLayout()
    End Sub

    Private Sub OptExpKompletní_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetLayout()
    End Sub

    ''' <summary>
    ''' Toggling pre-expedition printing reruns SetLayout to enable or disable the document, printer
    ''' and copies fields.
    ''' </summary>
    Private Sub chkPrintPredexpedice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintPredexpedice.CheckedChanged
        SetLayout()
    End Sub

    ''' <summary>
    ''' Loads the stored copies and printer for the newly selected document. Any exception, such as
    ''' no selected item, is swallowed, leaving the previous values.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            Dim oPrintSetting As Core.[Shared].Setting.Structures.PrintDocumentSetting
            oPrintSetting = Core.Setting.SettingForPrint.DocumentSetting(CType(Me.CboDokument.SelectedItem.DataValue, Integer))
            Me.nm_Kopie.Value = oPrintSetting.Copies
            Set_Printer(oPrintSetting.Printer)
        Catch oEx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first printer whose display text equals the name exactly; if none matches, the
    ''' current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            For i As Integer = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ctrl plus O, E, V, F or P without Alt runs the matching button handler. Each shortcut checks
    ''' the button's Enabled state, so it follows the same rules as SetLayout and the same
    ''' confirmations.
    ''' </summary>
    Private Sub frmFinishBasket_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Control = True And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.O
                    If btnObjednavka.Enabled Then
                        btnObjednavka_Click(sender, New System.EventArgs)
                    End If
                Case Keys.E
                    If btnExpedice.Enabled Then
                        btnExpedice_Click(sender, New System.EventArgs)
                    End If
                Case Keys.V
                    If btnVydejka.Enabled Then
                        btnVydejka_Click(sender, New System.EventArgs)
                    End If
                Case Keys.F
                    If btnFaktura.Enabled Then
                        btnFaktura_Click(sender, New System.EventArgs)
                    End If
                Case Keys.P
                    If btnParagon.Enabled Then
                        btnParagon_Click(sender, New System.EventArgs)
                    End If
            End Select
        End If
    End Sub

    Private Sub chkPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint.CheckedChanged

    End Sub

    Private Sub chkNezbozoveKarty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNezbozoveKarty.CheckedChanged

    End Sub

    Private Sub chkProformaDL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProformaDL.CheckedChanged

    End Sub

    ''' <summary>
    ''' The loan date can be edited only while the loan checkbox is checked.
    ''' </summary>
    Private Sub chkZapujcka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZapujcka.CheckedChanged
        DTZapujcka.Enabled = chkZapujcka.Checked
    End Sub

    ''' <summary>
    ''' Reruns the constructor's sub-transport logic whenever the transport changes. Leaving a
    ''' transport where IsZasilkovna is true resets iIDDopravaPoddoprava to -1 and locks the combo
    ''' on "---".
    ''' </summary>
    Private Sub CboDoprava_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        If Core.NETCore.Dopravy.Doprava.IsZasilkovna(CboDoprava.SelectedItem.DataValue) Then
            Core.NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True
        Else
            iIDDopravaPoddoprava = -1
            cboDopravaPoddoprava.Items.Clear()
            cboDopravaPoddoprava.Items.Add(-1, "---")
            cboDopravaPoddoprava.SelectedIndex = 0
            cboDopravaPoddoprava.Enabled = False
        End If
    End Sub
End Class
