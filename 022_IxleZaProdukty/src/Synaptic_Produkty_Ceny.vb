' Shows and edits the selling prices of one product across the price levels of the regional price
' list picked in cboRegionlaniCenik. The public Nacist(IDPodprodukt, IDKontakt) is the entry
' point: it fills the combo, stores the product, group and contact IDs, reads the discount type,
' loads the header purchase values through NacistNC and the grid through the private Nacist, and
' only then sets Loaded so combo events start reloading. The private Nacist decides read-only
' state and the source product, builds a SQL query whose columns depend on iTypSlevy, loads it
' into Grd and then recomputes each row from NETCore discount data. Toolbar clicks, grid
' double-clicks and combo buttons call Edit, Delete or NETCore price recalculations and then call
' Nacist again, while iReadOnly blocks editing and greys the grid.
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Ixleza.Controls.UI
Imports Ixleza.Controls
Imports Core.Shared.NETCore.Ceny.Prodejni
Imports Core.Shared.NETCore.Ceny.Enums
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Synaptic_Produkty_Ceny

    ''' <summary>
    ''' Contact passed to Nacist, -1 until loaded. When it is not above 0 and the supplier uses
    ''' per-product pricing, the grid is read-only and an error panel is shown.
    ''' </summary>
    Private iIDKontakt As Int32 = -1
    ''' <summary>
    ''' Product whose card is open. NacistNC, UlozitNC, Delete, Edit and the toolbar recalculations
    ''' all read or write prices under this ID.
    ''' </summary>
    Private iIDPodprodukt As Int32 = -1
    ''' <summary>
    ''' ID whose price rows are read and shown in the grid. Nacist sets it to the master product, or
    ''' to the group under global pricing, so it can differ from iIDPodprodukt.
    ''' </summary>
    Private iIDPodproduktRidici As Int32 = -1
    ''' <summary>
    ''' Group of the product, from Produkt.IDSkupina. Used for the supplier price list label, the
    ''' details button and, under global pricing, as the price source.
    ''' </summary>
    Private iIDSkupina As Int32 = -1
    ''' <summary>
    ''' Factor applied to every price column, both inside the SQL text and in the row loop. With the
    ''' default 1 the values pass through unchanged.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' Chooses whether iKurz is applied by multiplying or dividing. The SQL text divides when it is
    ''' False; the row loop tests it on its own.
    ''' </summary>
    Private Divide As Boolean = False
    ''' <summary>
    ''' When True, Edit and Delete exit at once, Set_Tlacitka disables the edit tools and
    ''' InitializeLayout greys the grid text. Nacist only sets it in some branches, so a value can
    ''' survive from the previous reload.
    ''' </summary>
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' False until the public Nacist finishes. The combo handlers check it, so filling and
    ''' selecting the combo during setup does not trigger reloads before the IDs are set.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Selects both the SQL shape and the grid columns: MARZE yields a Rabat_Procenta column,
    ''' PODIL_MARZE yields PodilFirma and PodilZakaznik. Grd_InitializeLayout and Grd_InitializeRow
    ''' reference those columns by name, so the value must match the query that was loaded.
    ''' </summary>
    Private iTypSlevy As TypSlevy = TypSlevy.PODIL_MARZE

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the combo is filled first because GetTypSlevy and every query read its
    ''' SelectedItem, and iIDSkupina must be set before NacistNC uses it for the price list label.
    ''' </summary>
    Public Sub Nacist(ByVal IDPodprodukt As Int32, ByVal IDKontakt As Int32)
        ' Later code dereferences cboRegionlaniCenik.SelectedItem, so an item must be selected
        ' after this call.
        NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionlaniCenik, -1)
        iIDKontakt = IDKontakt
        iIDPodprodukt = IDPodprodukt
        iIDSkupina = NETCore.Produkty.Produkt.IDSkupina(iIDPodprodukt)

        'Typ slevy u cenove hladiny se muze menit
        'v pripade, ze karta spada pod dodavatele, kde se muze nastavit typ slevy u hladin
        iTypSlevy = NETCore.Ceny.Prodejni.Produktove.GetTypSlevy(iIDPodprodukt, iIDKontakt, cboRegionlaniCenik.SelectedItem.DataValue)

        ' Shown here by default; the private Nacist hides it again when the supplier uses global
        ' pricing.
        Me.ChkIndicCenyExtra.Visible = True
        Me.CtlPriceLocker1.InitControl(Me.iIDPodprodukt)

        ' The header values are loaded before the grid. The grid reads purchase prices through
        ' NETCore on its own, so it does not depend on the labels.
        NacistNC()
        Nacist()

        ' Without a contact the flag is forced to True. If the assignment changes the state and
        ' the control raises CheckedChanged, the handler below writes the value back and reloads
        ' the grid, because that handler does not check Loaded.
        If iIDKontakt > 0 Then Me.ChkIndicCenyExtra.Checked = NETCore.Produkty.Produkt.ExtraIndividualniCeny(iIDPodprodukt) Else ChkIndicCenyExtra.Checked = True

        ' From here on, combo navigation and value changes reload the grid.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the product row by ID and fills the header: stock card prices, fixed purchase price,
    ''' supplier price list price and its currency, and the disable-discount checkbox. If no row is
    ''' found, none of these controls are touched.
    ''' </summary>
    Public Sub NacistNC()
        Dim SQL1 As New SqlClient.SqlCommand("SELECT * from SKLAD_Produkty with (nolock) where ID=" & Me.iIDPodprodukt, NETCore.Database.Connection)
        Dim drV1 As SqlClient.SqlDataReader = Nothing
        Try
            drV1 = SQL1.ExecuteReader
            If drV1.Read Then
                ' Looks up the stock card for the warehouse of the current session. A negative ID
                ' means there is no card, so both stock labels show "?".
                Dim IDKarty As Int32 = NETCore.Warehouse.SkladoveKarty.Karta.GetID(Me.iIDPodprodukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
                If IDKarty >= 0 Then
                    Me.lblCena_Skladova.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(IDKarty), "# ### ##0.000")
                    Me.lblCena_PosledniNakup.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(IDKarty), "# ### ##0.000")
                Else
                    Me.lblCena_PosledniNakup.Text = "?"
                    Me.lblCena_Skladova.Text = "?"
                End If
                ' Appending "" turns a DBNull column into an empty string before conversion. If
                ' nmPevnyNakup raises ValueChanged for code changes, its handler below writes this
                ' value straight back as the product's purchase price.
                Me.nmPevnyNakup.Value = NETCore.Database.cSysnum(drV1("Cena_Nakupni") & "")

                ' The same currency code is copied to all three purchase-side labels.
                nmPevnyNakup_Mena.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
                lblCena_PosledniNakup_Mena.Text = Me.nmPevnyNakup_Mena.Text
                lblCena_Skladova_Mena.Text = Me.nmPevnyNakup_Mena.Text

                ' Price list price for the group and contact. Its currency comes from the
                ' partner's price list on the next line, so it can differ from the other labels.
                Me.lblCena_Cenik.Text = Format(NETCore.Partneri.Dodavatel.Cenik.Cena(Me.iIDSkupina, Me.iIDKontakt), "# ### ##0.00")
                Me.lblCena_Cenik_Mena.Text = NETCore.WorldRegions.Currency.Currency(NETCore.Partneri.Partner.IDCurrencyPriceList(Me.iIDKontakt)).Zkratka

                ' Only a stored value of exactly 1 checks the box. Null, 0 or any other number
                ' leaves it unchecked, which matches the 1/0 that UlozitNC writes.
                chkZakazatSlevy.Checked = IIf(Val(drV1("Price_DisableDiscount") & "") = 1, True, False)
            End If
            drV1.Close()
        Catch ex As Exception
            ' Errors are reported through the handler and not rethrown, so the header can stay
            ' partly filled.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(drV1, SQL1)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fixed purchase price and the disable-discount flag from the header back to the
    ''' product row, the counterpart of NacistNC. Failures are reported through the handler and not
    ''' returned to the caller.
    ''' </summary>
    Public Sub UlozitNC()
        Dim SQL1 As New SqlClient.SqlCommand
        SQL1.Connection = NETCore.Database.Connection
        Try
            ' The values are concatenated into the SQL text, with the number formatted by cSQLnum
            ' and the checkbox turned into 1 or 0.
            SQL1.CommandText = "UPDATE         SKLAD_Produkty " & _
                               "SET            Cena_Nakupni=" & NETCore.Database.cSQLnum(nmPevnyNakup.Value) & ", " & _
                               "               Price_DisableDiscount=" & IIf(Me.chkZakazatSlevy.Checked = True, 1, 0) & " " & _
                               "WHERE          ID=" & Me.iIDPodprodukt
            SQL1.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(SQL1)
        End Try
    End Sub

    ''' <summary>
    ''' Decides read-only state, the info panel and the price source ID, builds the query for the
    ''' current discount type, loads it into Grd and then overwrites row values computed from
    ''' GetBaseDiscount. It is called again after every edit, delete, recalculation and area change.
    ''' </summary>
    Private Sub Nacist()
        Try
            'Ziskani nastaveni cen pro podprodukt
            If Zakaznika.GlobalniCenovaPolitika(Me.iIDKontakt) = False Then
                Me.ChkIndicCenyExtra.Visible = True
                Me.UltraToolbarsManager1.Visible = True

                'Podprodukt, ktery je osekan o konfiguraci dodavatele, konfiguraci ceniku a sdili ceny pro vsechny dodavatele
                Me.iIDPodproduktRidici = NETCore.Produkty.UI.GetMasterProductID(Me.iIDPodprodukt)

                'Rozhodnuti, co se stane s Informacnim panelem
                If Me.iIDKontakt > 0 Then
                    ' A RizeniCeny code that matches none of these cases leaves the panel, the
                    ' checkboxes and iReadOnly as they were. Case 3 also leaves iReadOnly
                    ' unchanged.
                    Select Case NETCore.Produkty.UI.RizeniCeny(Me.iIDPodprodukt)
                        Case -1 'Nelze rozhodnout
                            Me.IxlezaInfoPanel1.InitInfoPanel("Informace", Translator.LocalizedString(945), IxlezaInfoPanel.LabelTypes.Warning, False)
                            Me.iReadOnly = False
                            Me.ChkIndicCenyExtra.Enabled = False
                            Me.chkZakazatSlevy.Enabled = False
                        Case 1
                            Me.IxlezaInfoPanel1.CloseInfoPanel()
                            Me.iReadOnly = False
                        Case 2 'Produkt podrizeny
                            ' Resolved only to name the master supplier in the panel text.
                            Dim iIDKontaktu As Int32 = NETCore.Produkty.UI.GetMasterSupplierID(NETCore.Produkty.Produkt.IDDodavatel(Me.iIDPodprodukt))
                            ' When the master product differs, this card follows another one: the
                            ' grid is read-only but the two checkboxes stay usable. When the card
                            ' is the master itself, the grid is editable and the checkboxes are
                            ' disabled.
                            If Me.iIDPodproduktRidici <> Me.iIDPodprodukt Then
                                Me.ChkIndicCenyExtra.Enabled = True
                                Me.chkZakazatSlevy.Enabled = True
                                Me.iReadOnly = True
                                Me.IxlezaInfoPanel1.InitInfoPanel("Informace", Translator.LocalizedString(947) & ": " & NETCore.Partneri.Partner.Nazev(iIDKontaktu), IxlezaInfoPanel.LabelTypes.Hint, False)
                            Else
                                Me.ChkIndicCenyExtra.Enabled = False
                                Me.chkZakazatSlevy.Enabled = False
                                Me.iReadOnly = False
                                Me.IxlezaInfoPanel1.InitInfoPanel("Informace", Translator.LocalizedString(948) & " (" & NETCore.Partneri.Partner.Nazev(iIDKontaktu) & ") " & Translator.LocalizedString(949), IxlezaInfoPanel.LabelTypes.Hint, False)
                            End If
                        Case 3
                            Me.IxlezaInfoPanel1.InitInfoPanel("Informace", Translator.LocalizedString(946), IxlezaInfoPanel.LabelTypes.Warning, False)
                            Me.ChkIndicCenyExtra.Enabled = True
                            Me.chkZakazatSlevy.Enabled = True
                    End Select
                Else
                    ' A card without a supplier is read-only. The enabled state of the checkboxes
                    ' is not changed in this branch.
                    Me.IxlezaInfoPanel1.InitInfoPanel("Informace", "Karta nemá dodavatele. Nelze provádět žádné úpravy.", IxlezaInfoPanel.LabelTypes.[Error], False)
                    Me.iReadOnly = True
                End If
            Else
                ' Under global pricing the grid is read-only and shows the group's prices.
                Me.iReadOnly = True
                ' Overrides the discount type read in the public Nacist with the group's type for
                ' contact -1. This happens before the query is built, so the columns follow the
                ' group.
                Me.iTypSlevy = NETCore.Ceny.Prodejni.Produktove.GetTypSlevy(Me.iIDSkupina, -1, cboRegionlaniCenik.SelectedItem.DataValue)

                Me.ChkIndicCenyExtra.Visible = False
                Me.UltraToolbarsManager1.Visible = False
                Me.iIDPodproduktRidici = NETCore.Produkty.Produkt.IDSkupina(Me.iIDPodprodukt)
                Me.IxlezaInfoPanel1.CloseButton = False
                Me.IxlezaInfoPanel1.InitInfoPanel("INFO", "Pro dodavatele této karty se užívá globální cenová politika. Cenové nastavení lze provést pouze v kartě skupiny (katalogové kartě).", IxlezaInfoPanel.LabelTypes.Hint, False)
                Me.chkZakazatSlevy.Visible = False
            End If

            ' Both values are computed once for the source ID and area and used both inside the
            ' SQL text and in the row loop below.
            Dim NakupniCena As Double = NETCore.Ceny.Nakupni.Produktove.NakupniCena(Me.iIDPodproduktRidici)
            Dim PultovaCena As Double = NETCore.Ceny.Prodejni.Produktove.PultovaCena(Me.iIDPodproduktRidici, Me.cboRegionlaniCenik.SelectedItem.DataValue)

            Dim SQL As String = ""
            ' MARZE query: @CenaPult is the stored selling price of level 0 for the area. Each
            ' price level is left-joined to its stored row, so a level without a row gets nulls.
            ' Marze is the percentage above purchase price, for example purchase 80 and stored 100
            ' give (100/80)*20 = 25; a purchase price of 0 gives 0.
            If Me.iTypSlevy = TypSlevy.MARZE Then
                SQL = "DECLARE @CenaPult decimal(19,5); SET @CenaPult = (SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & Me.iIDPodproduktRidici & " AND ID_Hladina=0 AND isnull(ID_Area,-1)=" & cboRegionlaniCenik.SelectedItem.DataValue & ")              " & _
                    "                " & _
                    "                " & _
                    "                " & _
                    "                " & _
                    "SELECT				GLOBAL_Cenovehladiny.ID,  " & _
                    "					0 as IsDynamic, " & _
                    "					'' as DynamicImg, " & _
                    "					GLOBAL_Cenovehladiny.Nazev,  " & _
                    "					" & _
                    "					0.000 as Nakupni_Cena,   " & _
                    "					CASE WHEN " & NETCore.Database.cSQLnum(NakupniCena) & " > 0.0 THEN (100.00 / " & NETCore.Database.cSQLnum(NakupniCena) & ") * (SKLAD_Produkty_Ceny.Cena_Prodejni - " & NETCore.Database.cSQLnum(NakupniCena) & ") ELSE 0.0 END as Marze,   " & _
                    "					" & _
                    "					@CenaPult " & IIf(Me.Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Pultova_Cena,   " & _
                    "					SKLAD_Produkty_Ceny.Rabat_Procenta ,  " & _
                    "					SKLAD_Produkty_Ceny.Rabat_Castka " & IIf(Me.Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Rabat_Castka ,  " & _
                    "					SKLAD_Produkty_Ceny.Cena_Prodejni " & IIf(Me.Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Prodejni_Cena,  " & _
                    "					'" & NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena " & _
                    "FROM				GLOBAL_Cenovehladiny  " & _
                    "					LEFT JOIN " & _
                    "					(" & _
                    "					SELECT	Rabat_Procenta, " & _
                    "							Rabat_Castka, " & _
                    "							Cena_Prodejni, " & _
                    "							ID_Hladina  " & _
                    "					FROM	SKLAD_Produkty_Ceny with (nolock) " & _
                    "					WHERE	ID_Produkt=" & Me.iIDPodproduktRidici & " AND " & _
                    "							isnull(ID_Area,-1)=" & cboRegionlaniCenik.SelectedItem.DataValue & _
                    "					) SKLAD_Produkty_Ceny ON GLOBAL_Cenovehladiny.ID = SKLAD_Produkty_Ceny.ID_Hladina " & _
                    "ORDER BY			GLOBAL_Cenovehladiny.ID "
            ElseIf Me.iTypSlevy = TypSlevy.PODIL_MARZE Then
                ' PODIL_MARZE query: a UNION whose two SELECTs must keep identical columns in the
                ' same order. Level 0 keeps its stored price with both shares 0. Levels above 0
                ' derive their price as purchase + (counter - purchase)/100 * Rabat_Procenta. For
                ' example purchase 80, counter 120 and 25 give 90, Rabat_Castka 30, PodilZakaznik
                ' 75 and Marze (100/80)*10 = 12.5.
                SQL = "DECLARE @CenaPult decimal(19,5); SET @CenaPult = (SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & Me.iIDPodproduktRidici & " AND ID_Hladina=0 AND isnull(ID_Area,-1)=" & Me.cboRegionlaniCenik.SelectedItem.DataValue & ")              " & _
                    "                " & _
                    "                " & _
                    "SELECT			GLOBAL_Cenovehladiny.ID,  " & _
                    "				0 as IsDynamic, " & _
                    "				'' as DynamicImg, " & _
                    "               GLOBAL_Cenovehladiny.Nazev,  " & _
                    "               " & _
                    "               0.000 as Nakupni_Cena,   " & _
                    "               CASE WHEN " & NETCore.Database.cSQLnum(NakupniCena) & " > 0.0 THEN (100.00 / " & NETCore.Database.cSQLnum(NakupniCena) & ") * (SKLAD_Produkty_Ceny.Cena_Prodejni - " & NETCore.Database.cSQLnum(NakupniCena) & ") ELSE 0.0 END as Marze,   " & _
                    "               " & _
                    "               @CenaPult " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Pultova_Cena,   " & _
                    "               0.00 as PodilFirma ,  " & _
                    "               0.00 as PodilZakaznik,  " & _
                    "               SKLAD_Produkty_Ceny.Rabat_Castka " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Rabat_Castka,  " & _
                    "               SKLAD_Produkty_Ceny.Cena_Prodejni " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Prodejni_Cena,  " & _
                    "                '" & NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena " & _
                    "                " & _
                    "FROM			GLOBAL_Cenovehladiny  " & _
                    "               LEFT JOIN " & _
                    "				(" & _
                    "				SELECT	Rabat_Procenta, " & _
                    "						Rabat_Castka, " & _
                    "						Cena_Prodejni, " & _
                    "						ID_Hladina  " & _
                    "				FROM	SKLAD_Produkty_Ceny with (nolock) " & _
                    "				WHERE	ID_Produkt=" & Me.iIDPodproduktRidici & " AND " & _
                    "						isnull(ID_Area,-1)=" & Me.cboRegionlaniCenik.SelectedItem.DataValue & _
                    "				) SKLAD_Produkty_Ceny  " & _
                    "               ON GLOBAL_Cenovehladiny.ID = SKLAD_Produkty_Ceny.ID_Hladina " & _
                    "WHERE			GLOBAL_Cenovehladiny.ID=0        " & _
                    "UNION                " & _
                    "SELECT			GLOBAL_Cenovehladiny.ID,  " & _
                    "				0 as IsDynamic, " & _
                    "				'' as DynamicImg, " & _
                    "               GLOBAL_Cenovehladiny.Nazev,  " & _
                    "               " & _
                    "               0.000 as Nakupni_Cena,   " & _
                    "               CASE WHEN " & NETCore.Database.cSQLnum(NakupniCena) & " > 0.0 THEN (100.00 / " & NETCore.Database.cSQLnum(NakupniCena) & ") * ((" & NETCore.Database.cSQLnum(NakupniCena) & " + (((@CenaPult - " & NETCore.Database.cSQLnum(NakupniCena) & ") / 100) * SKLAD_Produkty_Ceny.Rabat_Procenta)) - " & NETCore.Database.cSQLnum(NakupniCena) & ") ELSE 0.0 END as Marze,   " & _
                    "               " & _
                    "               @CenaPult " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Pultova_Cena,   " & _
                    "               SKLAD_Produkty_Ceny.Rabat_Procenta    as PodilFirma,  " & _
                    "               100.00 - SKLAD_Produkty_Ceny.Rabat_Procenta as PodilZakaznik, " & _
                    "               (@CenaPult - (" & NETCore.Database.cSQLnum(NakupniCena) & " + (((@CenaPult - " & NETCore.Database.cSQLnum(NakupniCena) & ") / 100) * SKLAD_Produkty_Ceny.Rabat_Procenta))) " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & " as Rabat_Castka,  " & _
                    "               (" & NETCore.Database.cSQLnum(NakupniCena) & " + (((@CenaPult - " & NETCore.Database.cSQLnum(NakupniCena) & ") / 100) * SKLAD_Produkty_Ceny.Rabat_Procenta)) " & IIf(Divide = False, " / " & iKurz & " ", " * " & iKurz & " ") & "  as Prodejni_Cena,  " & _
                    "               '" & NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena " & _
                    "               " & _
                    "FROM			GLOBAL_Cenovehladiny  " & _
                    "               LEFT JOIN " & _
                    "				(" & _
                    "				SELECT	Rabat_Procenta, " & _
                    "						Rabat_Castka, " & _
                    "						Cena_Prodejni, " & _
                    "						ID_Hladina  " & _
                    "				FROM	SKLAD_Produkty_Ceny with (nolock) " & _
                    "				WHERE	ID_Produkt=" & Me.iIDPodproduktRidici & " AND " & _
                    "						isnull(ID_Area,-1)=" & Me.cboRegionlaniCenik.SelectedItem.DataValue & _
                    "				) SKLAD_Produkty_Ceny  " & _
                    "               ON GLOBAL_Cenovehladiny.ID = SKLAD_Produkty_Ceny.ID_Hladina " & _
                    "WHERE			GLOBAL_Cenovehladiny.ID > 0        " & _
                    "ORDER BY       GLOBAL_Cenovehladiny.ID "
            End If
            Me.Grd.LoadData(SQL, False)
            ' Every loaded row is rewritten in place. Levels above 0 get their prices recomputed
            ' from GetBaseDiscount, and level 0 only gets the purchase price, discount columns and
            ' IsDynamic.
            For Each r As DataRow In Me.Grd.iDataSet.Tables(0).Rows
                r.BeginEdit()
                Dim iIDHladina As Int32 = r("ID")
                Dim bizCenaProduktu As Zakaznika.BaseDiscountInfo = Zakaznika.GetBaseDiscount(Me.iIDPodproduktRidici, Me.iIDKontakt, iIDHladina, Me.cboRegionlaniCenik.SelectedItem.DataValue, -1)
                ' Stored as 1 or 0; Grd_InitializeRow uses it to choose the static or dynamic icon
                ' and row style.
                r("IsDynamic") = IIf(bizCenaProduktu.IsDynamic, 1, 0)

                ' MARZE takes DiscountPercent off the counter price. For example counter 200 and
                ' 10 give 200 - 20 = 180, Rabat_Castka 20, and with purchase 150 Marze is
                ' (100/150)*30 = 20 when iKurz is 1.
                If Me.iTypSlevy = TypSlevy.MARZE Then
                    r("Rabat_Procenta") = bizCenaProduktu.DiscountPercent
                    If Divide = True Then
                        r("Nakupni_Cena") = NakupniCena / iKurz
                        If iIDHladina > 0 Then
                            r("Prodejni_Cena") = (PultovaCena - ((PultovaCena / 100.0) * bizCenaProduktu.DiscountPercent)) / iKurz
                            r("Pultova_Cena") = PultovaCena / iKurz
                            r("Rabat_Castka") = (r("Pultova_Cena") - r("Prodejni_Cena")) / iKurz
                            ' A purchase price of 0 sets Marze to 100 instead of dividing by zero.
                            ' The SQL shows 0 in that case, so level 0 shows 0 while the levels
                            ' above it show 100.
                            If NakupniCena > 0.0 Then
                                r("Marze") = (100.0 / NakupniCena) * (r("Prodejni_Cena") - NakupniCena)
                            Else
                                r("Marze") = 100.0
                            End If
                        End If
                    Else
                        r("Nakupni_Cena") = NakupniCena * iKurz
                        If iIDHladina > 0 Then
                            r("Prodejni_Cena") = (PultovaCena - ((PultovaCena / 100.0) * bizCenaProduktu.DiscountPercent)) / iKurz
                            r("Pultova_Cena") = PultovaCena * iKurz
                            r("Rabat_Castka") = (r("Pultova_Cena") - r("Prodejni_Cena")) * iKurz
                            If NakupniCena > 0.0 Then
                                r("Marze") = (100.0 / NakupniCena) * (r("Prodejni_Cena") - NakupniCena)
                            Else
                                r("Marze") = 100.0
                            End If
                        End If
                    End If
                ElseIf Me.iTypSlevy = TypSlevy.PODIL_MARZE Then
                    ' The company share is DiscountPercent and the customer share is the rest of
                    ' 100, for example 30 and 70.
                    r("PodilFirma") = bizCenaProduktu.DiscountPercent
                    r("PodilZakaznik") = 100 - bizCenaProduktu.DiscountPercent
                    If Divide = True Then
                        r("Nakupni_Cena") = NakupniCena / iKurz
                        If iIDHladina > 0 Then
                            ' Same formula as the PODIL_MARZE query: purchase plus DiscountPercent
                            ' of the gap between counter and purchase price. For example purchase
                            ' 50, counter 150 and 40 give 50 + 1*40 = 90.
                            r("Prodejni_Cena") = (NakupniCena + (((PultovaCena - NakupniCena) / 100.0) * bizCenaProduktu.DiscountPercent)) / iKurz
                            r("Pultova_Cena") = PultovaCena / iKurz
                            r("Rabat_Castka") = (r("Pultova_Cena") - r("Prodejni_Cena")) / iKurz
                            If NakupniCena > 0.0 Then
                                r("Marze") = (100.0 / NakupniCena) * (r("Prodejni_Cena") - NakupniCena)
                            Else
                                r("Marze") = 100.0
                            End If
                        End If
                    Else
                        r("Nakupni_Cena") = NakupniCena * iKurz
                        If iIDHladina > 0 Then
                            r("Prodejni_Cena") = (NakupniCena + (((PultovaCena - NakupniCena) / 100.0) * bizCenaProduktu.DiscountPercent)) * iKurz
                            r("Pultova_Cena") = PultovaCena * iKurz
                            r("Rabat_Castka") = (r("Pultova_Cena") - r("Prodejni_Cena")) * iKurz
                            If NakupniCena > 0.0 Then
                                r("Marze") = (100.0 / NakupniCena) * (r("Prodejni_Cena") - NakupniCena)
                            Else
                                r("Marze") = 100.0
                            End If
                        End If
                    End If
                End If
                ' Commits the edits made since BeginEdit, so the rows end up unmodified in the
                ' DataSet.
                r.AcceptChanges()
            Next

            ' The values were written directly into the DataSet, so the grid rows are reloaded to
            ' show them.
            Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        Catch ex As Exception
            ' Errors are reported and the method returns. Rows processed before the failure keep
            ' their recomputed values.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Applied when the grid builds its layout for a loaded query. It names columns that exist only
    ''' for one discount type, so it relies on iTypSlevy still matching the loaded SQL.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' In both queries the first two columns are ID and IsDynamic.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Pultova_Cena").Hidden = True

        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(942)
        If Me.iTypSlevy = TypSlevy.MARZE Then
            e.Layout.Bands(0).Columns("Rabat_Procenta").Header.Caption = Translator.LocalizedString(347)
            e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Rabat_Procenta").Format = "##0.00"
            e.Layout.Bands(0).Columns("Rabat_Procenta").Width = 80
        Else
            e.Layout.Bands(0).Columns("PodilFirma").Header.Caption = "Podíl marže %" & vbNewLine & "(firma)"
            e.Layout.Bands(0).Columns("PodilZakaznik").Header.Caption = "Podíl marže %" & vbNewLine & "(zákazník)"

            e.Layout.Bands(0).Columns("PodilFirma").CellAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Columns("PodilZakaznik").CellAppearance.ForeColor = Color.Crimson

            e.Layout.Bands(0).Columns("PodilFirma").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("PodilFirma").Format = "##0.00"
            e.Layout.Bands(0).Columns("PodilFirma").Width = 80
            e.Layout.Bands(0).Columns("PodilZakaznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("PodilZakaznik").Format = "##0.00"
            e.Layout.Bands(0).Columns("PodilZakaznik").Width = 80
        End If
        e.Layout.Bands(0).Columns("Rabat_Castka").Header.Caption = Translator.LocalizedString(348)
        e.Layout.Bands(0).Columns("Prodejni_Cena").Header.Caption = Translator.LocalizedString(349)
        e.Layout.Bands(0).Columns("Pultova_Cena").Header.Caption = Translator.LocalizedString(350)
        e.Layout.Bands(0).Columns("Nakupni_Cena").Header.Caption = Translator.LocalizedString(351)
        e.Layout.Bands(0).Columns("Marze").Header.Caption = Translator.LocalizedString(352)

        e.Layout.Bands(0).Columns("Rabat_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Prodejni_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Pultova_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Nakupni_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Rabat_Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Prodejni_Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Pultova_Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Nakupni_Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Marze").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Nazev").Width = 120
        e.Layout.Bands(0).Columns("Rabat_Castka").Width = 80
        e.Layout.Bands(0).Columns("Prodejni_Cena").Width = 80
        e.Layout.Bands(0).Columns("Pultova_Cena").Width = 80
        e.Layout.Bands(0).Columns("Nakupni_Cena").Width = 80
        e.Layout.Bands(0).Columns("Marze").Width = 80

        e.Layout.Bands(0).Columns("Mena").Width = 35
        e.Layout.Bands(0).Columns("Mena").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).Columns("Mena").LockedWidth = True
        e.Layout.Bands(0).Columns("Mena").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

        With e.Layout.Bands(0).Columns("DynamicImg")
            .Header.Caption = ""
            .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Header.Appearance.Image = My.Resources.down_16_a
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
            .Width = 30
            .LockedWidth = True
            .MinWidth = 30
            .MaxWidth = 30
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("Prodejni_Cena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Read when the layout is built, so the grey text reflects iReadOnly at that moment.
        If iReadOnly = True Then
            Me.Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.DarkGray
        Else
            Me.Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Styles each row as it is initialised. Named appearances are created on the first row and
    ''' reused afterwards. The level 0 row gets a light background and a lock image on Marze. Other
    ''' rows get the static or dynamic style from IsDynamic, and a negative margin turns the price
    ''' cells crimson.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Me.Grd.DisplayLayout.Appearances.Exists("ApLocked") = False Then
                Dim apLAp As New Infragistics.Win.Appearance("ApLocked")
                apLAp.Image = My.Resources.Secure16
                apLAp.ImageHAlign = Infragistics.Win.HAlign.Right
                Me.Grd.DisplayLayout.Appearances.Add(apLAp)
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("ApStaticCell") = False Then
                Dim ap As New Infragistics.Win.Appearance("ApStaticCell")
                ap.Image = My.Resources.document_save
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("ApStaticRow") = False Then
                Dim ap As New Infragistics.Win.Appearance("ApStaticRow")
                ap.ForeColor = Color.Black
                ap.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("ApDynamicCell") = False Then
                Dim ap As New Infragistics.Win.Appearance("ApDynamicCell")
                ap.Image = My.Resources.down_16_a
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            If Me.Grd.DisplayLayout.Appearances.Exists("ApDynamicRow") = False Then
                Dim ap As New Infragistics.Win.Appearance("ApDynamicRow")
                ap.ForeColor = Color.DarkGray
                ap.FontData.Bold = Infragistics.Win.DefaultableBoolean.[False]
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            ' Level 0 is the row the queries take @CenaPult from.
            If Val(e.Row.Cells("ID").Value & "") = 0 Then
                e.Row.CellAppearance.BackColor = Color.WhiteSmoke
                ' Checked only for level 0. When it returns True, the Marze cell shows the lock
                ' image from the ApLocked appearance.
                If NETCore.Ceny.Prodejni.Produktove.ZamekMOCMarze(Me.iIDPodproduktRidici) = True Then
                    e.Row.Cells("Marze").Appearance = Me.Grd.DisplayLayout.Appearances("ApLocked")
                End If
            ElseIf NETCore.Database.cSysnum(e.Row.Cells("IsDynamic").Value & "") = 0 Then
                e.Row.Cells("DynamicImg").Appearance = Me.Grd.DisplayLayout.Appearances("ApStaticCell")
                e.Row.Appearance = Me.Grd.DisplayLayout.Appearances("ApStaticRow")
            Else
                e.Row.Cells("DynamicImg").Appearance = Me.Grd.DisplayLayout.Appearances("ApDynamicCell")
                e.Row.Appearance = Me.Grd.DisplayLayout.Appearances("ApDynamicRow")
            End If

            ' Rabat_Procenta exists only in the MARZE query, so it is coloured only for that type.
            ' Any error inside this handler is swallowed, so one bad row does not stop the others.
            If NETCore.Database.cSysnum(e.Row.Cells("Marze").Value & "") < 0.0 Then
                e.Row.Cells("Rabat_Castka").Appearance.ForeColor = Color.Crimson
                If Me.iTypSlevy = TypSlevy.MARZE Then e.Row.Cells("Rabat_Procenta").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Prodejni_Cena").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Marze").Appearance.ForeColor = Color.Crimson
            Else
                e.Row.Cells("Rabat_Castka").Appearance.ForeColor = Color.Black
                If Me.iTypSlevy = TypSlevy.MARZE Then e.Row.Cells("Rabat_Procenta").Appearance.ForeColor = Color.Black
                e.Row.Cells("Prodejni_Cena").Appearance.ForeColor = Color.Black
                e.Row.Cells("Marze").Appearance.ForeColor = Color.Black
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Syncs toolbar tools and combo arrows with the current state. Read-only disables all four
    ''' tools; otherwise Edit and Delete need exactly one selected row. The back arrow is off at the
    ''' first item and the forward arrow at the last, for example 3 items at index 2 gives 2+1 = 3,
    ''' so forward is off.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.iReadOnly = True Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Recount").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("MakePult").SharedProps.Enabled = False
        Else
            If Me.Grd.Selected.Rows.Count = 1 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If
            Me.UltraToolbarsManager1.Tools("Recount").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("MakePult").SharedProps.Enabled = True
        End If
        ' With an empty combo both arrows are disabled.
        If Me.cboRegionlaniCenik.Items.Count = 0 Then
            Me.cboRegionlaniCenik.ButtonsLeft("B").Enabled = False
            Me.cboRegionlaniCenik.ButtonsLeft("F").Enabled = False
        Else
            Me.cboRegionlaniCenik.ButtonsLeft("B").Enabled = True
            Me.cboRegionlaniCenik.ButtonsLeft("F").Enabled = True
            If Me.cboRegionlaniCenik.SelectedIndex + 1 = Me.cboRegionlaniCenik.Items.Count Then Me.cboRegionlaniCenik.ButtonsLeft("F").Enabled = False
            If Me.cboRegionlaniCenik.SelectedIndex = 0 Then Me.cboRegionlaniCenik.ButtonsLeft("B").Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Raised by MakePult after the lock confirmation and before NETCore recomputes the counter and
    ''' level prices.
    ''' </summary>
    Public Event OnMake_PultovaCena()

    ''' <summary>
    ''' Dispatches toolbar tools by key. Every branch that changes stored prices reloads the grid
    ''' afterwards.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "ClearAll"
                If MsgboxTranslated("Opravdu zrušit uložená nastavení?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' The grid is reloaded only when ClearStaticPrices returns True.
                    If NETCore.Ceny.Prodejni.Produktove.ClearStaticPrices(Me.iIDPodprodukt, Me.cboRegionlaniCenik.SelectedItem.DataValue) = True Then
                        Me.Nacist()
                    End If
                End If
            Case "Recount"
                ' A card with a price lock asks for confirmation, and the recalculation runs only
                ' if the user answers Yes.
                If NETCore.Produkty.Produkt.Price_LockedCen(Me.iIDPodprodukt) = True Then
                    If MsgboxTranslated("Karta ma zámek cen. Přesto provést?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If
                ' Recalculates the level prices for the selected area.
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iIDPodprodukt, Me.cboRegionlaniCenik.SelectedItem.DataValue)
                Me.Nacist()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "Aktualizovat"
                Me.Nacist()
            Case "MakePult"
                If NETCore.Produkty.Produkt.Price_LockedCen(Me.iIDPodprodukt) = True Then
                    If MsgboxTranslated("Karta ma zámek cen. Přesto provést?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If
                RaiseEvent OnMake_PultovaCena()
                ' The counter price is recomputed before the level prices, since level prices are
                ' derived from the counter price as the queries and the row loop show.
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Me.iIDPodprodukt, 1, Me.cboRegionlaniCenik.SelectedItem.DataValue)
                NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iIDPodprodukt, Me.cboRegionlaniCenik.SelectedItem.DataValue)
                Me.Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the editor only when exactly one row is selected; any error is ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            If Me.Grd.Selected.Rows.Count = 1 Then Edit()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens Edit_Skupina for the selected level with the product, area and discount type, and
    ''' reloads the grid only when it closes with OK. Errors are shown to the user in a message box.
    ''' </summary>
    Private Sub Edit()
        Try
            If Me.iReadOnly = True Then Exit Sub
            If Me.Grd.Selected.Rows.Count = 1 Then
                ' Passes iIDPodprodukt, not iIDPodproduktRidici.
                Dim f As New Edit_Skupina(Me.iIDPodprodukt, Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.cboRegionlaniCenik.SelectedItem.DataValue, False, Me.iTypSlevy)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.Nacist()
                End If
            End If
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stored price row for the selected level and area after confirmation, then
    ''' reloads the grid. The grid allows single row selection, so only the first selected row is
    ''' used.
    ''' </summary>
    Private Sub Delete()
        If Me.iReadOnly = True Then Exit Sub
        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub
        If MsgboxTranslated(Translator.LocalizedString(847), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' isnull(ID_Area,-1) matches the load query, so an area value of -1 targets rows stored
        ' with a null area.
        Dim SQL1 As New SqlClient.SqlCommand("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID_Produkt AND " & _
                                                "       ID_Hladina=@ID_Hladina AND isnull(ID_Area,-1)=@ID_Area", NETCore.Database.Connection)
        SQL1.Parameters.AddWithValue("@ID_Produkt", Me.iIDPodprodukt)
        SQL1.Parameters.AddWithValue("@ID_Hladina", Me.Grd.Selected.Rows(0).Cells("ID").Value)
        SQL1.Parameters.AddWithValue("@ID_Area", Me.cboRegionlaniCenik.SelectedItem.DataValue)
        ' There is no Try here, so a database error propagates to the ToolClick handler.
        SQL1.ExecuteNonQuery()
        Me.Nacist()
    End Sub


    ''' <summary>
    ''' Tool states depend on the selection, so they are refreshed after mouse selection and, on the
    ''' next handler, after keyboard selection.
    ''' </summary>
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' F and B step through the combo within bounds. The index change raises ValueChanged, and that
    ''' handler reloads the grid.
    ''' </summary>
    Private Sub cboRegionlaniCenik_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboRegionlaniCenik.EditorButtonClick
        If Me.Loaded = False Then Exit Sub
        Select Case e.Button.Key
            Case "F"
                If Me.cboRegionlaniCenik.SelectedIndex + 1 < Me.cboRegionlaniCenik.Items.Count Then
                    Me.cboRegionlaniCenik.SelectedIndex += 1
                End If
                Me.Set_Tlacitka()
            Case "B"
                If Me.cboRegionlaniCenik.SelectedIndex > 0 Then
                    Me.cboRegionlaniCenik.SelectedIndex -= 1
                End If
                Me.Set_Tlacitka()
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the grid for the newly selected area, but only once the initial load has finished.
    ''' </summary>
    Private Sub cboRegionlaniCenik_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRegionlaniCenik.ValueChanged
        If Me.Loaded = False Then Exit Sub
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Stores the flag on the product immediately and reloads the grid. Loaded is not checked, so
    ''' this also runs when the public Nacist sets the box.
    ''' </summary>
    Private Sub ChkIndicCenyExtra_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkIndicCenyExtra.CheckedChanged
        NETCore.Produkty.Produkt.ExtraIndividualniCeny(Me.iIDPodprodukt) = Me.ChkIndicCenyExtra.Checked
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Writes the purchase price through NETCore on every change, without waiting for UlozitNC.
    ''' </summary>
    Private Sub nmPevnyNakup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmPevnyNakup.ValueChanged
        NETCore.Ceny.Nakupni.Produktove.NakupniCena(Me.iIDPodprodukt) = nmPevnyNakup.Value
    End Sub

    Private Sub btnDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        NETCore.BI.IUI.IFC.ShowUIStockItemInfo(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, iIDSkupina, False)
    End Sub
End Class
