' Fills customer-specific pricing into an already loaded CatalogItemPriceResult through three
' shared routines. Each routine turns the list into an inline derived table of constant SELECT
' rows joined by UNION, joins it to pricing tables, and writes each reader row back onto the
' matching item found through ItemByIDProdukt. GetPriceList_DiscountIntergroup sets discount and
' margin percentages from a ten-step fallback over SYSTEM_Kontakty_Slevy.
' GetPriceList_IndividualPrice sets individual prices from SYSTEM_Kontakty_Indivceny, and
' GetPriceList_ActionPrice sets prices from actions running today. The routines share no state
' besides Database.Connection, which must be open for ExecuteReader, and fields a routine does not
' write keep their earlier values.
Imports InterfaceDefinition

Namespace NETCore.Ceny.Prodejni
Partial Public Class Zakaznika

    ''' <summary>
    ''' For this IDZakaznik and IDHladina, each product gets RabatDodatecny and MarzeProVypocet_zNC
    ''' from the first matching SYSTEM_Kontakty_Slevy level, and gets the two minimum values only
    ''' when some level defines them. The list must hold at least one item: with Count 0 the
    ''' trimming Left call gets a negative length and throws before any query runs.
    ''' </summary>
    Public Shared Sub GetPriceList_DiscountIntergroup(ByRef ListOfProducts As RALMETEC.CatalogItemPriceResult, ByVal IDZakaznik As Integer, ByVal IDHladina As Integer)

        Dim i As Integer
        Dim TempSelect As String = ""

        TempSelect = TempSelect & "("
        ' The collection is read from index 1 to Count. Each item becomes one constant row, and
        ' UNION drops exact duplicate rows, so a product listed twice yields a single row.
        For i = 1 To ListOfProducts.Count
            ' When StanoveniDodatecneSlevy is SlevaProdavanehoProduktu, the row carries the item's
            ' own IDProdukt and IDDodavatel; otherwise it carries IDProduktRidici and
            ' IDDodavatelRidici, so discounts are looked up under those values. The IDProdukt
            ' column always stays the item's own, which the reader loop uses to find the item
            ' again.
            TempSelect = TempSelect & "SELECT " & ListOfProducts(i).IDProdukt & " as IDProdukt, " & IIf(ListOfProducts(i).StanoveniDodatecneSlevy = RALMETEC.CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts(i).IDProdukt, ListOfProducts(i).IDProduktRidici) & " as IDProduktRidici, " & IIf(ListOfProducts(i).StanoveniDodatecneSlevy = RALMETEC.CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts(i).IDDodavatel, ListOfProducts(i).IDDodavatelRidici) & " as IDDodavatel,  " & ListOfProducts(i).ZarazeniIDNazev & " as IDNazev,  " & ListOfProducts(i).ZarazeniIDSortiment & " as IDSortiment,  " & ListOfProducts(i).ZarazeniIDPodskupina & " as IDPPodskupina,  " & ListOfProducts(i).ZarazeniIDSkupina & " as IDPSkupina  " & " UNION "
        Next
        ' Strips the trailing " UNION ", exactly seven characters, left after the last row.
        TempSelect = Left(TempSelect, TempSelect.Length - 7)
        ' The alias ListOfProducts is the name every join below refers to.
        TempSelect = TempSelect & ") ListOfProducts "

        ' Each output column is its own nested isnull chain, so each independently takes the first
        ' non-null value in this order: supplier-specific Nazev, Sortiment, Podskupina, Skupina,
        ' the supplier's Global row (ID_Skupina=-1), then the same five levels from rows with
        ' ID_Dodavatel=-1. Example: supplier 5 has a Sortiment row with Rabat 10 and an
        ' ID_Dodavatel=-1 Nazev row with Rabat 15, so Rabat_Procenta is 10. Rabat and Marze fall
        ' back to 0.00, the two Min columns to NULL.
        Dim cmd As New SqlClient.SqlCommand( _
            "SELECT  ListOfProducts.IDProdukt, " & _
                    "ListOfProducts.IDProduktRidici, " & _
                    "ListOfProducts.IDDodavatel , " & _
                    "isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta , " & _
                    "isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta , " & _
                    "isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta , " & _
                    "isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta , " & _
                    "isnull(Sleva_Top_Dodavatel.Rabat_Procenta , " & _
                    "isnull(Sleva_Nazev_UNI.Rabat_Procenta , " & _
                    "isnull(Sleva_Sortiment_UNI.Rabat_Procenta , " & _
                    "isnull(Sleva_Podskupina_UNI.Rabat_Procenta , " & _
                    "isnull(Sleva_Skupina_UNI.Rabat_Procenta , " & _
                    "isnull(Sleva_Top_UNI.Rabat_Procenta,0.00)))))))))) as Rabat_Procenta, " & _
                    "isnull(Sleva_Nazev_Dodavatel.Marze_Procenta , " & _
                    "isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta , " & _
                    "isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta , " & _
                    "isnull(Sleva_Skupina_Dodavatel.Marze_Procenta , " & _
                    "isnull(Sleva_Top_Dodavatel.Marze_Procenta , " & _
                    "isnull(Sleva_Nazev_UNI.Marze_Procenta , " & _
                    "isnull(Sleva_Sortiment_UNI.Marze_Procenta , " & _
                    "isnull(Sleva_Podskupina_UNI.Marze_Procenta , " & _
                    "isnull(Sleva_Skupina_UNI.Marze_Procenta , " & _
                    "isnull(Sleva_Top_UNI.Marze_Procenta,0.00)))))))))) as Marze_Procenta, " & _
                    "isnull(Sleva_Nazev_Dodavatel.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Skupina_Dodavatel.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Top_Dodavatel.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Nazev_UNI.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Sortiment_UNI.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Podskupina_UNI.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Skupina_UNI.Marze_Procenta_Min , " & _
                    "isnull(Sleva_Top_UNI.Marze_Procenta_Min,null)))))))))) as Marze_Procenta_Min, " & _
                    "isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Top_Dodavatel.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Nazev_UNI.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Sortiment_UNI.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Podskupina_UNI.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Skupina_UNI.Rabat_Procenta_Min , " & _
                    "isnull(Sleva_Top_UNI.Rabat_Procenta_Min,null)))))))))) as Rabat_Procenta_Min " & _
            "FROM      " & TempSelect & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,Rabat_Procenta_Min ,  ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & ") Sleva_Nazev_Dodavatel " & _
            "               ON Sleva_Nazev_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Nazev_Dodavatel.ID_Skupina=ListOfProducts.IDNazev " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & ") Sleva_Sortiment_Dodavatel " & _
            "               ON Sleva_Sortiment_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Sortiment_Dodavatel.ID_Skupina=ListOfProducts.IDSortiment " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & ") Sleva_Podskupina_Dodavatel " & _
            "               ON Sleva_Podskupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Podskupina_Dodavatel.ID_Skupina=ListOfProducts.IDPPodskupina " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & ") Sleva_Skupina_Dodavatel " & _
            "               ON Sleva_Skupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Skupina_Dodavatel.ID_Skupina=ListOfProducts.IDPSkupina " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta,Marze_Procenta, Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & ") Sleva_Top_Dodavatel " & _
            "               ON Sleva_Top_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Top_Dodavatel.ID_Skupina=-1 " & _
            "                               LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1) Sleva_Nazev_UNI " & _
            "               ON Sleva_Nazev_UNI.ID_Skupina=ListOfProducts.IDNazev " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1) Sleva_Sortiment_UNI " & _
            "               ON Sleva_Sortiment_UNI.ID_Skupina=ListOfProducts.IDSortiment " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1) Sleva_Podskupina_UNI " & _
            "               ON Sleva_Podskupina_UNI.ID_Skupina=ListOfProducts.IDPPodskupina " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1) Sleva_Skupina_UNI " & _
            "               ON Sleva_Skupina_UNI.ID_Skupina=ListOfProducts.IDPSkupina " & _
            "                LEFT JOIN " & _
            "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1) Sleva_Top_UNI " & _
            "               ON Sleva_Top_UNI.ID_Skupina=-1 ", Database.Connection)
        ' Every join is a LEFT join starting from the derived table, so each listed product comes
        ' back at least once. If a level has several matching rows, the product comes back once
        ' per combination.
        Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader

        Dim Produkt As RALMETEC.CatalogItemPrice

        Do While sdr.Read

            ' The item is found by the selling product's ID. When a product comes back in more
            ' than one row, each row overwrites the fields, and the last row read wins.
            Produkt = ListOfProducts.ItemByIDProdukt(sdr("IDProdukt"))
            ' Always assigned, since the query turns a missing rate or margin into 0.00.
            Produkt.RabatDodatecny = sdr("Rabat_Procenta")
            Produkt.MarzeProVypocet_zNC = sdr("Marze_Procenta")
            ' The minimum values and their Nastaveno flags are written only when a level supplies
            ' a value. A NULL leaves flag and value as they were, and nothing here resets a flag
            ' to False.
            If Not IsDBNull(sdr("Marze_Procenta_Min")) Then
                Produkt.MinimalniMarzeZakaznikNastaveno = True
                Produkt.MinimalniMarzeZakaznik = sdr("Marze_Procenta_Min")
            End If
            If Not IsDBNull(sdr("Rabat_Procenta_Min")) Then
                Produkt.MinimalniRabatZakaznikNastaveno = True
                Produkt.MinimalniRabatZakaznik = sdr("Rabat_Procenta_Min")
            End If
            Produkt = Nothing

        Loop

        DATABASE.Close(sdr, cmd)

    End Sub

    ''' <summary>
    ''' Sets CenaIndividualni for this IDPartner, preferring a price tied to the product over one
    ''' tied to its IDSkupina. This routine also needs a non-empty list, since the same
    ''' seven-character trim would get a negative length on an empty one.
    ''' </summary>
    Public Shared Sub GetPriceList_IndividualPrice(ByRef ListOfProducts As RALMETEC.CatalogItemPriceResult, ByVal IDPartner As Integer)

        Dim i As Integer
        Dim TempSelect As String = ""

        TempSelect = TempSelect & "("
        For i = 1 To ListOfProducts.Count
            ' Only IDProdukt and IDSkupina are needed for the individual price joins.
            TempSelect = TempSelect & "SELECT " & ListOfProducts(i).IDProdukt & " as IDProdukt, " & ListOfProducts(i).IDSkupina & " as IDSkupina " & " UNION "
        Next
        TempSelect = Left(TempSelect, TempSelect.Length - 7)
        TempSelect = TempSelect & ") ListOfProducts "

        ' Product rows have NaSkupinu 0 or NULL and match on ID_Podprodukt; group rows have
        ' NaSkupinu 1 and match on ID_Skupina. Cena and VypnoutMinMarzi each fall back on their
        ' own. Example: with no product row and a group Cena of 120, Cena is 120; with neither
        ' row, Cena is 0.00 and VypnoutMinMarzi is 0.
        Dim cmd As New SqlClient.SqlCommand( _
            "SELECT      ListOfProducts.IDProdukt, 					ListOfProducts.IDSkupina , 					isnull(CenaProdukt.Cena,isnull(CenaSkupina.Cena,0.00)) as Cena, 					isnull(CenaProdukt.VypnoutMinMarzi,isnull(CenaSkupina.VypnoutMinMarzi,0)) as VypnoutMinMarzi " & _
            "FROM         " & TempSelect & " 					LEFT JOIN 					SYSTEM_Kontakty_Indivceny CenaProdukt with (nolock) " & _
            "               ON CenaProdukt.ID_Podprodukt=ListOfProducts.IDProdukt AND CenaProdukt.ID_Kontakt=" & IDPartner & " AND  isnull(CenaProdukt.NaSkupinu,0)=0  " & _
            "               		LEFT JOIN 					SYSTEM_Kontakty_Indivceny CenaSkupina with (nolock) " & _
            "               ON CenaSkupina.ID_Skupina=ListOfProducts.IDSkupina AND CenaSkupina.ID_Kontakt=" & IDPartner & " AND  isnull(CenaSkupina.NaSkupinu,0)=1		 ", Database.Connection)
        Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader

        Dim Produkt As RALMETEC.CatalogItemPrice

        Do While sdr.Read

            Produkt = ListOfProducts.ItemByIDProdukt(sdr("IDProdukt"))
            ' Only a positive Cena counts as an individual price. A stored 0 or negative price is
            ' handled like no price and leaves the item untouched.
            If sdr("Cena") > 0 Then
                Produkt.CenaIndividualni = sdr("Cena")
                Produkt.CenaIndividualniNastavena = True
                ' A VypnoutMinMarzi of 1 gives True; any other value gives False.
                Produkt.CenaIndividualniVypnoutMinMarzi = IIf(sdr("VypnoutMinMarzi") = 1, True, False)
            End If
            Produkt = Nothing

        Loop

        DATABASE.Close(sdr, cmd)

    End Sub

    ''' <summary>
    ''' Sets action price fields from actions running today for the listed products. The exchange
    ''' rate for IDMena and this IDPartner's confirmation state decide how each action applies. This
    ''' routine also needs a non-empty list for the seven-character trim to work.
    ''' </summary>
    Public Shared Sub GetPriceList_ActionPrice(ByRef ListOfProducts As RALMETEC.CatalogItemPriceResult, ByVal IDPartner As Integer, ByVal IDMena As Integer)

        Dim i As Integer
        Dim TempSelect As String = ""

        TempSelect = TempSelect & "("
        For i = 1 To ListOfProducts.Count
            TempSelect = TempSelect & "SELECT " & ListOfProducts(i).IDProdukt & " as IDProdukt, " & ListOfProducts(i).IDSkupina & " as IDSkupina " & " UNION "
        Next
        TempSelect = Left(TempSelect, TempSelect.Length - 7)
        TempSelect = TempSelect & ") ListOfProducts "

        ' Akce keeps actions whose Datum_Od is on or before today at midnight and whose Datum_Do
        ' is on or after it, together with their items; the derived table's IDSkupina is matched
        ' to each item's ID_Produkt. Nastaveno is 1 whenever an action matched. Povoleno is
        ' checked top to bottom, and a missing partner state is read as -1 before comparing.
        ' NotDefined gives 0 when Potvrdit_Odberatele is 1 and 1 when it is 0; Yes gives 1; No and
        ' anything else give 0. Kurz stays NULL when the action has no rate for IDMena.
        Dim cmd As New SqlClient.SqlCommand( _
            "SELECT         ListOfProducts.IDProdukt, " & _
                    "ListOfProducts.IDSkupina , " & _
                    "CASE WHEN isnull(Akce.ID,0) > 0 THEN 1 ELSE 0 END as Nastaveno , " & _
                    "isnull(Akce.Cena,0.000) as Cena, " & _
                    "isnull(Akce.DisableMinProfit,0) as DisableMinProfit, " & _
            "				isnull(Akce.ActionPriceOnly,0) as ActionPriceOnly , " & _
                    "isnull(Akce.DestUserType," & RALMETECNews.NewsItemUserType.Everybody & ") as DestUserType, " & _
                    "isnull(Akce.Nazev, '') as Nazev, " & _
                    "CASE " & _
                        "WHEN Akce.Potvrdit_Odberatele=1 AND isnull(StavAkceOdberatel.Stav,-1) = " & Marketing.PartnerActionEvaluation.NotDefined & " THEN 0 " & _
                        "WHEN Akce.Potvrdit_Odberatele=0 AND isnull(StavAkceOdberatel.Stav,-1) = " & Marketing.PartnerActionEvaluation.NotDefined & " THEN 1 " & _
                        "WHEN isnull(StavAkceOdberatel.Stav,-1) = " & Marketing.PartnerActionEvaluation.Yes & " THEN 1 " & _
                        "WHEN isnull(StavAkceOdberatel.Stav,-1) = " & Marketing.PartnerActionEvaluation.No & " THEN 0 " & _
                    "ELSE 0 " & _
                    "END as Povoleno, " & _
            "				SKLAD_Produkty_Pevnekurzy_Akce.Kurz as Kurz, " & _
            "				isnull(Akce.Closed,0) as Closed " & _
            "FROM           " & TempSelect & _
            "                LEFT JOIN " & _
            "               (SELECT SKLAD_Produkty_Akce.ID, SKLAD_Produkty_Akce.DestUserType, SKLAD_Produkty_Akce.DisableMinProfit, SKLAD_Produkty_Akce.ActionPriceOnly,  SKLAD_Produkty_Akce.Potvrdit_Dodavatele,  SKLAD_Produkty_Akce.Potvrdit_Odberatele, SKLAD_Produkty_Akce.Nazev, SKLAD_Produkty_Akce_Polozky.ID_Produkt,SKLAD_Produkty_Akce_Polozky.Closed , SKLAD_Produkty_Akce_Polozky.Cena FROM " & _
            "                (SELECT ID,Potvrdit_Dodavatele,Potvrdit_Odberatele ,Nazev, DestUserType, DisableMinProfit ,ActionPriceOnly FROM SKLAD_Produkty_Akce  with (nolock) WHERE Datum_Od<='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' AND Datum_Do>='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' ) SKLAD_Produkty_Akce  " & _
            "                JOIN " & _
            "               SKLAD_Produkty_Akce_Polozky with (nolock) ON SKLAD_Produkty_Akce_Polozky.ID_Akce=SKLAD_Produkty_Akce.ID " & _
            "                ) Akce " & _
            "               ON ListOfProducts.IDSkupina = Akce.ID_Produkt " & _
            "				LEFT JOIN " & _
            "				SKLAD_Produkty_Pevnekurzy_Akce with (nolock) ON SKLAD_Produkty_Pevnekurzy_Akce.IDAkce=Akce.ID AND SKLAD_Produkty_Pevnekurzy_Akce.IDMena=" & IDMena & _
            "                LEFT JOIN " & _
            "               (SELECT ID, ID_Akce, Stav FROM SKLAD_Produkty_Akce_Odberatele with (nolock) WHERE  ID_Kontakt=" & IDPartner & ") StavAkceOdberatel " & _
            "               ON Akce.ID = StavAkceOdberatel.ID_Akce ", Database.Connection)
        Dim sdr As SqlClient.SqlDataReader = cmd.ExecuteReader

        Dim Produkt As RALMETEC.CatalogItemPrice

        Do While sdr.Read

            ' A product that falls in several matching actions comes back once per action, so the
            ' last qualifying row read sets the action fields.
            Produkt = ListOfProducts.ItemByIDProdukt(sdr("IDProdukt"))
            ' Rows with no matching action, or with Povoleno 0, are skipped and leave the item's
            ' action fields unchanged.
            If (Val(sdr("Nastaveno") & "") = 1 And Val(sdr("Povoleno") & "") = 1 And Val(sdr("Closed") = 0 & "")) Then
                ' The query defaults DestUserType to Everybody. NotRegisteredOnly applies only
                ' when IDPartner is below 1 (for example 0), RegisteredOnly only when IDPartner is
                ' above 0, and every other value applies to all partners.
                Select Case CInt(Val(sdr("DestUserType") & ""))
                    Case RALMETECNews.NewsItemUserType.NotRegisteredOnly
                        If IDPartner < 1 Then
                            Produkt.CenaAkcni = sdr("Cena")
                            Produkt.CenaAkcniNastavena = True
                            Produkt.CenaAkcniNazevAkce = Trim(sdr("Nazev") & "")
                            Produkt.CenaAkcniVypnoutOchranuMarze = IIf(sdr("DisableMinProfit") = 1, True, False)
                            Produkt.CenaAkcniVzdyPouzit = IIf(sdr("ActionPriceOnly") = 1, True, False)
                        End If
                    Case RALMETECNews.NewsItemUserType.RegisteredOnly
                        If IDPartner > 0 Then
                            Produkt.CenaAkcni = sdr("Cena")
                            Produkt.CenaAkcniNastavena = True
                            Produkt.CenaAkcniNazevAkce = Trim(sdr("Nazev") & "")
                            Produkt.CenaAkcniVypnoutOchranuMarze = IIf(sdr("DisableMinProfit") = 1, True, False)
                            Produkt.CenaAkcniVzdyPouzit = IIf(sdr("ActionPriceOnly") = 1, True, False)
                        End If
                    Case Else
                        Produkt.CenaAkcni = sdr("Cena")
                        Produkt.CenaAkcniNastavena = True
                        Produkt.CenaAkcniNazevAkce = Trim(sdr("Nazev") & "")
                        ' A DisableMinProfit of 1 turns on CenaAkcniVypnoutOchranuMarze, and an
                        ' ActionPriceOnly of 1 turns on CenaAkcniVzdyPouzit; any other value gives
                        ' False.
                        Produkt.CenaAkcniVypnoutOchranuMarze = IIf(sdr("DisableMinProfit") = 1, True, False)
                        Produkt.CenaAkcniVzdyPouzit = IIf(sdr("ActionPriceOnly") = 1, True, False)
                End Select
                ' This check sits outside the Select, so ExRateActionPrice is set from any
                ' non-null Kurz, even when the user-type check above skipped the price.
                If Not IsDBNull(sdr("Kurz")) Then
                    Produkt.ExRateActionPrice = sdr("Kurz")
                End If
            End If
            Produkt = Nothing

        Loop

        DATABASE.Close(sdr, cmd)

    End Sub


End Class
End Namespace
