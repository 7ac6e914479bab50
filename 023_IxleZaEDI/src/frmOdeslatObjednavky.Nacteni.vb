''' <summary>
''' Formulář týkající se systému EDI
''' </summary>
''' <remarks></remarks>
Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' ID objednávky určené k odeslání
    ''' </summary>
    ''' <remarks></remarks>
    Dim IDObjednavka As Integer = -1
    ''' <summary>
    ''' ID dodavatele na kterého se zboží poptává
    ''' </summary>
    ''' <remarks></remarks>
    Dim iIDSupplier As Integer = -1
    ''' <summary>
    ''' Becomes True only at the end of the constructor, after the order type combo has been filled
    ''' and its first item selected, and just before ReloadCboStocks runs.
    ''' </summary>
    Dim bLoaded As Boolean = False
    ''' <summary>
    ''' The four shared appearances get their 16px images in the constructor; Nacist gives iAP_Play
    ''' to every item it loads.
    ''' </summary>
    Dim iAP_Play As New Infragistics.Win.Appearance
    Dim iAP_Help As New Infragistics.Win.Appearance
    Dim iAP_Ok As New Infragistics.Win.Appearance
    Dim iAP_Warning As New Infragistics.Win.Appearance
    ''' <summary>
    ''' Pokud je nastaveno na true, bude podporován výběr typu objednávky, zapíše se pak tedy objednávka jako skladová, intradenní atd..
    ''' </summary>
    ''' <remarks></remarks>
    Public SupportOrderType As Boolean = False
    ''' <summary>
    ''' Příznak dokončení odesílání objednávek. Pokud je je nastaveno na TRUE aplikace může ihned zavřít tento formulář.
    ''' </summary>
    ''' <remarks></remarks>
    Public Finished As Boolean = True
    ''' <summary>
    ''' Určuje zda-li pouze chceme ověřit existenci dané objednávky
    ''' </summary>
    ''' <remarks></remarks>
    Public VerifyOnly As Boolean = False
    ''' <summary>
    ''' Určuje zda-li se má odeslat rozšiřující informace
    ''' </summary>
    ''' <remarks></remarks>
    Public SendCustomInfo As Boolean = False

    ''' <summary>
    ''' The order of steps matters: both IDs are stored before anything reads them, the login combo
    ''' and supplier EDI flags come next, then the order items, and last the order type combo and
    ''' stocks. SupportOrderType is read here, so setting it after construction does not change
    ''' whether the order type combo is enabled.
    ''' </summary>
    Public Sub New(ByVal OrderID As Integer, ByVal IDSupplier As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' The images are set once on the shared appearance objects, so every list item that uses
        ' an appearance shows the same image.
        iAP_Help.Image = My.Resources.icon_help_16px
        iAP_Ok.Image = My.Resources.ok_16_2
        iAP_Play.Image = My.Resources.play_16
        iAP_Warning.Image = My.Resources.Warning_16

        ' Add any initialization after the InitializeComponent() call.

        IDObjednavka = OrderID
        ' NacistLoginy and the supplier lookups below read iIDSupplier, so it must be assigned
        ' first.
        iIDSupplier = IDSupplier
        NacistLoginy()
        ' The three checkboxes start from the supplier's stored EDI settings: whether to skip
        ' minicross, whether to use the supplier's internal codes, and whether to send custom
        ' info.
        chkVypMinicross.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDSupplier)
        chkCislaProduktu.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDSupplier)
        chkOdeslaPodrobneInfo.Checked = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISendCustomInfo(iIDSupplier)
        ' The header shows the partner name, a space, then the supplier abbreviation.
        IFormMainBar1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDSupplier) & " " & Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDSupplier)

        ' Nacist reads IDObjednavka, so it depends on the assignment above.
        Nacist()
        SetButtonLayout()


        'cboTypObjednavky

        NacistTypyObjednavek()
        ' Types are added in a fixed order, each only if SupportedOrderTypes contains it. For
        ' example, if only Skladova and Intradenni are supported, the combo has two items and
        ' index 0 is Skladova.
        cboTypObjednavky.Items.Clear()

        If SupportedOrderTypes.Value.Contains(InterfaceDefinition.Enums.DruhObjednavky.BezneObjednani) Then cboTypObjednavky.Items.Add(InterfaceDefinition.Enums.DruhObjednavky.BezneObjednani, "Běžná objednávka")
        If SupportedOrderTypes.Value.Contains(InterfaceDefinition.Enums.DruhObjednavky.Skladova) Then cboTypObjednavky.Items.Add(InterfaceDefinition.Enums.DruhObjednavky.Skladova, "Skladová objednávka")
        If SupportedOrderTypes.Value.Contains(InterfaceDefinition.Enums.DruhObjednavky.SkladovaVyrobce) Then cboTypObjednavky.Items.Add(InterfaceDefinition.Enums.DruhObjednavky.SkladovaVyrobce, "Skladová objednávka (výrobce)")
        If SupportedOrderTypes.Value.Contains(InterfaceDefinition.Enums.DruhObjednavky.Intradenni) Then cboTypObjednavky.Items.Add(InterfaceDefinition.Enums.DruhObjednavky.Intradenni, "Intradenní objednávka")
        If SupportedOrderTypes.Value.Contains(InterfaceDefinition.Enums.DruhObjednavky.OsobniOdber) Then cboTypObjednavky.Items.Add(InterfaceDefinition.Enums.DruhObjednavky.OsobniOdber, "Osobní odběr")
        ' An empty combo is always disabled. A non-empty one is enabled only when SupportOrderType
        ' is True.
        If cboTypObjednavky.Items.Count = 0 Then
            cboTypObjednavky.Enabled = False
        Else
            If Not SupportOrderType Then cboTypObjednavky.Enabled = False Else cboTypObjednavky.Enabled = True
        End If
        ' The first added type becomes the default, following the add order above.
        If cboTypObjednavky.Items.Count > 0 Then cboTypObjednavky.SelectedIndex = 0
        bLoaded = True

        ' Runs after bLoaded is set to True.
        ReloadCboStocks()
    End Sub

    ''' <summary>
    ''' Fills the login/centre combo. Index 0 is always a placeholder with value -2. The supplier
    ''' stock combo is cleared and disabled here. Any error goes to HandleErr and can leave the
    ''' combo partly filled.
    ''' </summary>
    Private Sub NacistLoginy()
        Try
            CboStredisko.Items.Clear()
            CboStredisko.Items.Add(-2, "<vyberte účet pro přihlášení>")
            cboSuppStock.Items.Clear()
            cboSuppStock.Enabled = False
            ' Five EDI types get the list of centres from FillListOfStrediska. Every other type
            ' gets the supplier's own EDI logins.
            Select Case Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(iIDSupplier)
                Case InterfaceDefinition.Enums.DodavatelEdiType.MetelkaEDI
                    Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                Case InterfaceDefinition.Enums.DodavatelEdiType.AutobonWs1
                    Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                Case InterfaceDefinition.Enums.DodavatelEdiType.AutoSourceWS
                    Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                Case InterfaceDefinition.Enums.DodavatelEdiType.FTWebsystem
                    Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                Case InterfaceDefinition.Enums.DodavatelEdiType.TecDocWsV2
                    Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                ' Each login becomes an item with IDStredisko as its value and Login as its text.
                ' If the list is Nothing, only the placeholder remains.
                Case Else
                    Dim Users = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginList(iIDSupplier)
                    If Users IsNot Nothing Then
                        For Each User In Users
                            CboStredisko.Items.Add(User.IDStredisko, User.Login)
                        Next
                    End If

            End Select
            ' Výchozí nastavení comba střediska
            For l_aa = 0 To CboStredisko.Items.Count - 1
                ' The default is picked in three passes. First the current session's centre, then
                ' an item with value -1, then index 0. Example: session centre 5 and logins
                ' (3,"a"), (-1,"b") give no match on 5, so "b" at index 2 is selected.
                If CboStredisko.Items(l_aa).DataValue = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                    CboStredisko.SelectedIndex = l_aa
                    Exit Sub
                End If
            Next
            For l_aa = 0 To CboStredisko.Items.Count - 1
                If CboStredisko.Items(l_aa).DataValue = -1 Then
                    CboStredisko.SelectedIndex = l_aa
                    Exit Sub
                End If
            Next
            ' The placeholder guarantees at least one item, so this fallback always selects the
            ' placeholder.
            If CboStredisko.Items.Count > 0 Then
                CboStredisko.SelectedIndex = 0
            End If
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every item of the order that is not EDI-locked into lstItems. Items are grouped by
    ''' order number, and each starts checked with the play image and no confirmed quantity or
    ''' status.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing
        ' The command uses the shared database connection. Reader and command are released in
        ' Finally.
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            lstItems.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            lstItems.Items.Clear()
            lstItems.Groups.Clear()
            ' An empty image size is set before the rows are added.
            lstItems.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
            ' BeginUpdate is paired with EndUpdate in Finally, so the list is released even when
            ' the query fails.
            lstItems.BeginUpdate()
            ' Code, brand and name come from the product's parent row (Skupiny). The name is the
            ' catalogue name joined to Nazev_2, with NULLs as empty. MnozstviCelkem treats NULL
            ' quantities as 0; for example, 10 + 2 - 3 gives 9. Rows with EDILocked set are left
            ' out.
            cmd.CommandText = "SELECT   OBJEDNAVKY_Polozky.ID, " & _
             "                   OBJEDNAVKY.ID as ID_Objednavka, " & _
             "                   OBJEDNAVKY.Cislo_Objednavky , " & _
             "              OBJEDNAVKY_Polozky.ID_Objednavka,  " & _
             "              OBJEDNAVKY_Polozky.ID_Produkt, " & _
             "             OBJEDNAVKY_Polozky.ID_SkladKarta,  " & _
             "             isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) as ID_Typ, " & _
             "             Skupiny.Kod_Zbozi,  " & _
             "              Skupiny.TecDoc_BrandName as Znacka, " & _
             "             isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as Nazev,  " & _
             "              OBJEDNAVKY_Polozky.Cizi_Kod,  " & _
             "              OBJEDNAVKY_Polozky.Cizi_Nazev ,  " & _
             "              OBJEDNAVKY_Polozky.Cizi_Znacka ,  " & _
             "              OBJEDNAVKY_Polozky.Cizi_Prefix ,  " & _
             "              OBJEDNAVKY_Polozky.Mnozstvi,  " & _
             "              isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici,0) as MnozstviDodavatele ,  " & _
             "             isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0) as Mnozstvi_Odecet ,  " & _
             "              isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) + isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici,0) - isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0) as MnozstviCelkem  " & _
             " FROM      OBJEDNAVKY_Polozky   " & _
             "             LEFT OUTER JOIN  " & _
             "             SKLAD_Produkty ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID  " & _
             "             LEFT OUTER JOIN  " & _
             "             (SELECT ID,Kod_Zbozi, ID_Nazev, Nazev_2,TecDoc_BrandName  FROM SKLAD_Produkty with (nolock)) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID  " & _
             "             LEFT JOIN  " & _
             "             SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
             "                   LEFT JOIN OBJEDNAVKY ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka " & _
             " WHERE   OBJEDNAVKY_Polozky.ID_Objednavka=" & IDObjednavka & " " & _
             "                   AND isnull(EDILocked,0)=0 "

            reader = cmd.ExecuteReader
            Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
            Dim cdodavatele As String
            While reader.Read
                ' Appending "" turns DBNull into an empty string. An order without a number is
                ' grouped under "NA". Each group is created the first time its key appears.
                cdodavatele = Trim(reader("Cislo_Objednavky") & "")
                If cdodavatele = "" Then cdodavatele = "NA"
                If Not lstItems.Groups.Exists(cdodavatele) Then lstItems.Groups.Add(cdodavatele, cdodavatele)
                ' The item key is the order item ID.
                itm = lstItems.Items.Add(reader("ID"))
                itm.Value = Trim(reader("Kod_Zbozi") & "")
                itm.SubItems("vyrobce").Value = Trim(reader("Znacka") & "")
                itm.SubItems("nazev").Value = Trim(reader("Nazev") & "")
                itm.SubItems("objcislo").Value = Trim(reader("Cizi_Kod") & "")
                itm.SubItems("objvyrobce").Value = Trim(reader("Cizi_Znacka") & "")
                itm.SubItems("objprefix").Value = Trim(reader("Cizi_Prefix") & "")
                ' The total quantity goes through cSysnum and is shown with two decimals; 9
                ' becomes "9.00".
                itm.SubItems("pozadavek").Value = Format(Core.NETCore.Database.cSysnum(reader("MnozstviCelkem") & ""), "#0.00")
                ' Confirmed quantity and status start empty for every loaded item.
                itm.SubItems("potvrzeno").Value = DBNull.Value

                itm.SubItems("stav").Value = ""
                itm.Group = lstItems.Groups(cdodavatele)
                ' Every loaded item starts checked.
                itm.CheckState = CheckState.Checked
                itm.Appearance = iAP_Play
            End While
            reader.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether the query succeeds or fails, after the reader may already have been
            ' closed in the Try block.
            Core.NETCore.Database.Close(reader, cmd)
            lstItems.EndUpdate()
        End Try
    End Sub


End Class
