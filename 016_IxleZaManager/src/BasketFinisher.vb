' Turns a customer's basket rows in SKLAD_Kosik into documents, with every basket query limited to
' iIDPartner and the session's IDStredisko. The public CloseBasket(IDs) shows frmFinishBasket and
' reads the chosen FinishAction and options. It then either sends rows with Mnozstvi_Objednavka
' through CloseBasketWAutoSplit (OrderCreate_EShop) and rows with Mnozstvi_Pozadavek through the
' private CloseBasket(Options), or sends all selected rows through the private CloseBasket.
' CloseBasketWODialog does the same with fixed options and no dialog. The private CloseBasket
' creates one Odberatele.Objednavka header, plus an optional central-supply pair, adds an item per
' row and marks the rows Objednano, then prints, creates a Vydejka or calls Fakturovat as the
' action says.
Imports IxleZa.Produkty.Enums
Imports Core
Imports Core.Printing
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Strediska
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Objednavky
Imports Core.[Shared].Objednavky.Enums
Imports InterfaceDefinition
Imports InterfaceDefinition.Enums
Imports InterfaceDefinition.RALMETECBasket
Imports Ixleza.Controls
Imports Core.NETCore.Objednavky.Enums
Imports Core.NETCore.Payments.Enums
Imports Infragistics.Win
Imports Infragistics.Win.Printing

Public Class BasketFinisher
    ''' <summary>
    ''' Selects the final branch of the private CloseBasket. _NA (-1) means nothing was chosen and
    ''' makes both public entry points return False. Faktura, FakturaHotove and Paragon also pass
    ''' through the cash-limit checks before any header is created.
    ''' </summary>
    Public Enum FinishAction
        _NA = -1
        Objednavka = 1
        Expedice = 2
        Vydejka = 3
        Faktura = 10
        Paragon = 11
        FakturaHotove = 101
    End Enum
    ''' <summary>
    ''' Chooses the WHERE clause that GetListOfBasketItems appends. DeliveryOnly keeps
    ''' Mnozstvi_Pozadavek &gt; 0, OrderOnly keeps Mnozstvi_Objednavka &gt; 0, OrderAndDelivery
    ''' keeps either, and All adds no filter. _NA matches no case, so it also adds no filter.
    ''' </summary>
    Public Enum ListOfItemsOptions
        _NA = -1
        OrderOnly = 1
        DeliveryOnly = 2
        OrderAndDelivery = 3
        All = 4
    End Enum
    ''' <summary>
    ''' Partner ID used in every basket query and every Partner lookup; it is set only in the
    ''' constructor.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Recipient and transport IDs; CloseBasket(IDs) overwrites both with the dialog's selection
    ''' before any documents are created.
    ''' </summary>
    Private iIDPrijemce As Integer = -1
    Private iIDDoprava As Integer = -1
    ''' <summary>
    ''' Owner window passed to the non-modal invoice and Paragon print forms in Fakturovat.
    ''' </summary>
    Private iOwner As IForm = Nothing
    ''' <summary>
    ''' Only handed on to frmFinishBasket.
    ''' </summary>
    Private AllBranches As Boolean = True

    ''' <summary>
    ''' Bundle of settings read by the private CloseBasket. The public entry points fill every field
    ''' they need, so the defaults below matter only for fields a caller leaves out, such as
    ''' ObjDodavatele in the auto-split delivery call.
    ''' </summary>
    Public Class CloseBasketOptions
        Public Property IDs As List(Of Integer)
        Public Property Akce As FinishAction = FinishAction.Objednavka
        Public Property Poznamka As String = ""
        Public Property Expedice As [Shared].Objednavky.Enums.ExpedicniMoment = [Shared].Objednavky.Enums.ExpedicniMoment.PoPolozce
        Public Property OtevritDoklad As Boolean = False
        Public Property TisknoutDoklad As Boolean = False
        Public Property TisknoutPredExpedici As Boolean = False
        Public Property PredExpediceIDReport As Integer = -1
        Public Property PredExpedicePrinter As String = ""
        Public Property PredExpediceKopie As Integer = 1
        Public Property NabizetDialogSluzeb As Boolean = False
        Public Property NabizetProformaDL As Boolean = False
        Public Property OrderType As DruhObjednavky = DruhObjednavky.Standard
        ''' <summary>
        ''' Now is read when each instance is constructed, not when the header is created.
        ''' </summary>
        Public Property DatumRealizace As Date = Now
        Public Property SeparatedDocument As Boolean = False
        Public Property FinalDocumentType As OrderFinalDocumentType = OrderFinalDocumentType.Standard
        Public Property Zapujcka As Boolean = False
        ''' <summary>
        ''' Object rather than Date so it can hold DBNull.Value; the Vydejka branch writes the date
        ''' only when it is not DBNull.
        ''' </summary>
        Public Property ZapujckaDatum As Object = DBNull.Value
        Public Property WaitFornextOrder As Boolean = False
        Public Property ObjDodavatele As String = ""

        Public Sub New(IDs As List(Of Integer))
            Me.IDs = IDs
        End Sub
    End Class

    ''' <summary>
    ''' Only stores the IDs; nothing is queried until a Close method runs.
    ''' </summary>
    Public Sub New(IDPartner As Integer, IDPrijemce As Integer, IDDoprava As Integer, Owner As IForm, AllBranches As Boolean)
        Try

            Me.iIDPartner = IDPartner
            Me.iIDPrijemce = IDPrijemce
            Me.iIDDoprava = IDDoprava
            iOwner = Owner
            Me.AllBranches = AllBranches
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Closes the basket with fixed options: print on, open off, no pre-expedition print, per-item
    ''' expedition, and the proforma dialog taken from the user's setting. It returns True once the
    ''' private CloseBasket has run, even if that Sub stops early for a credit block or a cash
    ''' limit, because it reports nothing back.
    ''' </summary>
    Public Function CloseBasketWODialog(IDs As List(Of Integer), fa As FinishAction) As Boolean
        ' The currency check covers all of the partner's open basket rows, not only the IDs passed
        ' in.
        If ValidateCurrency() = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Všechny položky košíku musí být vloženy ve stejné měně jinak nelze košík uzavřít.", Microsoft.VisualBasic.MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If fa = FinishAction._NA Then
            Return False
        End If
        Dim closingOptions = New CloseBasketOptions(IDs) With
        {
            .Akce = fa,
            .Poznamka = "",
            .Expedice = [Shared].Objednavky.Enums.ExpedicniMoment.PoPolozce,
            .OtevritDoklad = False,
            .TisknoutDoklad = True,
            .TisknoutPredExpedici = False,
            .PredExpediceIDReport = -1,
            .PredExpedicePrinter = "",
            .PredExpediceKopie = 1,
            .NabizetDialogSluzeb = False,
            .NabizetProformaDL = Core.Settings.User.UserInterface.ShowProformaDLDialog(CurrentConnection.mdCurrent.User.ID),
            .OrderType = DruhObjednavky.Standard,
            .DatumRealizace = Now,
            .SeparatedDocument = False,
            .FinalDocumentType = OrderFinalDocumentType.Standard,
            .Zapujcka = False,
            .WaitFornextOrder = False
        }

        CloseBasket(closingOptions)
        Return True
    End Function

    ''' <summary>
    ''' Dialog-driven close. Returns False on a currency mismatch, on a cancelled dialog or when no
    ''' action was selected. Otherwise the choice between the auto-split path and a single close
    ''' decides which rows go where.
    ''' </summary>
    Public Function CloseBasket(IDs As List(Of Integer)) As Boolean
        If ValidateCurrency() = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Všechny položky košíku musí být vloženy ve stejné měně jinak nelze košík uzavřít.", Microsoft.VisualBasic.MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Dim f As New frmFinishBasket(Me.iIDPartner, Me.iIDPrijemce, Me.iIDDoprava, IDs, AllBranches)
        Dim fa As FinishAction = FinishAction._NA
        ' Any result other than OK, including closing the window, ends here with False and changes
        ' no state.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            fa = f.GetSelectedAction
        Else
            Return False
        End If

        If fa = FinishAction._NA Then
            Return False
        End If

        ' These overwrite the instance fields, so CloseBasketWAutoSplit and the private
        ' CloseBasket both use the dialog's recipient and transport, and so does any later call on
        ' the same instance.
        Me.iIDPrijemce = CInt(f.CboPrijemce.SelectedItem.DataValue)
        Me.iIDDoprava = CInt(f.CboDoprava.SelectedItem.DataValue)

        ' Auto-split is off when the global CustomOrderOnlyOnEshop setting is on, or when the
        ' partner's CustomOrderOption is Disabled. Any other option value turns it on.
        Dim bAutosplit As Boolean = False
        If (Setting.SettingForObjednavky.CustomOrderOnlyOnEshop) Then
            bAutosplit = False
        Else
            Select Case Partner.CustomOrderOption(Me.iIDPartner)
                Case Partner.CustomOrderTypes.Disabled
                    bAutosplit = False
                Case Else
                    bAutosplit = True
            End Select
        End If



        ' The selected rows are split by quantity. Those with Mnozstvi_Objednavka > 0 go to the
        ' e-shop order, and those with Mnozstvi_Pozadavek > 0 go through the private CloseBasket
        ' with the dialog options. A row with both quantities positive is in both lists.
        If bAutosplit Then

            'IDĚČKA na objednávku
            Dim IDdoORD = GetListOfBasketItems(ListOfItemsOptions.OrderOnly, f.SelectedIDs)
            ' Result of the whole auto-split path. It is True if the e-shop order succeeded or if
            ' the delivery list was not empty.
            Dim bCreatedDoOrder As Boolean = False
            ' An empty order list skips OrderCreate_EShop entirely, so no "no order created"
            ' message appears when there was nothing to order.
            If IDdoORD.Count > 0 Then
                bCreatedDoOrder = CloseBasketWAutoSplit(IDs:=GetListOfBasketItems(ListOfItemsOptions.OrderOnly, f.SelectedIDs), Poznamka:=f.txtPoznamka.Text,
                                                        OrderType:=CInt(f.cboTypObjednavky.SelectedItem.DataValue))
            End If


            ' Example: selected rows 4 (order 2), 7 (request 1) and 9 (order 1, request 3). This
            ' gives {4, 9} for the order part and {7, 9} for the delivery part.
            Dim IDdoNaSklad = GetListOfBasketItems(ListOfItemsOptions.DeliveryOnly, f.SelectedIDs)

            If IDdoNaSklad.Count > 0 Then
                ' ObjDodavatele is not set here, so the header gets the default empty text.
                ' Expedice is Komplet only when chkExpedovatKomplet is checked.
                Dim closingOptions As New CloseBasketOptions(GetListOfBasketItems(ListOfItemsOptions.DeliveryOnly, f.SelectedIDs)) With
                    {
                        .Akce = fa,
                        .Poznamka = f.txtPoznamka.Text,
                        .Expedice = IIf(f.chkExpedovatKomplet.Checked = False, [Shared].Objednavky.Enums.ExpedicniMoment.PoPolozce, [Shared].Objednavky.Enums.ExpedicniMoment.Komplet),
                        .OtevritDoklad = f.chkOpen.Checked,
                        .TisknoutDoklad = f.chkPrint.Checked,
                        .TisknoutPredExpedici = f.chkPrintPredexpedice.Checked,
                        .PredExpediceIDReport = CInt(f.CboDokument.SelectedItem.DataValue),
                        .PredExpedicePrinter = f.CboTiskarna.SelectedItem.DisplayText,
                        .PredExpediceKopie = CInt(f.nm_Kopie.Value),
                        .NabizetDialogSluzeb = f.chkNezbozoveKarty.Checked,
                        .NabizetProformaDL = f.chkProformaDL.Checked,
                        .OrderType = CInt(f.cboTypObjednavky.SelectedItem.DataValue),
                        .DatumRealizace = CDate(f.DTRealizace.Value),
                        .SeparatedDocument = f.chkSamostatnyDoklad.Checked,
                        .FinalDocumentType = CInt(f.cboTypDokladu.SelectedItem.DataValue),
                        .Zapujcka = f.chkZapujcka.Checked,
                        .ZapujckaDatum = f.DTZapujcka.Value,
                        .WaitFornextOrder = f.chkWaitForNextOrder.Checked
                    }

                CloseBasket(closingOptions)

                ' Set unconditionally because the private CloseBasket returns no status.
                bCreatedDoOrder = True
            End If

            Return bCreatedDoOrder

        Else

            ' Without auto-split, every selected row goes through one private CloseBasket call.
            ' That call handles both quantities of each row and takes ObjDodavatele from
            ' TxtObjOdberatel.
            Dim closingOptions As New CloseBasketOptions(f.SelectedIDs) With
        {
            .Akce = fa,
            .Poznamka = f.txtPoznamka.Text,
            .Expedice = IIf(f.chkExpedovatKomplet.Checked = False, [Shared].Objednavky.Enums.ExpedicniMoment.PoPolozce, [Shared].Objednavky.Enums.ExpedicniMoment.Komplet),
            .OtevritDoklad = f.chkOpen.Checked,
            .TisknoutDoklad = f.chkPrint.Checked,
            .TisknoutPredExpedici = f.chkPrintPredexpedice.Checked,
            .PredExpediceIDReport = CInt(f.CboDokument.SelectedItem.DataValue),
            .PredExpedicePrinter = f.CboTiskarna.SelectedItem.DisplayText,
            .PredExpediceKopie = CInt(f.nm_Kopie.Value),
            .NabizetDialogSluzeb = f.chkNezbozoveKarty.Checked,
            .NabizetProformaDL = f.chkProformaDL.Checked,
            .OrderType = CInt(f.cboTypObjednavky.SelectedItem.DataValue),
            .DatumRealizace = CDate(f.DTRealizace.Value),
            .SeparatedDocument = f.chkSamostatnyDoklad.Checked,
            .FinalDocumentType = CInt(f.cboTypDokladu.SelectedItem.DataValue),
            .Zapujcka = f.chkZapujcka.Checked,
            .ZapujckaDatum = f.DTZapujcka.Value,
            .ObjDodavatele = f.TxtObjOdberatel.Text,
            .WaitFornextOrder = f.chkWaitForNextOrder.Checked
        }

            CloseBasket(closingOptions)

            Return True

        End If

    End Function

    ''' <summary>
    ''' True when every open row of the partner (OrderAndDelivery) has the partner's currency in
    ''' ID_Mena; an empty basket counts as valid. Each row is checked with its own query, and the
    ''' first mismatch returns False. Example: partner currency 3 and rows with 3, 3, 5 stop at the
    ''' third row. Any database error is reported and also returns False.
    ''' </summary>
    Private Function ValidateCurrency() As Boolean
        Dim itemsID As List(Of Integer) = GetListOfBasketItems(ListOfItemsOptions.OrderAndDelivery)
        If itemsID.Count = 0 Then
            Return True
        End If

        Dim iCurrencyID As Integer = Partner.IDCurrency(Me.iIDPartner)

        Dim scom As New SqlClient.SqlCommand
        scom.Connection = Database.Connection
        Try
            For Each itemID In itemsID
                scom.CommandText = "SELECT ID_Mena FROM SKLAD_Kosik with (nolock) WHERE ID=" & itemID
                ' Appending "" turns a null scalar into text, so Val gives 0 for a missing row or
                ' NULL ID_Mena.
                Dim iCurrencyIDOfBasketItem As Integer = Val(scom.ExecuteScalar & "")
                If Not iCurrencyID = iCurrencyIDOfBasketItem Then Return False
            Next
            Return True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            ' Closes the command on every path, including the early Return False inside the loop.
            Database.Close(scom)
        End Try
    End Function

    ''' <summary>
    ''' An empty filter list means no filtering by ID.
    ''' </summary>
    Public Function GetListOfBasketItems(ItemsSelection As ListOfItemsOptions) As List(Of Integer)
        Return GetListOfBasketItems(ItemsSelection, New List(Of Integer))
    End Function

    ''' <summary>
    ''' Returns the IDs of the partner's basket rows in the session's Stredisko. Rows with ID_Stav
    ''' 2, IS_Deleted set or OzveSe set are left out, and ItemsSelection narrows the rest. The
    ''' product and name joins add columns, but only ID is read. Each ID is kept once, in reader
    ''' order, and only when FilteredInIDs is empty or contains it. On any error the handler runs
    ''' and an empty list is returned.
    ''' </summary>
    Public Function GetListOfBasketItems(ItemsSelection As ListOfItemsOptions, FilteredInIDs As List(Of Integer)) As List(Of Integer)
        Dim scom As New SqlClient.SqlCommand
        Dim srec As SqlClient.SqlDataReader = Nothing
        scom.Connection = Database.Connection
        Try
            Dim r As New List(Of Integer)

            scom.CommandText = "SELECT      DTBL.ID, " &
                                "                   Skupiny.Kod_Zbozi , " &
                                "                  Skupiny.TecDoc_BrandName , " &
                                "                   SKLAD_CIS_Nazvy.Nazev, " &
                                "                   isnull(DTBL.Mnozstvi_Pozadavek,0.00) + isnull(DTBL.Mnozstvi_Objednavka,0.00) as Mnozstvi " &
                                "FROM               " &
                                "                          (  " &
                                "                         SELECT ID, ID_Produkt, Mnozstvi_Pozadavek,Mnozstvi_Objednavka " &
                                " FROM SKLAD_Kosik with (nolock) " &
                                "                           WHERE            ID_Zakaznik=" & Me.iIDPartner & " AND " &
                                "                                                   ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " AND " &
                                "                                                   ID_Stav != 2 AND " &
                                "                                                   isnull(IS_Deleted,0)=0 AND " &
                                "                                                   isnull(OzveSe,0)=0 " &
                                "                          ) DTBL " &
                                "                           LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=DTBL.ID_Produkt " &
                                "                           LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Produkty.ID_Parent=Skupiny.ID " &
                                "                           LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab

            ' Appended after the joins, so the filter applies to the derived table DTBL and its
            ' quantity columns.
            Select Case ItemsSelection
                Case ListOfItemsOptions.All
                    scom.CommandText &= "  "

                Case ListOfItemsOptions.DeliveryOnly
                    scom.CommandText &= "WHERE      isnull(DTBL.Mnozstvi_Pozadavek,0.0)>0  "
                Case ListOfItemsOptions.OrderOnly
                    scom.CommandText &= "WHERE     isnull(DTBL.Mnozstvi_Objednavka,0.0)>0 "
                Case ListOfItemsOptions.OrderAndDelivery
                    scom.CommandText &= "WHERE      isnull(DTBL.Mnozstvi_Pozadavek,0.0)>0  OR isnull(DTBL.Mnozstvi_Objednavka,0.0)>0 "

            End Select


            srec = scom.ExecuteReader
            While srec.Read
                ' The Contains check keeps each ID once even if the joins return the same basket
                ' row more than once.
                If Not r.Contains(CInt(srec("ID"))) Then
                    ' Example: with FilteredInIDs {5, 9} and query rows 5, 7, 9 the result is {5,
                    ' 9}; with an empty filter it is {5, 7, 9}.
                    If FilteredInIDs.Count = 0 Then
                        r.Add(CInt(srec("ID")))
                    Else
                        If FilteredInIDs.Contains(CInt(srec("ID"))) Then
                            r.Add(CInt(srec("ID")))
                        End If
                    End If
                End If
            End While

            Return r
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return New List(Of Integer)
        Finally
            Database.Close(srec, scom)
        End Try
    End Function
    ''' <summary>
    ''' Creates one order through OrderCreate_EShop from the given rows that still have
    ''' Mnozstvi_Objednavka &gt; 0. Payment is always ObjednavkaPlatba.Hotove and the date is Now.
    ''' On success each included row is marked Objednano and linked to the new OrderID, and the
    ''' method returns True. If OrderID is not positive, a message is shown and False is returned;
    ''' exceptions are handled and also give False.
    ''' </summary>
    Public Function CloseBasketWAutoSplit(IDs As List(Of Integer), Poznamka As String, OrderType As DruhObjednavky) As Boolean
        Try

            Dim selIDItems As New List(Of Integer)
            ' Intersects the caller's IDs with a fresh OrderOnly query, dropping rows that no
            ' longer qualify. The loop follows the database order, not the caller's order.
            For Each oi In GetListOfBasketItems(ListOfItemsOptions.OrderOnly)
                If IDs.Contains(oi) Then selIDItems.Add(oi)
            Next
            Dim BasketContent = GetAutoSplitBasketITems(selIDItems)

            ' The default currency from Currency.Currency is passed alongside the partner's own
            ' currency; both IDs and shortcuts go to OrderCreate_EShop.
            Dim iIDCurrentPartnerCurrency As Integer = Currency.Currency.ID
            Dim sCurrentCurrencyShortcut As String = Currency.Currency.Zkratka

            Dim iIDPartnerCurrency As Integer = Partner.IDCurrency(Me.iIDPartner)
            Dim sParnerCurrencyShortcut As String = Currency.Currency(iIDPartnerCurrency).Zkratka

            Dim iIDStredisko As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            Dim iIDSklad As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

            Dim ptPartnerPaymentType As RALMETECPartners.PartnerPaymentType = Partner.PaymentType(Me.iIDPartner)
            ' Both the partner and the recipient data are fetched in the partner's currency.
            Dim PartnerData = Partner.PartnerInfo(Me.iIDPartner, iIDPartnerCurrency)
            Dim PrijemceData = Partner.PartnerInfo(iIDPrijemce, iIDPartnerCurrency)

            Dim odpoved = Core.NETCore.Objednavky.ObjednavkyVykryti.OrderCreate_EShop(Me.iIDPartner, Me.iIDPrijemce, Me.iIDDoprava, iIDCurrentPartnerCurrency, sCurrentCurrencyShortcut,
                                                                         iIDPartnerCurrency, sParnerCurrencyShortcut, ptPartnerPaymentType, "", PartnerData.NazevFirmy,
                                                                         PartnerData.Adresa_Ulice, PartnerData.Adresa_Mesto, PartnerData.Adesa_PSC, PartnerData.Adresa_Stat,
                                                                         PartnerData.nums_ICO, PartnerData.nums_DIC, PartnerData.kontakt_Telefon, PrijemceData.NazevFirmy,
                                                                         PrijemceData.Adresa_Ulice, PrijemceData.Adresa_Mesto, PrijemceData.Adesa_PSC, PrijemceData.Adresa_Stat,
                                                                         Poznamka, iIDStredisko, iIDSklad, BasketContent, True, OrderType, ObjednavkaPlatba.Hotove, Now)

            If odpoved.OrderID > 0 Then
                ' BasketItem.ID holds the basket row ID (set in GetAutoSplitBasketITems), so the
                ' row's state and order link are updated directly.
                For Each produkt In BasketContent.Items
                    Core.NETCore.Manager.Kosik.StavPolozky(produkt.ID) = Core.NETCore.Manager.Kosik.BasketItemStates.Objednano
                    Core.NETCore.Manager.Kosik.IDOjednavka(produkt.ID) = odpoved.OrderID
                Next
                Return True
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Na základě zadaných pravidel nebyla vytvořena žádná objednávka.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Steps in order: stop if the partner is credit-blocked; sum the selected rows' Cena_MJ_DPH ×
    ''' Mnozstvi_Pozadavek and apply the cash limit for the action; read the rows; create the header
    ''' and, when needed, the central-supply pair; add items per row; commit the central documents;
    ''' finish by action; offer the proforma dialog. Errors are shown as a message and never
    ''' rethrown. IDs must hold at least one ID, because the IN lists below are built from it.
    ''' </summary>
    Private Sub CloseBasket(Options As CloseBasketOptions)
        If Partner.BlokovatObjednavkyClient(Me.iIDPartner) Then
            Ixleza.Controls.UI.MsgboxTranslated("Zákazník má překročen kredit. Vytvoření objednávky je blokováno.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        With Options

            Dim scom As New SqlClient.SqlCommand
            Dim srec As SqlClient.SqlDataReader = Nothing
            Dim bHasItemsToFinish As Boolean = False
            Dim bHasOrderedItem As Boolean = False 'pokud půjde o objednávku zda sou objednané položky
            Try
                scom.Connection = Database.Connection

                ' Only the requested delivery quantities count toward the cash limit;
                ' Mnozstvi_Objednavka is not part of the sum.
                scom.CommandText = "SELECT Sum((Cena_MJ_DPH * Mnozstvi_Pozadavek)) FROM SKLAD_Kosik with (nolock) " &
                " WHERE " & " ID IN ( "
                Dim ict As Integer = 0
                For Each id In .IDs
                    ' Example: IDs {4, 7, 9} give "ID IN ( 4, 7, 9 ) ". IIf leaves the comma off
                    ' only before the first ID.
                    scom.CommandText &= IIf(ict = 0, id, ", " & id)
                    ict += 1
                Next
                scom.CommandText &= " ) "
                ' A NULL sum becomes an empty string before cSysnum converts it.
                Dim dblCelkovaCena As Double = Database.cSysnum(scom.ExecuteScalar & "")

                ' Faktura is limited only when the partner pays Hotove, FakturaHotove is always
                ' limited by the invoice limit, and Paragon uses its own limit. A limit of 0 or
                ' less disables the check. Example: limit 10 000 and total 12 500 shows the
                ' message and exits before anything is created; total 9 000 passes.
                Select Case Options.Akce
                    Case FinishAction.Faktura
                        If Partner.PaymentType(Me.iIDPartner) = PaymentTypes.Hotove Then
                            Dim iLimit As Double = Config.Global.Documents.Output.O.CashDocLimitIvoice
                            If iLimit < Database.cSysnum(dblCelkovaCena) And iLimit > 0 Then
                                Ixleza.Controls.UI.MsgboxTranslated("Je překročen maximální limit pro vystavení faktury za hotové." & vbNewLine &
                                "Limit je " & Format(iLimit, "# ### ##0.00") & Currency.Currency.Zkratka & vbNewLine &
                                "Fakturu nelze vystavit pokud neupravíte nastavení zákazníka na převodní příkaz.", MsgBoxStyle.Information, Nothing, "")
                                Exit Sub
                            End If
                        End If

                    Case FinishAction.FakturaHotove
                        Dim iLimit As Double = Config.Global.Documents.Output.O.CashDocLimitIvoice
                        If iLimit < Database.cSysnum(dblCelkovaCena) And iLimit > 0 Then
                            Ixleza.Controls.UI.MsgboxTranslated("Je překročen maximální limit pro vystavení faktury za hotové." & vbNewLine &
                            "Limit je " & Format(iLimit, "# ### ##0.00") & Currency.Currency.Zkratka & vbNewLine &
                            "Fakturu nelze vystavit pokud neupravíte nastavení zákazníka na převodní příkaz.", MsgBoxStyle.Information, Nothing, "")
                            Exit Sub
                        End If
                    Case FinishAction.Paragon
                        Dim iLimit As Double = Config.Global.Documents.Output.O.CashDocLimitParagon
                        If iLimit < Database.cSysnum(dblCelkovaCena) And iLimit > 0 Then
                            Ixleza.Controls.UI.MsgboxTranslated("Je překročen maximální limit pro vystavení paragonu." & vbNewLine &
                            "Limit je " & Format(iLimit, "# ### ##0.00") & Currency.Currency.Zkratka & vbNewLine &
                            "Paragon nelze vystavit.", MsgBoxStyle.Information, Nothing, "")
                            Exit Sub
                        End If
                End Select


                ' Reads the full rows again for the same IDs; the items are built from these
                ' values.
                scom.CommandText = "SELECT * FROM SKLAD_Kosik with (nolock) " &
                "WHERE " & " ID IN ("
                ict = 0
                For Each id In .IDs
                    scom.CommandText &= IIf(ict = 0, id, ", " & id)
                    ict += 1
                Next
                scom.CommandText &= " ) "

                srec = scom.ExecuteReader
                ' With no matching rows nothing has been created yet, so leaving here changes
                ' nothing.
                If Not srec.HasRows Then
                    Exit Sub
                End If

                ' Both flags count the same IDs restricted to OzveSe = 0 and the session
                ' Stredisko, the first by Mnozstvi_Pozadavek > 0 and the second by
                ' Mnozstvi_Objednavka > 0.
                Dim bMaPolozkyKVydeji As Boolean = Internal_MaPolozkyKVydeji(.IDs)
                Dim bMaPolozkyKObjednani As Boolean = Internal_MaPolozkyKObjednani(.IDs)

                ' The Stredisko's expedition type. For FinishAction.Objednavka, OrderSendItems
                ' moves each product's delivery quantity into its order quantity.
                Dim ePokud_Je_Tisknout_Expedici As Stredisko.OrderExpeditionTypes = Stredisko.TypExpedice(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                Dim ID_Ord_SpediceOdb As Integer = -1
                Dim ID_Ord_SpediceDoda As Integer = -1
                Dim ID_Ord_Dodas As Integer = -1
                Dim iIDStredisko_CentralniObjednavky As Integer = -1
                Dim iIDSklad_CentralniObjednavky As Integer = -1
                ' Central supply is used only when some row has an order quantity and the
                ' Stredisko has CentralniObjednavky. It creates a Dodavatele.Objednavka against
                ' the central warehouse and an Odberatele.Objednavka linked to it. Both IDs stay
                ' -1 otherwise, and every later central step checks that they are positive.
                If bMaPolozkyKObjednani And Stredisko.CentralniObjednavky(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) Then
                    iIDStredisko_CentralniObjednavky = Stredisko.CentralniObjednavkyIDStredisko(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                    iIDSklad_CentralniObjednavky = Stredisko.CentralniObjednavkyIDSklad(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                    ID_Ord_SpediceDoda = Dodavatele.Objednavka.CreateAnotherStore(iIDSklad_CentralniObjednavky, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "")
                    ID_Ord_Dodas = Odberatele.Objednavka.CreateFromAnotherStore(CurrentConnection.mdCurrent.GetCurrentSessionInfo, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, iIDSklad_CentralniObjednavky, "", ID_Ord_SpediceDoda)
                End If

                ' All three branches create the same header; it is created when either flag is
                ' true. If both are false, ID_Ord_SpediceOdb stays -1, no basket row gets linked,
                ' and the action block below is skipped.
                If bMaPolozkyKObjednani And bMaPolozkyKVydeji Then
                    ID_Ord_SpediceOdb = Odberatele.Objednavka.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iIDPartner, Me.iIDPrijemce, Me.iIDDoprava, -1, .Poznamka, .Expedice, Options.ObjDodavatele)
                ElseIf Not bMaPolozkyKObjednani And bMaPolozkyKVydeji Then
                    ID_Ord_SpediceOdb = Odberatele.Objednavka.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iIDPartner, Me.iIDPrijemce, Me.iIDDoprava, -1, .Poznamka, .Expedice, Options.ObjDodavatele)
                ElseIf bMaPolozkyKObjednani And Not bMaPolozkyKVydeji Then
                    'tato situace nenastane. Pokud bude nulové množství na vydání stejně se udělá objednavka s nulovým množstvím
                    ID_Ord_SpediceOdb = Odberatele.Objednavka.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iIDPartner, Me.iIDPrijemce, Me.iIDDoprava, -1, .Poznamka, .Expedice, Options.ObjDodavatele)

                End If

                ' Header attributes from the options are set before any items are added.
                Odberatele.Objednavka.IDDruh(ID_Ord_SpediceOdb) = .OrderType
                Odberatele.Objednavka.DateOfExpedition(ID_Ord_SpediceOdb) = .DatumRealizace

                Odberatele.Objednavka.SeparatedDocument(ID_Ord_SpediceOdb) = .SeparatedDocument
                Odberatele.Objednavka.FinalDocumentType(ID_Ord_SpediceOdb) = .FinalDocumentType

                Odberatele.Objednavka.WaitForNextOrder(ID_Ord_SpediceOdb) = .WaitFornextOrder

                While srec.Read
                    ' Each row carries two quantities: Mnozstvi_Pozadavek into dblPocetVyobjednani
                    ' and Mnozstvi_Objednavka into dblPocetPreObjednani. Product rows may create
                    ' an item for each.
                    Dim dblPocetVyobjednani As Double = Database.cSysnum((srec("Mnozstvi_Pozadavek") & ""))
                    Dim dblPocetPreObjednani As Double = Database.cSysnum((srec("Mnozstvi_Objednavka") & ""))
                    Dim sPoznamka As String = Trim(srec("Poznamka") & "")
                    ' Only the value 1 counts as set; NULL or any other value is False.
                    Dim bAkcniCena As Boolean = IIf(Val(srec("Je_CenovaAkce") & "") = 1, True, False)
                    Dim iDruhPolozky As Integer = Val(srec("ID_Typ") & "")
                    Dim iIDObjPolozka As Integer = -1

                    ' Rows whose ID_Typ is ProductTypes.Product get stock and central-supply
                    ' handling. Every other type becomes a service item from the delivery quantity
                    ' only, so its Mnozstvi_Objednavka is not used.
                    Select Case iDruhPolozky
                        Case Is = ProductTypes.Product

                            ' Example: delivery 3 and order 2 become delivery 0 and order 5. The
                            ' whole quantity then goes through the order-item path below.
                            If (.Akce = FinishAction.Objednavka And ePokud_Je_Tisknout_Expedici = Stredisko.OrderExpeditionTypes.OrderSendItems) Then
                                dblPocetPreObjednani += dblPocetVyobjednani
                                dblPocetVyobjednani = 0
                            End If

                            ' iQuantity_Mnozstvi is the requested delivery quantity plus
                            ' MJDispozice of the product's card in the session warehouse. It is
                            ' larger than the request only when MJDispozice is positive. In both
                            ' branches the item gets dblPocetVyobjednani as its quantity. The
                            ' sixth argument is the request when stock is positive, and otherwise
                            ' requested plus MJDispozice. The difference goes to the central
                            ' orders. Example: request 5 with MJDispozice -2 gives 3, so 5 - 3 = 2
                            ' go to central supply. With MJDispozice exactly 0 the first branch
                            ' runs and nothing goes to central supply.
                            Dim iQuantity_Mnozstvi As Double = dblPocetVyobjednani + Warehouse.SkladoveKarty.Karta.MJZustatek(CInt(Val(srec("ID_Produkt") & "")), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad).MJDispozice
                            Dim iIDProdukt As Integer = CInt(Val(srec("ID_Produkt") & ""))
                            ' Card ID in the session warehouse; it is passed to the Dodavatele
                            ' item so the central order points at the local card.
                            Dim iIDSkladProdukt As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)

                            Dim dblCena_MJ_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Cizi") & ""))
                            Dim dblCena_MJ_Pult_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Pult_Cizi") & ""))
                            ' Total discount is the sum of the three Rabat columns. Example: 10 +
                            ' 5 + 0 gives 15.
                            Dim dblPOLUcelkemslevas As Double = Database.cSysnum(srec("Rabat_Zakladni") & "") + Database.cSysnum(srec("Rabat_Dodatecny") & "") + Database.cSysnum(srec("Rabat_Dodatecny_2") & "")
                            Dim bPolozkaNeobjednavat As Boolean = IIf(Val(srec("Neobjednavat") & "") = 1, True, False)
                            Dim bPolozkaNeRezervovat As Boolean = IIf(Val(srec("Nerezervovat") & "") = 1, True, False)
                            If dblPocetVyobjednani > 0 Then
                                If iQuantity_Mnozstvi >= dblPocetVyobjednani Then
                                    iIDObjPolozka = Odberatele.Objednavka.CreateItem(ID_Ord_SpediceOdb, iIDProdukt, dblPocetVyobjednani, 0, 0, dblPocetVyobjednani, dblCena_MJ_Pult_Cizi, dblCena_MJ_Cizi, dblPOLUcelkemslevas)
                                    If sPoznamka.Length > 0 Then Odberatele.Polozka.Poznamka(iIDObjPolozka) = sPoznamka
                                    Odberatele.Polozka.IDVozidlo(iIDObjPolozka) = CInt(Val(srec("ID_Vozidlo") & ""))
                                Else
                                    iIDObjPolozka = Odberatele.Objednavka.CreateItem(ID_Ord_SpediceOdb, iIDProdukt, dblPocetVyobjednani, 0, 0, iQuantity_Mnozstvi, dblCena_MJ_Pult_Cizi, dblCena_MJ_Cizi, dblPOLUcelkemslevas)
                                    If sPoznamka.Length > 0 Then Odberatele.Polozka.Poznamka(iIDObjPolozka) = sPoznamka
                                    Odberatele.Polozka.IDVozidlo(iIDObjPolozka) = CInt(Val(srec("ID_Vozidlo") & ""))
                                    ' All four IDs are positive only when the central-supply block
                                    ' above ran, so this runs only for central Stredisko setups.
                                    If ID_Ord_SpediceDoda > 0 And ID_Ord_Dodas > 0 And iIDSklad_CentralniObjednavky > 0 And iIDStredisko_CentralniObjednavky > 0 Then
                                        Dim iIDKartaDodavajiciho As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, iIDSklad_CentralniObjednavky, True)
                                        ' The central card's stock price is used as both prices of
                                        ' the mirrored item on ID_Ord_Dodas, with zero discount.
                                        Dim dblProdejniCena As Double = Warehouse.SkladoveKarty.Karta.Cena_Skladova(iIDKartaDodavajiciho)
                                        ' The supplier-side item is tied to iIDObjPolozka, the
                                        ' delivery item just created, so the shortfall stays
                                        ' linked to it.
                                        Dodavatele.Objednavka.CreateItem(Core.NETCore.Produkty.Produkt.IDDodavatel(iIDProdukt), ID_Ord_SpediceDoda, Core.NETCore.Produkty.Produkt.IDSkupina(iIDProdukt), iIDSkladProdukt, dblPocetVyobjednani - iQuantity_Mnozstvi, iIDObjPolozka, True)
                                        Odberatele.Objednavka.CreateItem(ID_Ord_Dodas, iIDProdukt, dblPocetVyobjednani - iQuantity_Mnozstvi, 0, dblProdejniCena, dblProdejniCena, 0)
                                    End If
                                End If
                            End If


                            ' This item uses the seven-argument CreateItem without the stock
                            ' quantity. When both quantities are positive, iIDObjPolozka now
                            ' refers to this second item, so the flags below and the row link
                            ' apply to it.
                            If dblPocetPreObjednani > 0 Then
                                iIDObjPolozka = Odberatele.Objednavka.CreateItem(ID_Ord_SpediceOdb, iIDProdukt, dblPocetPreObjednani, 0, dblCena_MJ_Pult_Cizi, dblCena_MJ_Cizi, dblPOLUcelkemslevas)
                                If sPoznamka.Length > 0 Then Odberatele.Polozka.Poznamka(iIDObjPolozka) = sPoznamka
                                Odberatele.Polozka.IDVozidlo(iIDObjPolozka) = CInt(Val(srec("ID_Vozidlo") & ""))
                                ' With central supply active the whole order quantity, not a
                                ' shortfall, is mirrored into both central documents.
                                If ID_Ord_SpediceDoda > 0 And ID_Ord_Dodas > 0 And iIDSklad_CentralniObjednavky > 0 And iIDStredisko_CentralniObjednavky > 0 Then
                                    Dim iIDKartaDodavajiciho As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, iIDSklad_CentralniObjednavky, True)
                                    Dim dblProdejniCena As Double = Warehouse.SkladoveKarty.Karta.Cena_Skladova(iIDKartaDodavajiciho)
                                    Dodavatele.Objednavka.CreateItem(Core.NETCore.Produkty.Produkt.IDDodavatel(iIDProdukt), ID_Ord_SpediceDoda, Core.NETCore.Produkty.Produkt.IDSkupina(iIDProdukt), iIDSkladProdukt, dblPocetPreObjednani, iIDObjPolozka, True)
                                    Odberatele.Objednavka.CreateItem(ID_Ord_Dodas, iIDProdukt, dblPocetPreObjednani, 0, dblProdejniCena, dblProdejniCena, 0)
                                End If
                            End If

                            ' Flags are written only when at least one item was created for the
                            ' row.
                            If iIDObjPolozka > 0 Then
                                'REGION NEOBJEDNAVAT
                                Odberatele.Objednavka.Neobjednavat(iIDObjPolozka) = bPolozkaNeobjednavat
                                Odberatele.Objednavka.Nerezervovat(iIDObjPolozka) = bPolozkaNeRezervovat

                                ' Vychystano is True only for a Neobjednavat row when
                                ' pre-expedition printing was chosen.
                                Odberatele.Objednavka.Vychystano(iIDObjPolozka) = IIf(bPolozkaNeobjednavat And .TisknoutPredExpedici, True, False)

                                'REGION NEOBJEDNAVAT

                                'REGION AKČNÍ CENA
                                If bAkcniCena Then
                                    ' Only ever sets True, so a row without Je_CenovaAkce keeps
                                    ' whatever CreateItem left.
                                    Odberatele.Objednavka.AkcniCena(iIDObjPolozka) = True

                                End If
                                'REGION AKČNÍ CENA

                                'REGION VYCHYSTANO
                                If bPolozkaNeobjednavat And .TisknoutPredExpedici Then
                                    Odberatele.Objednavka.Vychystano(iIDObjPolozka) = True
                                Else
                                    Odberatele.Objednavka.Vychystano(iIDObjPolozka) = False
                                End If
                                'REGION VYCHYSTANO
                            End If
                        ' Non-product rows skip the stock check and the central supply; only the
                        ' delivery quantity is used.
                        Case Else
                            Dim iIDProduct = CInt(Val(srec("ID_Produkt") & ""))
                            Dim dblCena_MJ_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Cizi") & ""))
                            Dim dblCena_MJ_Pult_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Pult_Cizi") & ""))
                            Dim dblPOLUcelkemslevas As Double = Database.cSysnum(srec("Rabat_Zakladni") & "") + Database.cSysnum(srec("Rabat_Dodatecny") & "") + Database.cSysnum(srec("Rabat_Dodatecny_2") & "")
                            Dim bPolozkaNeobjednavat As Boolean = IIf(Val(srec("Neobjednavat") & "") = 1, True, False)
                            Dim bPolozkaNeRezervovat As Boolean = IIf(Val(srec("Nerezervovat") & "") = 1, True, False)
                            If dblPocetVyobjednani > 0 Then
                                iIDObjPolozka = Odberatele.Objednavka.CreateItemService(ID_Ord_SpediceOdb, iIDProduct, dblPocetVyobjednani, dblCena_MJ_Pult_Cizi, dblCena_MJ_Cizi, dblPOLUcelkemslevas)
                                If sPoznamka.Length > 0 Then Odberatele.Polozka.Poznamka(iIDObjPolozka) = sPoznamka
                                Odberatele.Polozka.IDVozidlo(iIDObjPolozka) = CInt(Val(srec("ID_Vozidlo") & ""))
                            End If
                            If iIDObjPolozka > 0 Then
                                Odberatele.Objednavka.Neobjednavat(iIDObjPolozka) = bPolozkaNeobjednavat
                                Odberatele.Objednavka.Nerezervovat(iIDObjPolozka) = bPolozkaNeRezervovat
                            End If

                    End Select
                    'REGION PŘEVEDĚNÍ NA VÝDEJKU
                    If iIDObjPolozka > 0 Then

                        ' Only rows that produced an item are marked Objednano and linked to the
                        ' header. A row with neither quantity positive keeps its state and can be
                        ' closed again later.
                        Core.NETCore.Manager.Kosik.StavPolozky(CInt(srec("ID"))) = Core.NETCore.Manager.Kosik.BasketItemStates.Objednano
                        Core.NETCore.Manager.Kosik.IDOjednavka(CInt(srec("ID"))) = ID_Ord_SpediceOdb
                    End If
                    'REGION PŘEVEDĚNÍ NA VÝDEJKU
                    If ID_Ord_SpediceOdb > 0 Then
                        bHasItemsToFinish = True
                        ' Example: an Objednavka action in an OrderSendItems Stredisko moves every
                        ' product's delivery quantity to zero. Then only service rows with a
                        ' delivery quantity raise the NE_TV_UD2 event.
                        If dblPocetVyobjednani > 0 Then bHasOrderedItem = True
                    End If

                End While
                ' The central documents are committed only after every row has added its items.
                If ID_Ord_SpediceDoda > 0 Then
                    Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Ord_SpediceDoda)
                End If

                If ID_Ord_Dodas > 0 Then
                    Odberatele.Objednavka.CommitOrderCreated(ID_Ord_Dodas)
                End If

                If bHasOrderedItem Then
                    Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.NE_TV_UD2)

                End If
                ' Only FinishAction.Objednavka commits the header through CommitOrderCreated. The
                ' other actions pass the header to Printing.UI.PrintDialog or
                ' Warehouse.Vydejka.CreateFromOrder instead.
                If ID_Ord_SpediceOdb <> -1 Then
                    Select Case .Akce
                        Case FinishAction.Objednavka
                            If .TisknoutPredExpedici Then
                                ' The report's own quality and paper source are used for the
                                ' pre-expedition print.
                                Dim docsetting = Core.Setting.SettingForPrint.DocumentSetting(.PredExpediceIDReport)
                                Core.Printing.Print.Print(.PredExpediceIDReport, "Předexpediční příkaz", ID_Ord_SpediceOdb, "", "", "", "", CurrentConnection.mdCurrent.User.UserName,
                                                 .PredExpedicePrinter, .PredExpediceKopie, docsetting.Quality, docsetting.PaperSource, Core.Enums.PrinterUseTCPServer._NA)
                            End If

                            Odberatele.Objednavka.CommitOrderCreated(ID_Ord_SpediceOdb)

                        ' Opens a print dialog for the header and then raises WH_BASKET_EXPEDICE.
                        Case FinishAction.Expedice
                            Core.Printing.UI.PrintDialog(90, ID_Ord_SpediceOdb, "Tisk příkazu k expedici", Nothing, Core.Printing.UI.PrintedDocumentType.Obj_Expedice, ID_Ord_SpediceOdb, Me.iIDPartner)
                            Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.WH_BASKET_EXPEDICE)

                        Case FinishAction.Vydejka
                            ' Creates a Vydejka from the header and applies the Zapujcka flags. It
                            ' then adds automatic items, optionally offers the service dialog, and
                            ' opens and prints only when a positive Vydejka ID came back; printing
                            ' is modal.
                            Dim iIDVydejka As Integer = Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Ord_SpediceOdb, False)
                            If .Zapujcka Then
                                Warehouse.Vydejka.Zapujcka(iIDVydejka) = True
                                ' With the default DBNull.Value, as from CloseBasketWODialog,
                                ' Zapujcka is set without a date.
                                If Not IsDBNull(.ZapujckaDatum) Then
                                    Warehouse.Vydejka.ZapujckaDatum(iIDVydejka) = .ZapujckaDatum
                                End If
                            End If
                            Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(iIDVydejka, frmAddService.DocumentType.Vydejka)

                            If .NabizetDialogSluzeb Then Doklady.Vydane.Doklad.AddServiceItemDialog(iIDVydejka, frmAddService.DocumentType.Vydejka)
                            If .OtevritDoklad Then
                                If iIDVydejka > 0 Then Warehouse.Vydejka.GetNew.Open(iIDVydejka)
                            End If
                            If .TisknoutDoklad Then
                                If iIDVydejka > 0 Then
                                    Dim f As New IxleZa.Vydej.Tisk_Vydejka(iIDVydejka)
                                    f.ShowDialog()
                                End If
                            End If


                        ' The three invoicing actions each create a Vydejka first and then pass it
                        ' to Fakturovat. FakturaHotove differs from Faktura only by forcing cash
                        ' payment and a due date of Now.
                        Case FinishAction.Faktura
                            Dim iIDVydejka As Integer = Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Ord_SpediceOdb, False)
                            Fakturovat(Doklady.Vydane.Enums.Druhy.Faktura, iIDVydejka, True, .OtevritDoklad, .TisknoutDoklad, .NabizetDialogSluzeb, False)

                        Case FinishAction.FakturaHotove
                            Dim iIDVydejka As Integer = Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Ord_SpediceOdb, False)
                            Fakturovat(Doklady.Vydane.Enums.Druhy.Faktura, iIDVydejka, True, .OtevritDoklad, .TisknoutDoklad, .NabizetDialogSluzeb, True)

                        Case FinishAction.Paragon
                            Dim iIDVydejka As Integer = Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Ord_SpediceOdb, False)
                            Fakturovat(Doklady.Vydane.Enums.Druhy.Paragon, iIDVydejka, True, .OtevritDoklad, .TisknoutDoklad, .NabizetDialogSluzeb, False)

                    End Select
                End If

                ' Offered for any action, but only when the selection had an order quantity.
                If .NabizetProformaDL And bMaPolozkyKObjednani Then
                    Odberatele.Objednavka.GetInterface.UIShowProformaDLDialog(ID_Ord_SpediceOdb)
                End If

            Catch ex As Exception
                ' Every failure ends here as a message naming this method. Nothing is rethrown, so
                ' callers cannot tell that the close failed, and documents created before the
                ' error remain.
                Ixleza.Controls.UI.MsgboxTranslated("Chyba v:" & System.Reflection.MethodBase.GetCurrentMethod.ToString & vbNewLine & ex.Message.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            Finally
                ' Closes the reader and the command on every path, including the early Exit Sub
                ' calls.
                Database.Close(srec, scom)
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Builds a BasketContent for OrderCreate_EShop from the rows with Mnozstvi_Objednavka &gt; 0;
    ''' all other rows are skipped. The counter price becomes Cena_MJ and Cena_MJ stored in the row
    ''' becomes the after-discount price, each in both currencies. The summed discounts go into
    ''' Sleva_Zaklad in both currencies. On an error the items collected so far are returned.
    ''' </summary>
    Private Function GetAutoSplitBasketITems(IDs As List(Of Integer)) As RALMETECBasket.BasketContent
        Dim BSC As New BasketContent()

        'REGION NEJPRVE POLOZKY OBJEDNANI
        Dim scom As New SqlClient.SqlCommand
        Dim srec As SqlClient.SqlDataReader = Nothing
        scom.Connection = Database.Connection
        Try

            scom.CommandText = "SELECT * FROM SKLAD_Kosik with (nolock) " &
                    "WHERE " & " ID IN ("

            Dim iCT As Integer = 0
            For Each id In IDs
                scom.CommandText &= IIf(iCT = 0, id, ", " & id)
                iCT += 1
            Next
            scom.CommandText &= " ) "
            srec = scom.ExecuteReader

            ' No matching rows gives an empty content object rather than Nothing.
            If Not srec.HasRows Then
                Return BSC
            End If
            While srec.Read

                Dim dblPocetPOBjednani As Double = Database.cSysnum((srec("Mnozstvi_Objednavka") & ""))

                Dim sPoznamka As String = Trim(srec("Poznamka") & "")
                Dim bAkcniCena As Boolean = IIf(Val(srec("Je_CenovaAkce") & "") = 1, True, False)


                Dim iID_Produkt As Integer = CInt(Val(srec("ID_Produkt") & ""))

                Dim dblCena_MJ As Double = Database.cSysnum((srec("Cena_MJ") & ""))
                Dim dblCena_MJ_Pult As Double = Database.cSysnum((srec("Cena_MJ_Pult") & ""))
                Dim dblCena_MJ_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Cizi") & ""))
                Dim dblCena_MJ_Pult_Cizi As Double = Database.cSysnum((srec("Cena_MJ_Pult_Cizi") & ""))
                Dim dblPOLUcelkemslevas As Double = Database.cSysnum(srec("Rabat_Zakladni") & "") + Database.cSysnum(srec("Rabat_Dodatecny") & "") + Database.cSysnum(srec("Rabat_Dodatecny_2") & "")

                If dblPocetPOBjednani > 0.0 Then

                    Dim th As New BasketItem()
                    With th

                        ' The basket row ID is carried so CloseBasketWAutoSplit can mark the row
                        ' after the order is created.
                        .ID = CInt(srec("ID"))
                        ' IDMena is the default currency and IDMenaCizi is the partner's currency,
                        ' matching the pairs passed to OrderCreate_EShop.
                        .IDMena = Currency.Currency.ID
                        .IDMenaCizi = Partner.IDCurrency(Me.iIDPartner)
                        .IDProdukt = iID_Produkt
                        .IDProduktOriginal = iID_Produkt
                        .IDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(iID_Produkt)
                        ' The VAT rate depends on the product's group and the partner; the same
                        ' lookup supplies both IDSazbaDPH and DPHSazba.
                        .IDSazbaDPH = Core.NETCore.Produkty.Skupina.DPHSazba(.IDSkupina, Me.iIDPartner).IDSazba

                        .Mnozstvi = dblPocetPOBjednani

                        .Sleva_Zaklad = dblPOLUcelkemslevas
                        .Sleva_Navic = 0.0

                        .Sleva_Zaklad_Cizi = dblPOLUcelkemslevas
                        .Sleva_Navic_Cizi = 0.0

                        .DPHSazba = Core.NETCore.Produkty.Skupina.DPHSazba(.IDSkupina, Me.iIDPartner).Sazba

                        .AkcniCena = bAkcniCena

                        .Cena_MJ = dblCena_MJ_Pult
                        .Cena_MJ_Cizi = dblCena_MJ_Pult_Cizi
                        .Cena_MJ_PoSleve = dblCena_MJ
                        .Cena_MJ_PoSleve_Cizi = dblCena_MJ_Cizi

                        .Cena_Priplatek = 0.0
                        .Cena_Priplatek_Cizi = 0.0

                        Dim iIDVozidlo As Integer = CInt(Val(srec("ID_Vozidlo") & ""))
                        Dim bPolozkaNeobjednavat As Boolean = IIf(Val(srec("Neobjednavat") & "") = 1, True, False)
                        Dim bPolozkaNeRezervovat As Boolean = IIf(Val(srec("Nerezervovat") & "") = 1, True, False)

                    End With
                    BSC.Add(th)
                End If
            End While
            srec.Close()
            Return BSC

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return BSC
        Finally
            Database.Close(srec, scom)
        End Try


    End Function
    ''' <summary>
    ''' True when any of the given rows has Mnozstvi_Pozadavek &gt; 0, is not OzveSe and belongs to
    ''' the session Stredisko. Unlike GetListOfBasketItems, it does not check partner, ID_Stav or
    ''' IS_Deleted. Errors are handled and return False.
    ''' </summary>
    Private Function Internal_MaPolozkyKVydeji(IDs As List(Of Integer)) As Boolean
        Dim scom As New SqlClient.SqlCommand
        scom.Connection = Database.Connection
        Try
            scom.CommandText = "SELECT * FROM SKLAD_Kosik  WHERE    "
            Dim iCT As Integer = 0
            For Each id In IDs
                ' Example: IDs {3, 8} build "SELECT * FROM SKLAD_Kosik WHERE ID=3 OR ID=8". That
                ' text then becomes the derived table of the count query.
                scom.CommandText &= IIf(iCT = 0, " ID=" & id, " OR ID=" & id)
                iCT += 1
            Next
            scom.CommandText = "SELECT Count(ID) FROM (" & scom.CommandText & ") DTBL WHERE isnull(Mnozstvi_Pozadavek,0.00)>0.00 " &
             " AND isnull(OzveSe,0.00)=0.00 AND ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            Return IIf(Val(scom.ExecuteScalar & "") > 0.0, True, False)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(scom)
        End Try
    End Function
    ''' <summary>
    ''' Same check as Internal_MaPolozkyKVydeji, using Mnozstvi_Objednavka instead of the delivery
    ''' quantity.
    ''' </summary>
    Private Function Internal_MaPolozkyKObjednani(IDs As List(Of Integer)) As Boolean
        Dim scom As New SqlClient.SqlCommand
        scom.Connection = Database.Connection

        Try
            scom.CommandText = "SELECT * FROM SKLAD_Kosik  WHERE    "
            Dim iCT As Integer = 0
            For Each id In IDs
                scom.CommandText &= IIf(iCT = 0, " ID=" & id, " OR ID=" & id)
                iCT += 1
            Next
            scom.CommandText = "SELECT Count(ID) FROM (" & scom.CommandText & ") DTBL WHERE isnull(Mnozstvi_Objednavka,0.00)>0.00 " &
             " AND isnull(OzveSe,0.00)=0.00 AND ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            Return IIf(Val(scom.ExecuteScalar & "") > 0.0, True, False)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(scom)
        End Try
    End Function
    ''' <summary>
    ''' Row counts for one partner: Objednat counts rows with an order quantity, Poslat counts rows
    ''' with a delivery quantity, and Celkem is their sum.
    ''' </summary>
    Private Structure PrehledPolozek
        Dim Celkem As Integer
        Dim Poslat As Integer
        Dim Objednat As Integer
    End Structure
    ''' <summary>
    ''' Both counts use the partner's rows that are not ID_Stav 2, not deleted, not OzveSe and in
    ''' the session Stredisko. A row with both quantities positive is counted in each. Example: 3
    ''' order rows and 2 delivery rows give Celkem 5, even if one row is in both.
    ''' </summary>
    Private Function internal_PrehledPolozek() As PrehledPolozek
        Dim scom As SqlClient.SqlCommand

        Dim c As New PrehledPolozek

        scom = New SqlClient.SqlCommand("SELECT Count(ID) FROM (SELECT *  from " &
                        "(SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=" & Me.iIDPartner & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL " &
                        "WHERE       isnull(Mnozstvi_Objednavka,0.00) > 0.00  AND                   " &
                      " isnull(OzveSe,0)=0 AND                    ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") DTBL            ", Database.Connection)
        c.Objednat = Val(scom.ExecuteScalar & "")
        Database.Close(scom)

        scom = New SqlClient.SqlCommand("SELECT Count(ID) FROM (SELECT *  from " &
                       "(SELECT * from SKLAD_Kosik WHERE      ID_Zakaznik=" & Me.iIDPartner & " AND            ID_Stav<>2 and isnull(IS_Deleted,0)=0 ) DTBL " &
                       "WHERE      isnull(Mnozstvi_Pozadavek,0)>0  AND " &
                         "isnull(OzveSe,0)=0 AND ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") DTBL            ", Database.Connection)
        c.Poslat = Val(scom.ExecuteScalar & "")
        Database.Close(scom)

        c.Celkem = c.Objednat + c.Poslat

        Return c
    End Function

    ''' <summary>
    ''' Turns a Vydejka into a Faktura or Paragon. It sets the date of supply and takes partner,
    ''' recipient, payment form and transport from the DOKLADY_Prijemky row with the Vydejka's ID.
    ''' It then links the Vydejka, imports customer and recipient data, adds automatic and chained
    ''' items, and recalculates. Finally it opens and prints as asked, moving the main form's
    ''' progress through six steps.
    ''' </summary>
    Private Sub Fakturovat(DruhDokladu As Doklady.Vydane.Enums.Druhy, IDVydejka As Integer, NovyDoklad As Boolean, OtevritDoklad As Boolean, TisknoutDoklad As Boolean, NabizetDialogSluzeb As Boolean, PouzeHotovost As Boolean)
        Dim iIDDoklad As Integer = -1
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(6, 1, Translator.LocalizedString(910))

        ' The date of supply is Now when CurrentDayAsDateOfSupply is on or the document is a
        ' Paragon; otherwise it is the Vydejka's date.
        Dim dtDUZP As Date = Now
        If Config.Global.Documents.Output.O.CurrentDayAsDateOfSupply = False Then
            If DruhDokladu = Doklady.Vydane.Enums.Druhy.Paragon Then
                dtDUZP = Now
            Else
                dtDUZP = Warehouse.Vydejka.Datum(IDVydejka)
            End If
        End If

        Dim scom As New SqlClient.SqlCommand("SELECT * from DOKLADY_Prijemky where ID=" & IDVydejka, Database.Connection)
        Dim srec As SqlClient.SqlDataReader = scom.ExecuteReader
        ' If no row matches, no document is created and iIDDoklad stays -1 for all the calls
        ' below.
        If srec.Read Then
            Dim options As New Doklady.Vydane.Doklad.CreateOptions() With {
            .IDPartner = CInt(Val(srec("ID_Dodavatel") & "")),
            .IDPrijemce = CInt(Val(srec("ID_Prijemce") & "")),
            .IDFormaUhrady = CInt(Val(srec("ID_FormaUhrady") & "")),
            .IDDoprava = CInt(Val(srec("ID_Doprava") & "")),
            .IDDopravaPoddoprava = CInt(Val(srec("ID_Doprava_Poddoprava") & ""))
        }
            Select Case DruhDokladu
                Case Doklady.Vydane.Enums.Druhy.Faktura
                    options.DruhDokladu = Doklady.Vydane.Enums.Druhy.Faktura
                    iIDDoklad = Doklady.Vydane.Doklad.Create(options)
                    Doklady.Vydane.Doklad.DUZP(iIDDoklad) = dtDUZP
                    ' Cash-only invoices get Hotove payment and a due date of Now, overriding the
                    ' payment form read from the row.
                    If PouzeHotovost Then
                        Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = PaymentMethods.Hotove
                        Doklady.Vydane.Doklad.DatumSplatnost(iIDDoklad) = Now
                    End If
                Case Doklady.Vydane.Enums.Druhy.Paragon
                    options.DruhDokladu = Doklady.Vydane.Enums.Druhy.Paragon
                    iIDDoklad = Doklady.Vydane.Doklad.Create(options)
                    Doklady.Vydane.Doklad.DUZP(iIDDoklad) = dtDUZP
            End Select
        End If
        ' The reader is closed before the document calls below, which work through the same
        ' Database connection.
        Database.Close(srec, scom)

        Warehouse.Vydejka.VydejkaDoDokladu(iIDDoklad, IDVydejka)
        Doklady.Vydane.Doklad.ImportInfoOdberatel_zVydejky(iIDDoklad, Me.iIDPartner, IDVydejka)
        Doklady.Vydane.Doklad.ImportInfoPrijemce_zVydejky(iIDDoklad, IDVydejka)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(6, 3, Translator.LocalizedString(912))
        ' The first recalculation covers the imported Vydejka items; the second, after automatic,
        ' chained and service items are added, brings those into the totals.
        Doklady.Vydane.Doklad.PrepocetDokladu(iIDDoklad)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(6, 4, Translator.LocalizedString(913))

        Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(iIDDoklad, frmAddService.DocumentType.Doklad)

        Doklady.Vydane.Polozka.AddChainedItems(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad)

        If NabizetDialogSluzeb Then Doklady.Vydane.Doklad.AddServiceItemDialog(iIDDoklad, frmAddService.DocumentType.Doklad)


        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(6, 5, Translator.LocalizedString(914))
        Doklady.Vydane.Doklad.PrepocetDokladu(iIDDoklad)
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(6, 6, Translator.LocalizedString(915))
        If OtevritDoklad Then Doklady.UniversalController.Open(iIDDoklad)
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        ' Print forms are shown non-modally with iOwner as their owner, so this method returns
        ' while the forms are still open.
        If TisknoutDoklad Then
            Select Case DruhDokladu
                Case Doklady.Vydane.Enums.Druhy.Faktura
                    Dim f As New IxleZa.Vydej.Tisk_Faktura(iIDDoklad)
                    f.Show(iOwner)
                Case Doklady.Vydane.Enums.Druhy.Paragon
                    Dim c As Doklady.UniversalController.CastkaDokladu = Doklady.UniversalController.Castka(iIDDoklad)
                    ' A Paragon is printed only when its payment state is not Uhrazen.
                    If c.Uhrada <> Doklady.UniversalController.StavDokladu.Uhrazen Then
                        Dim hl As New IxleZa.Vydej.Tisk_Paragon(iIDDoklad)
                        hl.Show(iOwner)
                    End If
            End Select

        End If
    End Sub

End Class
