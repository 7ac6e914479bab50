' Shows the items of one received document or delivery note in a list view and flags each one
' whose purchase price, quantity or retail price is missing or inconsistent. The constructor
' stores the record ID and the display type, and the Load handler then calls Nacist. Nacist reads
' the items in two passes over the same filter: first a row count to size the progress bar, then a
' detailed query whose rows become list items. Each item keeps its product group ID in Tag, so a
' double-click can open that group for editing.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListView
Imports System.Reflection
Imports InterfaceDefinition.RALMETEC
Imports Core.Shared.NETCore.Ceny

Public Class frmValidacePolozek

    ''' <summary>
    ''' Picks which foreign key filters the item queries: Doklad filters on ID_Doklad and DodaciList
    ''' filters on ID_DodaciList. Any other value adds no WHERE clause, so every item row would be
    ''' counted and listed.
    ''' </summary>
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad

    ''' <summary>
    ''' Nastaveni/vraceni ID dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Private iIDDoklad As Integer = -1


#Region "Konstruktory / Destruktory"

    ''' <summary>
    ''' Both values must be stored here, before Load fires, because Nacist reads them and takes no
    ''' parameters.
    ''' </summary>
    Public Sub New(ByVal IDDoklad As Integer, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek)

        ' This call is required by the designer.
        InitializeComponent()

        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni

        ' Add any initialization after the InitializeComponent() call.


    End Sub

#End Region

    ''' <summary>
    ''' Najit vsechny polozky pole
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()

        ''Reset
        lstValidace.Items.Clear()

        ' The command and reader are declared outside the Try so that the Finally block can close
        ' them whether or not loading fails.
        Dim cmd As New SqlCommand
        Dim dr As SqlDataReader

        Try

            Dim pocet As Integer = 0
            cmd.Connection = Core.NETCore.Database.Connection

            ' The count is only used as the progress bar maximum, so it repeats the same WHERE
            ' rule as the detail query below.
            cmd.CommandText = "SELECT Count(ID)  FROM DOKLADY_Polozky "

            If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad Then
                cmd.CommandText += " WHERE      DOKLADY_Polozky.ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList Then
                cmd.CommandText += " WHERE      DOKLADY_Polozky.ID_DodaciList=" & iIDDoklad
            End If

            ' Appending an empty string lets Val turn a null scalar into 0 instead of failing.
            pocet = Val(cmd.ExecuteScalar & "")


            ' Fakturovana_Polozka shows code, brand and name for type 1 items and the foreign name
            ' for other types. For items not yet received, the stock quantity is the received
            ' quantity minus reservations, or NULL if nothing is left: 10 received with 4 reserved
            ' gives 6 to stock and 4 to customers. Once an item is received, the stored customer
            ' quantity is used instead. Each account column keeps characters 9 to 14 of the
            ' account code, or '000000' when it is null.
            cmd.CommandText = "SELECT     DOKLADY_Polozky.ID, " & _
            "            DOKLADY_Polozky.ID_Doklad, " & _
            "            DOKLADY_Polozky.ID_Zaloha, " & _
            "            DOKLADY_Polozky.ID_DodaciList, " & _
            "            DOKLADY_Polozky.ID_Prijemka, " & _
            "            DOKLADY_Polozky.ID_Produkt, " & _
            "            DOKLADY_Polozky.ID_Skupina, " & _
            "            DOKLADY_Polozky.ID_SkladKarta, " & _
            "            DOKLADY_Polozky.ID_DruhPohybu , " & _
            "            DOKLADY_Polozky.ID_MJednotka, " & _
            "           DOKLADY_Polozky.ID_DPH , " & _
            "            DOKLADY_Polozky.ID_Typ , " & _
            "            DOKLADY_Polozky.PrijmoutNaSklad , " & _
            "           DOKLADY_Polozky.PrijmutoNaSklad , " & _
            "            '' as Zamek , " & _
            "           '' as Naskladneni , " & _
            "            DOKLADY_Polozky_Typy.Nazev as TypPolozky , " & _
            "            CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN isnull(Skupiny.Kod_Zbozi,'') + ' (' + isnull(Skupiny.TecDoc_BrandName,'') + ') - ' + isnull(SKLAD_CIS_Nazvy.Nazev,'') ELSE isnull(DOKLADY_Polozky.Cizi_Nazev,'') END as Fakturovana_Polozka , " & _
            "           Produkty.Kod_Zbozi as CisloProduktu, " & _
            "           Skupiny.Kod_Zbozi as CisloSkupiny, " & _
            "           Skupiny.TecDoc_BrandName as Znacka , " & _
            "           isnull(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2,'')  as Nazev , " & _
            "            ltrim(isnull(DOKLADY_Polozky.Cizi_Kod,'') + ' ' + isnull(DOKLADY_Polozky.Cizi_Nazev,'')) as Fakturovana_Polozka_Cizi , " & _
            "           CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN DOKLADY_Polozky.Cizi_Kod ELSE '' END as Cizi_Kod , " & _
            "           CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN DOKLADY_Polozky.Cizi_Nazev ELSE '' END as Cizi_Nazev , " & _
            "           DOKLADY_Polozky.Mnozstvi_Prijem , " & _
            "            CASE WHEN isnull(PrijmutoNaSklad,0)=0 THEN CASE WHEN DOKLADY_Polozky.Mnozstvi_Prijem - isnull(Rezervace.MJRezervace,0.0)   > 0 THEN  DOKLADY_Polozky.Mnozstvi_Prijem - isnull(Rezervace.MJRezervace,0.0) ELSE NULL END ELSE DOKLADY_Polozky.Mnozstvi_Prijem - DOKLADY_Polozky.Mnozstvi_Zakaznici END as Mnozstvi_NaSklad, " & _
            "           CASE WHEN isnull(PrijmutoNaSklad,0)=0 THEN CASE WHEN isnull(Rezervace.MJRezervace,0.0)  > 0 THEN  isnull(Rezervace.MJRezervace,0.0) ELSE NULL END ELSE DOKLADY_Polozky.Mnozstvi_Zakaznici END as Mnozstvi_Zakaznici, " & _
            "           a_Ciselnik.Val_3 AS MJ_Zkratka , " & _
            "            DOKLADY_Polozky.Cena_MJ , " & _
            "           DOKLADY_Polozky.Cena_Celkem, " & _
            "           DOKLADY_Polozky.Cena_MJ_Cizi , " & _
            "            DOKLADY_Polozky.Cena_Celkem_Cizi, " & _
            "           DOKLADY_Polozky.Sleva_Procenta, " & _
            "           DOKLADY_Polozky.Sleva_Castka, " & _
            "           DOKLADY_Polozky.Sleva_Castka_Cizi, " & _
            "           DOKLADY_Polozky.Cena_MJ_PoSleve, " & _
            "           DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi, " & _
            "           DOKLADY_Polozky.Cena_Celkem_PoSleve, " & _
            "           DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi, " & _
            "           DOKLADY_Polozky.Kurz , " & _
            "            DOKLADY_Polozky.DPHSazba,  " & _
            "           DOKLADY_DodaciListy.Cislo_Dokladu as DodaciList,  " & _
            "            isnull(SUBSTRING(UCT_Ucet_MD,9,6),'000000') as UcetMD , " & _
            "           isnull(SUBSTRING(UCT_Ucet_DL,9,6),'000000') as UcetDL,  " & _
            "            isnull(SUBSTRING(UCT_Ucet_DPH_MD,9,6),'000000') as UcetMD_DPH , " & _
            "           isnull(SUBSTRING(UCT_Ucet_DPH_DL,9,6),'000000') as UcetDL_DPH, " & _
            "             CASE WHEN PrijmutoNaSklad=1 THEN isnull(SUBSTRING(UCT_Ucet_PV_MD,9,6),'000000') ELSE '<není příjem>' END as UcetMD_PV , " & _
            "           CASE WHEN PrijmutoNaSklad=1 THEN isnull(SUBSTRING(UCT_Ucet_PV_DL,9,6),'000000') ELSE '<není příjem>' END as UcetDL_PV,  " & _
            "            Rezervace.MJRezervace, " & _
            "    		PSkupiny.Nazev as PSkupina, " & _
            "    		PPodSkupiny.Nazev as PPodskupina" & _
            " FROM       DOKLADY_Polozky with (nolock) " & _
            "           LEFT JOIN " & _
            "           DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky_Typy.ID=DOKLADY_Polozky.ID_Typ " & _
            "           LEFT  JOIN " & _
            "           SKLAD_Produkty with (nolock) ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty.ID " & _
            "           LEFT JOIN " & _
            "           std_Produkty with (nolock) ON std_Produkty.ID = SKLAD_Produkty.ID_Parent " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
            "           LEFT JOIN " & _
            "           DOKLADY DOKLADY_DodaciListy with (nolock) ON DOKLADY_Polozky.ID_DodaciList = DOKLADY_DodaciListy.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT ID, TecDoc_BrandName, Nazev_2, ID_Nazev, Kod_Zbozi,ID_Skupina, ID_Podskupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON DOKLADY_Polozky.ID_Skupina = Skupiny.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT ID,  Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON DOKLADY_Polozky.ID_Produkt = Produkty.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_ProduktoveSkupiny PSkupiny with (nolock) ON PSkupiny.ID=Skupiny.ID_Skupina " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_ProduktoveSkupiny PPodSkupiny with (nolock) ON PPodSkupiny.ID=Skupiny.ID_Podskupina " & _
            "           LEFT JOIN " & _
            "           (SELECT Sum (isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJRezervace , SKLAD_Produkty.ID_Parent as ID_Skupina FROM (SELECT MJ_Rezervace,ID_Produkt FROM SKLAD_Karty with (nolock)  WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " & _
            " GROUP BY SKLAD_Produkty.ID_Parent) " & _
            " Rezervace ON Rezervace.ID_Skupina = CASE WHEN DOKLADY_Polozky.ID_Skupina > 0 THEN DOKLADY_Polozky.ID_Skupina ELSE -999 END "


            ' This must match the filter used for the count, or the progress bar maximum would not
            ' reflect the rows being read.
            If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklad Then
                cmd.CommandText += " WHERE      DOKLADY_Polozky.ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList Then
                cmd.CommandText += " WHERE      DOKLADY_Polozky.ID_DodaciList=" & iIDDoklad
            End If

            dr = cmd.ExecuteReader


            Dim iPoradi As Integer = 0

            ' Value is set before each increment, so it runs from 0 to pocet - 1.
            pg1.Maximum = pocet
            pg1.Visible = True
            Do While dr.Read()

                pg1.Value = iPoradi

                ' Lets the form repaint and the progress bar advance while a long reader loop runs
                ' on the UI thread.
                Application.DoEvents()

                ' The item key is the row ID. The text is set after Add, once the item belongs to
                ' the list.
                Dim lstItem As New UltraListViewItem(dr("ID"))

                lstValidace.Items.Add(lstItem)

                lstItem.Value = Trim(dr("Fakturovana_Polozka") & "")

                lstItem.SubItems("Skupina").Value = Trim(dr("PSkupina") & "")

                lstItem.SubItems("Podskupina").Value = Trim(dr("PPodskupina") & "")

                ' The group ID is stored here for the double-click handler. A null group becomes 0
                ' through Val.
                lstItem.Tag = CInt(Val(dr("ID_Skupina") & ""))

                Dim iMnozstvi As Double = Core.NETCore.Database.cSysnum(dr("Mnozstvi_Prijem") & "")

                lstItem.SubItems("Mnozstvi").Value = Format(iMnozstvi, "#0.00")

                Dim iNC As Double = Core.NETCore.Database.cSysnum(dr("Cena_MJ_PoSleve") & "")
                lstItem.SubItems("NC").Value = Format(iNC, "# ### ##0.00")

                ' Looks up the selling price for the row's product; only CenaPultova is used
                ' below.
                Dim oCena As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(-1, -1, dr("ID_Produkt"), False)


                Dim iMarze As Double = 0
                ' Margin is the markup over the purchase price in percent, rounded to two decimals
                ' by Format. With a purchase price of 80 and a retail price of 100, it is 100 / 80
                ' * 20 = 25.00. When the purchase price is zero, the division is skipped and the
                ' margin stays 0.
                If iNC <> 0 Then iMarze = Format(100 / iNC * (oCena.CenaPultova - iNC), "#0.00")


                lstItem.SubItems("Marze").Value = Format(iMarze, "# ### ##0.00")

                lstItem.SubItems("MOC").Value = Format(oCena.CenaPultova, "# ### ##0.00")

                ' The checks run independently, and their messages are joined with ", ". A row
                ' with no purchase price and no retail price therefore reports both.
                Dim sReport As String = ""
                If iNC = 0 Then sReport &= "Není uvedena nákupní/skladová cena"
                If iMnozstvi = 0 Then sReport &= IIf(sReport.Length > 0, ", ", "") : sReport &= "Není uvedeno množství"
                If oCena.CenaPultova = 0 Then sReport &= IIf(sReport.Length > 0, ", ", "") : sReport &= "Není nastavena maloobchodní cena"
                ' This comparison only runs when both prices are positive, so a missing price is
                ' reported by its own message and not also as too low.
                If oCena.CenaPultova > 0 And iNC > 0 And oCena.CenaPultova < iNC Then sReport &= IIf(sReport.Length > 0, ", ", "") : sReport &= "Maloobchodní cena je nižší než nákupní"

                ' An empty report means every check passed, and the row gets the OK text and icon.
                If sReport.Length > 0 Then

                    lstItem.SubItems("Informace").Value = sReport
                    lstItem.SubItems("Informace").Appearance.Image = My.Resources.Warning_16

                Else

                    lstItem.SubItems("Informace").Value = "V pořádku"
                    lstItem.SubItems("Informace").Appearance.Image = My.Resources.ok_16

                End If

                ' The counter is incremented only after the row is fully built, so it always
                ' equals the number of rows already added.
                iPoradi += 1

            Loop


        Catch ex As Exception
            ' Any failure in either query or in building the list is passed to the shared handler
            ' with this method's identity. Rows added before the failure stay in the list.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod())

        Finally

            ' This runs on success and on error, so the connection objects are released and the
            ' progress bar is hidden either way.
            Core.NETCore.Database.Close(dr, cmd)
            pg1.Visible = False

        End Try

    End Sub

#Region "Controls"

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        ' The form reports OK to its caller even from this button, so callers cannot tell it apart
        ' from a normal close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub lstValidace_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstValidace.DoubleClick

        'Nacist polozku do editace
        If lstValidace.SelectedItems.Count = 0 Then Exit Sub
        ' Opens the product group stored in the first selected item's Tag. The earlier count check
        ' prevents indexing into an empty selection.
        Core.NETCore.Produkty.Skupina.GetNew.Open(lstValidace.SelectedItems.Item(0).Tag)


    End Sub

#End Region

    Private Sub frmValidacePolozek_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Loading happens on Load, not in the constructor, so the list view and progress bar
        ' already exist when they are filled.
        Nacist()

    End Sub
End Class
