' Exports received supplier documents for a chosen period from the SQL Server database into a
' newly created Access database file with four tables. ExportToMDB works in two passes. First it
' reads every matching document from Database.Connection into a Faktury collection. Then it
' creates the file and its tables and writes one header row and one item row for each collected
' document. Callers follow progress through OnProgress, can stop the work after any row by setting
' the ByRef flag of OnCheckCancel, and receive WorkCompleted only when every row was written. Two
' shared helpers reduce a string to letters and digits, or to digits alone.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.Utils.Enums
Imports IxleZa.EDI.Export.Export
Imports IxleZa.EDI.Export.PohodaPFA.FormatDefinition

Namespace Export.VarioPrijate
    ''' <summary>
    ''' Keeps no data between calls apart from its event subscribers. Each ExportToMDB call builds
    ''' its own query, collection and output file from its arguments.
    ''' </summary>
    Public Class Export

#Region "Deklarace události"

        ''' <summary>
        ''' Událost sloužící k informování aplikace o procesu exportu.
        ''' </summary>
        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

        ''' <summary>
        ''' Událost při prerušení uživatelem
        ''' </summary>
        Public Event OnCheckCancel(ByRef Cancel As Boolean)

        ''' <summary>
        ''' Při dokončení exportu
        ''' </summary>
        Public Event WorkCompleted()

#End Region

#Region "Export do cíleného formátu"

        ''' <summary>
        ''' Exportuje doklady do vybraném souboru 
        ''' </summary>
        Public Function ExportToMDB(ByVal IDStredisko As Integer, ByVal File As String, Predkontace As String, UcetniJednotka As String, SkVerze As Boolean, Zamknout As Boolean, Optional DatumOd As Date = #12:00:00 AM#, Optional DatumDo As Date = #12:00:00 AM#, Optional DokladOd As String = "", Optional DokladDo As String = "") As ExportResponse

            'Doklady ke zpracování
            Dim Faktury As Faktury

            ' Any exception from the query, the row reading, the file creation or an insert ends
            ' in the Catch below, which reports failure with the exception text. A user cancel and
            ' a full success both return True, so a caller can tell them apart only by the
            ' message, which is empty on success.
            Try

                ' This flag is passed ByRef to every OnCheckCancel handler. Once a handler sets it
                ' to True, the next check returns at once.
                Dim Cancel As Boolean = False

                'Inicializuje struktury - ok
                RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")

                ' Builds one row per document. The standard and reduced VAT rates from the
                ' settings are written into the query text. DPH1 and DPH2 each sum one document's
                ' VAT lines at one of those rates, so lines at any other rate are left out of the
                ' cenadph and cenabezdph columns. Only kinds 1, 6 and 8 pass the filter, and each
                ' gets a known typ: kinds 6 and 8 become receivedCreditNotice when SkVerze is True
                ' and receivedCorrectiveTax otherwise.
                ' The region join returns one row per state group, so a state in two groups gives
                ' the same document twice. An IDStredisko of -1 or less means all centres. The
                ' query is wrapped as DTBL so that the date condition can be appended after the
                ' closing bracket.
                Dim QueryFaktury As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = " & Core.NETCore.Accounting.VAT.UI.DPHSazbaZakladni & "" &
                                       "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = " & Core.NETCore.Accounting.VAT.UI.DPHSazbaSnizena & "" &
                                       "SELECT * FROM ( " &
                                       "select " &
                                       "v_KONTAKTY_Nazev.Nazev as nazevdod , " &
                                       "v_KONTAKTY_Nazev.ADR_Ulice as ulicedod, " &
                                       "v_KONTAKTY_Nazev.ADR_Mesto as mestodod, " &
                                       "v_KONTAKTY_Nazev.ADR_PSC as pscdod, " &
                                       "v_KONTAKTY_Nazev.ADR_Stat as statdod, " &
                                       "v_KONTAKTY_Nazev.ICO as icodod, " &
                                       "v_KONTAKTY_Nazev.DIC as dicdod, " &
                                       "DOKLADY.Kurz as kurzmena, " &
                                       "DOKLADY.Poznamka as poznamka, " &
                                       "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " &
                                       "DOKLADY.Cislo_Interni as cislointerni, " &
                                       "DOKLADY.Castka_Zaklad as castkazaklad, " &
                                       "DOKLADY.Castka_DPH as castkadph, " &
                                       "DOKLADY.Castka_Celkem as castkacelkem, " &
                                       "DOKLADY.Castka_Zaloha as castkazaloha, " &
                                       "DOKLADY.Castka as castka, " &
                                       "DOKLADY.Datum as fakturazmena, " &
                                       "DOKLADY.Datum as datum, " &
                                       "DOKLADY.Datum_Vytvoreni as vytvorenie, " &
                                       "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumsplatnosti, " &
                                       "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumdodania, " &
                                       "DOKLADY.VariabilniSymbol as vsymbol, " &
                                       "DOKLADY.KonstantniSymbol as ksymbol, " &
                                       "DOKLADY.Cislo_Dokladu as cislo, " &
                                       "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'receivedInvoice' WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(SkVerze, "'receivedCreditNotice'", "'receivedCorrectiveTax'") & " WHEN DOKLADY.ID_DruhDokladu = 6 THEN " & IIf(SkVerze, "'receivedCreditNotice'", "'receivedCorrectiveTax'") & " ELSE '--' END as typ, " &
                                       "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'Faktura dodavatele' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Oprávaný daň. doklad dodavatele' ELSE '--' END as typtext, " &
                                       "DOKLADY.ID as id, " &
                                       "DOKLADY.ID_Kontakt as firmaid, " &
                                       "DOKLADY.Adresa_ODB_Nazev as [text], " &
                                       "'P'  as pz, " &
                                       "'A' as zauctovana, " &
                                       "isnull(DOKLADY.Castka_Celkem_Cizi,0.000) as kuhradecm, " &
                                       "isnull(DOKLADY.Castka_Celkem,0.000) as kuhrade, " &
                                       "isnull(DOKLADY.Castka,0.000) as cena, " &
                                       "isnull(DPH1.Sdani,0.0) as cenasdph1," &
                                       "isnull(DPH1.Dan,0.0) as cenadph1, " &
                                       "isnull(DPH1.Zaklad,0.0) as cenabezdph1, " &
                                       "DPH1.Sazba as pdph1, " &
                                       "isnull(DPH2.Sdani,0.0) as cenasdph2, " &
                                       "isnull(DPH2.Dan,0.0) as cenadph2, " &
                                       "isnull(DPH2.Zaklad,0.0) as cenabezdph2, " &
                                       "DPH2.Sazba as pdph2, " &
                                       "mena.Val_2 as mena, " &
                                       "menacizi.Val_2 as menacizi, " &
                                       "1 as firucet, " &
                                       "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " &
                                       "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'cash' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'draft' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'creditcard' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'advance' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'postal' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'delivery' ELSE 'cash' END as sposobuhrady, " &
                                       "1 as zmenaid, " &
                                       "region.ID as cleneniDPH " &
                                       "FROM Doklady " &
                                       "LEFT JOIN " &
                                       "v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID " &
                                       "Left Join " &
                                       "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " &
                                       "Left Join " &
                                       "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2  GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " &
                                       "Left Join " &
                                       "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " &
                                       "Left Join " &
                                       "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " &
                                       "Left Join " &
                                       "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " &
                                       "Left Join " &
                                       "DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID" & vbTab &
                                       "Left join " &
                                       "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " &
                                       "Left join " &
                                       "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " &
                                       "WHERE ID_TypDokladu=1 AND (ID_DruhDokladu = 1 OR ID_DruhDokladu = 8 OR ID_DruhDokladu = 6) " & IIf(IDStredisko > -1, " AND ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "


                ' The condition is always appended, even when DatumOd and DatumDo keep their
                ' defaults, and it filters the datum column of DTBL. Both dates are written as
                ' dd.MM.yyyy text, DatumOd with 00:00:00 and DatumDo with 23:59:59, so the range
                ' includes the whole last day. The server converts that text to a date when it
                ' compares.
                Dim podminka As String = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"

                ' The condition must come after the DTBL alias, because it filters the outer
                ' SELECT * rather than the inner query with its joins.
                QueryFaktury &= podminka
                ' The collection is filled completely before the Access file is touched. A cancel
                ' or an exception while reading therefore returns before any file is created.
                Faktury = New Faktury

                'Naleznuty data
                Dim SqlCommand As New SqlCommand(QueryFaktury, Database.Connection)

                'Otevre reader
                Dim SqlReader As SqlDataReader = SqlCommand.ExecuteReader()

                ' The same style and type are passed for every amount read below. Each amount goes
                ' through Database.cSysnum and then Utils.UtilsNumeric.Round, and only its
                ' Cislo_Zaokrouhlene is kept. The VAT rates pdph1 and pdph2 go through cSysnum
                ' alone, without rounding.
                Dim zaokrouhleniStyl As Object = RoundStyle.round
                ' Every column is read as value & "", so a DBNull becomes an empty string before
                ' Trim and cSysnum. The ids go through Val, so an empty id becomes 0. vytvorenie
                ' goes through CDate, so a NULL creation date makes CDate fail on an empty string,
                ' and the call ends in the Catch.
                Dim zaokrouhleniTyp As Object = RoundType.None

                'Načte data
                While SqlReader.Read()

                    'Zpracuje radek
                    Faktury.Add(New Faktura(Trim(SqlReader("nazevdod") & ""), Trim(SqlReader("ulicedod") & ""), Trim(SqlReader("mestodod") & ""), Trim(SqlReader("pscdod") & ""), Trim(SqlReader("statdod") & ""), Trim(SqlReader("icodod") & ""), Trim(SqlReader("dicdod") & ""), Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("kurzmena") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Trim((SqlReader("poznamka") & "")), Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castkazaokrouhleni") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, SqlReader("cislointerni"), Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castkazaklad") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castkadph") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castkacelkem") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castkazaloha") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("castka") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, SqlReader("fakturazmena"), CInt(Val(SqlReader("ID") & "")), Trim((SqlReader("text") & "")), Trim((SqlReader("pz") & "")), Trim((SqlReader("zauctovana") & "")), Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("kuhradecm") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("kuhrade") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cena") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenasdph1") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenadph1") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenabezdph1") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenasdph1") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenadph2") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Utils.UtilsNumeric.Round(Database.cSysnum(Trim((SqlReader("cenabezdph2") & ""))), zaokrouhleniStyl, zaokrouhleniTyp).Cislo_Zaokrouhlene, Database.cSysnum(Trim((SqlReader("pdph1") & ""))), Database.cSysnum(Trim((SqlReader("pdph2") & ""))), Trim((SqlReader("menacizi") & "")), CInt(Val(SqlReader("firmaid") & "")), CInt(Val(SqlReader("firucet") & "")), Trim((SqlReader("sposobdopravy") & "")), Trim((SqlReader("sposobuhrady") & "")), SqlReader("datumsplatnosti"), SqlReader("datumdodania"), SqlReader("datum"), Trim((SqlReader("ksymbol") & "")), Trim((SqlReader("vsymbol") & "")), Trim((SqlReader("cislo") & "")), Trim((SqlReader("typ") & "")), Trim((SqlReader("typtext") & "")), CDate(Trim((SqlReader("vytvorenie") & ""))), Trim(Predkontace & ""), Trim(UcetniJednotka & ""), Trim((SqlReader("cleneniDPH") & "")), False, "", ""))

                    ' This check runs once for each read row, after that row has been added to
                    ' Faktury. A cancel here ends the call before the Access part starts.
                    RaiseEvent OnCheckCancel(Cancel)

                    If Cancel Then
                        ' The cancel result carries True and the cancel text. The same return
                        ' appears in the writing loop.
                        Return New ExportResponse(True, "Export přerušen uživatelem.")
                    End If

                End While

                ' The reader and command are closed once all rows are in memory. After this point
                ' only the Access connection is used.
                Database.Close(SqlReader, SqlCommand)

                ' File is used unchanged as the data source of both the ADOX catalog and the OleDb
                ' connection.
                Dim PathFile As String = File
                Dim TableName As String = "Doklady"
                ' ADOX Catalog.Create makes a new, empty Jet database at the given path. If a file
                ' already exists there, the call throws and the export ends in the Catch, so each
                ' export needs a path that is not yet taken.
                Dim GPC As New ADOX.Catalog

                ' The file must be created before the OleDb connection below can open it, because
                ' Jet opens only an existing database file.
                GPC.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathFile & ";Jet OLEDB:Engine Type=5")
                Dim OleDbCon As New OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & PathFile)
                ' This single connection and the single OleDbCmd built on it carry all four CREATE
                ' TABLE statements and every insert below.
                OleDbCon.Open()

                'Get All Tables
                Dim dtTable As DataTable = OleDbCon.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, TableName, "TABLE"})

                ' Doklady receives invoice headers, and Doklady_Dobropisy, created next, receives
                ' the corrective and credit documents. Both tables have identical columns, so the
                ' two header inserts below differ only in the table name and in the Doklad and
                ' Typ_dokladu text.
                Dim OleDbCmd As New OleDbCommand("CREATE TABLE Doklady ( Cislo_dokladu text(30), Doklad text(30), Typ_dokladu text(2), Variabilni_symbol text(30), Kniha text(30), Komentar text(100), [Text] text(255), Datum datetime, Rok numeric, Datum_zdanitelneho_plneni datetime, Datum_splatnosti datetime, Datum_ucetniho_pripadu datetime, Zpusob_uhrady text(30), Konstatni_symbol text(10), PV numeric, Celkem_bez_DPH money, Celkem_s_DPH money, Zaokrouhleni money, Pozadovana_zaloha money, Uhrazena_zaloha money, Celkem money, Uhrazeno money, Zbyva_uhradit money, Celkem_bez_DPH_m money, Celkem_s_DPH_m money, Zaokrouhleni_m money, Pozadovana_zaloha_m money, Uhrazena_zaloha_m money, Celkem_m money, Uhrazeno_m money, Zbyva_uhradit_m money, Kurs numeric, Mnozstvi_meny numeric, Mena text(10), Zadano_v_Kc numeric, Konto_dokladu text(20), Stredisko_dokladu text(30), Zaokrouhlovat_DPH numeric, Zaokrouhlovat_soucet numeric, Urok numeric, Vyvoz numeric, Firma text(30), Nazev_firmy text(100), Jmeno text(60), Adresa text(200), Adresa_2 text(200), ICO text(20), DIC text(20), Banka text(50), Pobocka text(50), Cislo_uctu text(20), Kod_banky text(4), Specificky_symbol text(20), IBAN text(34), Referent text(30), Zobrazit text(20), Cislo_celniho_pripadu text(30), Udaj_1 text(100), Udaj_2 text(100), Prilohy numeric, Splatnost_dni numeric, Cenik text(30), Sleva text(30), Doprava text(30), Objednavky text(120), Dodat_najednou numeric, Sablona text(30), Kategorie text(255), Skladovy_doklad text(30), Text_dokladu text(30), Poznamky text(255), Datum_aktualizace datetime, Stav_dokladu text(20), Misto_plneni text(10), Telefon text(40), E_mail text(50), Hotovost money, Hotovost_m money, Kurs_pohledavky money, Adresa_sidlo text(200), Adresa_zbozi_dorucit text(200), ZXID_doklad numeric  )", OleDbCon)
                OleDbCmd.ExecuteNonQuery()


                ' Reusing OleDbCmd with a new CommandText keeps the same connection. Each
                ' statement runs at once with ExecuteNonQuery, so every table exists before the
                ' first insert.
                OleDbCmd.CommandText = "CREATE TABLE Doklady_Dobropisy ( Cislo_dokladu text(30), Doklad text(30), Typ_dokladu text(2), Variabilni_symbol text(30), Kniha text(30), Komentar text(100), [Text] text(255), Datum datetime, Rok numeric, Datum_zdanitelneho_plneni datetime, Datum_splatnosti datetime, Datum_ucetniho_pripadu datetime, Zpusob_uhrady text(30), Konstatni_symbol text(10), PV numeric, Celkem_bez_DPH money, Celkem_s_DPH money, Zaokrouhleni money, Pozadovana_zaloha money, Uhrazena_zaloha money, Celkem money, Uhrazeno money, Zbyva_uhradit money, Celkem_bez_DPH_m money, Celkem_s_DPH_m money, Zaokrouhleni_m money, Pozadovana_zaloha_m money, Uhrazena_zaloha_m money, Celkem_m money, Uhrazeno_m money, Zbyva_uhradit_m money, Kurs numeric, Mnozstvi_meny numeric, Mena text(10), Zadano_v_Kc numeric, Konto_dokladu text(20), Stredisko_dokladu text(30), Zaokrouhlovat_DPH numeric, Zaokrouhlovat_soucet numeric, Urok numeric, Vyvoz numeric, Firma text(30), Nazev_firmy text(100), Jmeno text(60), Adresa text(200), Adresa_2 text(200), ICO text(20), DIC text(20), Banka text(50), Pobocka text(50), Cislo_uctu text(20), Kod_banky text(4), Specificky_symbol text(20), IBAN text(34), Referent text(30), Zobrazit text(20), Cislo_celniho_pripadu text(30), Udaj_1 text(100), Udaj_2 text(100), Prilohy numeric, Splatnost_dni numeric, Cenik text(30), Sleva text(30), Doprava text(30), Objednavky text(120), Dodat_najednou numeric, Sablona text(30), Kategorie text(255), Skladovy_doklad text(30), Text_dokladu text(30), Poznamky text(255), Datum_aktualizace datetime, Stav_dokladu text(20), Misto_plneni text(10), Telefon text(40), E_mail text(50), Hotovost money, Hotovost_m money, Kurs_pohledavky money, Adresa_sidlo text(200), Adresa_zbozi_dorucit text(200), ZXID_doklad numeric  )"
                OleDbCmd.ExecuteNonQuery()

                ' The item tables follow the same split as the headers. An item row is linked to
                ' its header only by Cislo_dokladu holding the same document number. The tables
                ' define no key or constraint between them.
                OleDbCmd.CommandText = "CREATE TABLE [Polozky_dokladu] ( Polozka_dokladu numeric, Cislo_dokladu text(30), Popis text(125), Cislo text(30), Mnozstvi numeric, Jednotky text(10), Cena_za_jednotku money, Cena_bez_DPH money, DPH_celkem money, Spotrebni_dan_celkem money, Srazkova_dan_celkem money, Cena_s_DPH money, Kursovy_rozdil money, Cena_za_jednotku_m money, Cena_bez_DPH_m money, DPH_celkem_m  money, Spotrebni_dan_celkem_m  money, Srazkova_dan_celkem_m  money, Cena_s_DPH_m  money, Kursovy_rozdil_m  money, Sazba_DPH numeric, Sazba_SD money, Sazba_SRD numeric, Sleva_polozky numeric, Zdanitelne_plneni text(20), CisloUctu text(34), KodBanky text(4), VariabilniSymbol text(30), KonstantniSymbol text(10), Poznamka_polozky text(255), Sklad text(30), Cilovy_sklad text(30), Produkt text(30), Stav text(30), Zakazka text(30), Souvisejici_doklad text(30), SkladovyDoklad text(30), Polozka_SD numeric, Predkontace text(30), Stredisko text(61), Datum_dodani datetime, Skupina text(30), Cena_zakladni money, Cena_zakladni_m money, Predpoklad_porizovaci_cena money, Predpoklad_porizovaci_cena_m money, Datum_aktualizace datetime, Druh_kursoveho_rozdilu numeric, Mena_polozky text(5), Polozka_zakazky numeric, ZXID_polozka_dokladu numeric ) "
                OleDbCmd.ExecuteNonQuery()

                OleDbCmd.CommandText = "CREATE TABLE [Polozky_dokladu_Dobropisy] ( Polozka_dokladu numeric, Cislo_dokladu text(30), Popis text(125), Cislo text(30), Mnozstvi numeric, Jednotky text(10), Cena_za_jednotku money, Cena_bez_DPH money, DPH_celkem money, Spotrebni_dan_celkem money, Srazkova_dan_celkem money, Cena_s_DPH money, Kursovy_rozdil money, Cena_za_jednotku_m money, Cena_bez_DPH_m money, DPH_celkem_m  money, Spotrebni_dan_celkem_m  money, Srazkova_dan_celkem_m  money, Cena_s_DPH_m  money, Kursovy_rozdil_m  money, Sazba_DPH numeric, Sazba_SD money, Sazba_SRD numeric, Sleva_polozky numeric, Zdanitelne_plneni text(20), CisloUctu text(34), KodBanky text(4), VariabilniSymbol text(30), KonstantniSymbol text(10), Poznamka_polozky text(255), Sklad text(30), Cilovy_sklad text(30), Produkt text(30), Stav text(30), Zakazka text(30), Souvisejici_doklad text(30), SkladovyDoklad text(30), Polozka_SD numeric, Predkontace text(30), Stredisko text(61), Datum_dodani datetime, Skupina text(30), Cena_zakladni money, Cena_zakladni_m money, Predpoklad_porizovaci_cena money, Predpoklad_porizovaci_cena_m money, Datum_aktualizace datetime, Druh_kursoveho_rozdilu numeric, Mena_polozky text(5), Polozka_zakazky numeric, ZXID_polozka_dokladu numeric ) "
                OleDbCmd.ExecuteNonQuery()

                ' radka holds one SQL statement at a time. It is cleared after each execute, so
                ' the next Append starts a new statement instead of adding to the old one.
                Dim radka As New Text.StringBuilder
                ' strUhrada and the nuldph builder below are rebuilt for each document from the
                ' supplier's state text.
                Dim strUhrada As New Text.StringBuilder
                Dim Dph As New Text.StringBuilder
                Dim nuldph As New Text.StringBuilder

                'Přidání řádky - dokumenty
                For index As Integer = 1 To Faktury.Count

                    ' This is step 2 of 3, with index running from 1 to Faktury.Count. The loop
                    ' reads Faktury with 1-based indexes throughout.
                    RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, index, "Generování exportního souboru")

                    ' The builder is cleared first, so the previous document's text does not carry
                    ' over into this one.
                    strUhrada.Clear()

                    ' This is an exact match on the state name text. Any other state, any other
                    ' spelling, or an empty state gives EU. The result is written into the
                    ' Poznamky and Misto_plneni columns of the header row.
                    If Faktury(index).AdresaDodStat = "Česká republika" Then
                        strUhrada.Append("Tuzemsko")
                    Else
                        strUhrada.Append("EU")
                    End If

                    ' Every row the query lets through has one of the three typ values handled
                    ' below, because kinds 1, 6 and 8 each map to one of them. radka is therefore
                    ' filled before it is executed.
                    Select Case Faktury(index).TypFaktury

                        ' Text values are quoted after any single quote is doubled, so A'B becomes
                        ' 'A''B' and stays one literal. Numbers go through CStr and then a
                        ' comma-to-dot swap, so 1234,5 from a comma-decimal culture becomes 1234.5
                        ' in the SQL. Dates are inserted in their default string form, inside
                        ' quotes.
                        Case "receivedInvoice"

                            ' This header row is for an invoice, and each amount is written to
                            ' both the plain and the _m column sets. Celkem_bez_DPH gets
                            ' CastkaZaklad; Celkem_s_DPH, Celkem and Zbyva_uhradit get CenaCelkem;
                            ' Uhrazeno and both zaloha columns get 0. For example, a base of 1000
                            ' and a total of 1210 give Celkem 1210, Uhrazeno 0 and Zbyva_uhradit
                            ' 1210. Rok is the year of DatumVytvoreni, PV is '-1' and
                            ' Mnozstvi_meny is 1.
                            radka.Append("insert into Doklady ( Cislo_dokladu, Doklad, Typ_dokladu , Variabilni_symbol , Kniha , Komentar , [Text] , Datum , Rok , Datum_zdanitelneho_plneni , Datum_splatnosti , Datum_ucetniho_pripadu , Zpusob_uhrady , Konstatni_symbol , PV , Celkem_bez_DPH , Celkem_s_DPH , Zaokrouhleni , Pozadovana_zaloha , Uhrazena_zaloha , Celkem , Uhrazeno , Zbyva_uhradit , Celkem_bez_DPH_m , Celkem_s_DPH_m , Zaokrouhleni_m ,  Pozadovana_zaloha_m , Uhrazena_zaloha_m , Celkem_m , Uhrazeno_m , Zbyva_uhradit_m , Kurs , Mnozstvi_meny , Mena , Zadano_v_Kc , Konto_dokladu , Stredisko_dokladu , Zaokrouhlovat_DPH , Zaokrouhlovat_soucet , Urok , Vyvoz , Firma , Nazev_firmy , Jmeno , Adresa , Adresa_2 , ICO , DIC , Banka , Pobocka , Cislo_uctu , Kod_banky , Specificky_symbol , IBAN , Referent , Zobrazit , Cislo_celniho_pripadu , Udaj_1 , Udaj_2 , Prilohy , Splatnost_dni , Cenik , Sleva , Doprava , Objednavky ,Dodat_najednou, Sablona , Kategorie , Skladovy_doklad ,Text_dokladu , Poznamky , Datum_aktualizace , Stav_dokladu , Misto_plneni , Telefon , E_mail , Hotovost , Hotovost_m , Kurs_pohledavky , Adresa_sidlo , Adresa_zbozi_dorucit , ZXID_doklad )VALUES( '" & Replace(Faktury(index).CisloFA, "'", "''") & "', 'Faktura', 'FP', '" & Replace(Faktury(index).VariabilniSymbol, "'", "''") & "', 'Přijaté doklady', null, ' " & Replace(Faktury(index).Poznamka, "'", "''") & "', ' " & Faktury(index).DatumVytvoreni & "', " & Faktury(index).DatumVytvoreni.Year & ", ' " & Faktury(index).DUZP & "', ' " & Faktury(index).DatumSplatnost & "', ' " & Faktury(index).DatumVystaveni & "', ' " & Replace(Faktury(index).ZpusobUhrady, "'", "''") & "', ' " & Replace(Faktury(index).KonstantniSymbol, "'", "''") & "', '-1', " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaokrouhleni).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaokrouhleni).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).Kurz).Replace(",", ".") & " , 1 , null, 0 , null, 0, 0 , 0 , 0 , 0 , null, '" & Replace(Faktury(index).AdresaDodNazev, "'", "''") & " ', null, '" & Replace(Faktury(index).AdresaDodUlice, "'", "''") & " ', null, '" & Replace(Faktury(index).AdresaDodIco, "'", "''") & " ', '" & Replace(Faktury(index).AdresaDodDic, "'", "''") & " ', null, null, null, null, null, null, null, null, null, null, null, 0 , 0 , null, 0, null, null, 0, null, null, null, null, '" & strUhrada.ToString & "', null, null, '" & strUhrada.ToString & "', null, null, 0 , 0 , 1 , null, null, null) ")

                        ' Both the corrective and the credit type go to the Dobropisy table, so
                        ' the SkVerze choice made in the query changes only the typ text, not the
                        ' destination.
                        Case "receivedCorrectiveTax", "receivedCreditNotice"

                            ' This statement uses the same values and column mapping as the
                            ' invoice insert. Only the table and the Doklad and Typ_dokladu
                            ' literals differ, so a column change usually has to be made in both
                            ' statements. Text, the dates, Zpusob_uhrady and Konstatni_symbol are
                            ' quoted with a leading space. The name, street, ICO and DIC are
                            ' quoted with a trailing space.
                            radka.Append("insert into Doklady_Dobropisy ( Cislo_dokladu, Doklad, Typ_dokladu , Variabilni_symbol , Kniha , Komentar , [Text] , Datum , Rok , Datum_zdanitelneho_plneni , Datum_splatnosti , Datum_ucetniho_pripadu , Zpusob_uhrady , Konstatni_symbol , PV , Celkem_bez_DPH , Celkem_s_DPH , Zaokrouhleni , Pozadovana_zaloha , Uhrazena_zaloha , Celkem , Uhrazeno , Zbyva_uhradit , Celkem_bez_DPH_m , Celkem_s_DPH_m , Zaokrouhleni_m ,  Pozadovana_zaloha_m , Uhrazena_zaloha_m , Celkem_m , Uhrazeno_m , Zbyva_uhradit_m , Kurs , Mnozstvi_meny , Mena , Zadano_v_Kc , Konto_dokladu , Stredisko_dokladu , Zaokrouhlovat_DPH , Zaokrouhlovat_soucet , Urok , Vyvoz , Firma , Nazev_firmy , Jmeno , Adresa , Adresa_2 , ICO , DIC , Banka , Pobocka , Cislo_uctu , Kod_banky , Specificky_symbol , IBAN , Referent , Zobrazit , Cislo_celniho_pripadu , Udaj_1 , Udaj_2 , Prilohy , Splatnost_dni , Cenik , Sleva , Doprava , Objednavky ,Dodat_najednou, Sablona , Kategorie , Skladovy_doklad ,Text_dokladu , Poznamky , Datum_aktualizace , Stav_dokladu , Misto_plneni , Telefon , E_mail , Hotovost , Hotovost_m , Kurs_pohledavky , Adresa_sidlo , Adresa_zbozi_dorucit , ZXID_doklad )VALUES( '" & Replace(Faktury(index).CisloFA, "'", "''") & "', 'Dobropis-opravný daň.doklad', 'DP', '" & Replace(Faktury(index).VariabilniSymbol, "'", "''") & "', 'Přijaté doklady', null, ' " & Replace(Faktury(index).Poznamka, "'", "''") & "', ' " & Faktury(index).DatumVytvoreni & "', " & Faktury(index).DatumVytvoreni.Year & ", ' " & Faktury(index).DUZP & "', ' " & Faktury(index).DatumSplatnost & "', ' " & Faktury(index).DatumVystaveni & "', ' " & Replace(Faktury(index).ZpusobUhrady, "'", "''") & "', ' " & Replace(Faktury(index).KonstantniSymbol, "'", "''") & "', '-1', " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaokrouhleni).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaokrouhleni).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , " & CStr(Faktury(index).Kurz).Replace(",", ".") & " , 1 , null, 0 , null, 0, 0 , 0 , 0 , 0 , null, '" & Replace(Faktury(index).AdresaDodNazev, "'", "''") & " ', null, '" & Replace(Faktury(index).AdresaDodUlice, "'", "''") & " ', null, '" & Replace(Faktury(index).AdresaDodIco, "'", "''") & " ', '" & Replace(Faktury(index).AdresaDodDic, "'", "''") & " ', null, null, null, null, null, null, null, null, null, null, null, 0 , 0 , null, 0, null, null, 0, null, null, null, null, '" & strUhrada.ToString & "', null, null, '" & strUhrada.ToString & "', null, null, 0 , 0 , 1 , null, null, null) ")

                    End Select

                    ' This runs the header insert. An exception here goes to the Catch, and the
                    ' rows already inserted stay in the file.
                    OleDbCmd.CommandText = radka.ToString
                    OleDbCmd.ExecuteNonQuery()
                    ' The builder is cleared before the item statement is built, so the item
                    ' insert runs on its own.
                    radka.Clear()

                    ' Like strUhrada, these builders are cleared for each document so that they
                    ' carry only the current supplier's state.
                    Dph.Clear()
                    nuldph.Clear()

                    ' nuldph is written unquoted into the Sazba_DPH column of the item row. It is
                    ' 21 when the state text matches exactly and 0 otherwise, so a foreign
                    ' supplier's item gets a rate of 0.
                    If Faktury(index).AdresaDodStat = "Česká republika" Then
                        Dph.Append("Z tuzemska")
                        nuldph.Append("21")
                    Else
                        Dph.Append("třístranný obchod PZ")
                        nuldph.Append("0")
                    End If

                    ' This uses the same type split as the header, so each header gets exactly one
                    ' item row in the matching item table.
                    Select Case Faktury(index).TypFaktury

                        Case "receivedInvoice"

                            ' One item line carries the whole document. It has Polozka_dokladu 1
                            ' and quantity 1 in 'Ks'; the unit price and Cena_bez_DPH are both
                            ' CastkaZaklad, DPH_celkem is CastkaDph and Cena_s_DPH is CenaCelkem,
                            ' and these values are repeated in the _m columns. With a base of
                            ' 1000, VAT of 210 and a total of 1210, the line reads 1 × 1000, VAT
                            ' 210, and 1210 with VAT.
                            radka.Append("insert into Polozky_dokladu ( Polozka_dokladu , Cislo_dokladu , Popis , Cislo , Mnozstvi ,Jednotky , Cena_za_jednotku , Cena_bez_DPH , DPH_celkem , Spotrebni_dan_celkem , Srazkova_dan_celkem , Cena_s_DPH ,Kursovy_rozdil , Cena_za_jednotku_m , Cena_bez_DPH_m , DPH_celkem_m  , Spotrebni_dan_celkem_m  , Srazkova_dan_celkem_m  , Cena_s_DPH_m  , Kursovy_rozdil_m  , Sazba_DPH , Sazba_SD , Sazba_SRD , Sleva_polozky , Zdanitelne_plneni , CisloUctu , KodBanky , VariabilniSymbol , KonstantniSymbol , Poznamka_polozky , Sklad , Cilovy_sklad , Produkt , Stav , Zakazka , Souvisejici_doklad , SkladovyDoklad , Polozka_SD , Predkontace , Stredisko , Datum_dodani , Skupina , Cena_zakladni , Cena_zakladni_m , Predpoklad_porizovaci_cena , Predpoklad_porizovaci_cena_m , Datum_aktualizace , Druh_kursoveho_rozdilu , Mena_polozky , Polozka_zakazky , ZXID_polozka_dokladu   )VALUES( 1 , '" & Replace(Faktury(index).CisloFA, "'", "''") & "', null, null, 1 , 'Ks' , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaDph).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaDph).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & nuldph.ToString & ", 0 , 0 , 0 , null, null, null, null, null, null, null, null, null, null, null, null, null, 0 , null, null, null, null, 0 , 0 , 0 , 0 , null, null, null, 0 , null ) ")

                        Case "receivedCorrectiveTax", "receivedCreditNotice"

                            ' This insert is identical to the invoice item insert apart from the
                            ' target table.
                            radka.Append("insert into Polozky_dokladu_Dobropisy ( Polozka_dokladu , Cislo_dokladu , Popis , Cislo , Mnozstvi ,Jednotky , Cena_za_jednotku , Cena_bez_DPH , DPH_celkem , Spotrebni_dan_celkem , Srazkova_dan_celkem , Cena_s_DPH ,Kursovy_rozdil , Cena_za_jednotku_m , Cena_bez_DPH_m , DPH_celkem_m  , Spotrebni_dan_celkem_m  , Srazkova_dan_celkem_m  , Cena_s_DPH_m  , Kursovy_rozdil_m  , Sazba_DPH , Sazba_SD , Sazba_SRD , Sleva_polozky , Zdanitelne_plneni , CisloUctu , KodBanky , VariabilniSymbol , KonstantniSymbol , Poznamka_polozky , Sklad , Cilovy_sklad , Produkt , Stav , Zakazka , Souvisejici_doklad , SkladovyDoklad , Polozka_SD , Predkontace , Stredisko , Datum_dodani , Skupina , Cena_zakladni , Cena_zakladni_m , Predpoklad_porizovaci_cena , Predpoklad_porizovaci_cena_m , Datum_aktualizace , Druh_kursoveho_rozdilu , Mena_polozky , Polozka_zakazky , ZXID_polozka_dokladu   )VALUES( 1 , '" & Replace(Faktury(index).CisloFA, "'", "''") & "', null, null, 1 , 'Ks' , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaDph).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaZaklad).Replace(",", ".") & " , " & CStr(Faktury(index).CastkaDph).Replace(",", ".") & " , 0 , 0 , " & CStr(Faktury(index).CenaCelkem).Replace(",", ".") & " , 0 , " & nuldph.ToString & ", 0 , 0 , 0 , null, null, null, null, null, null, null, null, null, null, null, null, null, 0 , null, null, null, null, 0 , 0 , 0 , 0 , null, null, null, 0 , null ) ")

                    End Select

                    ' This runs the item insert. Header and item are separate statements without a
                    ' transaction, so an exception here leaves that document's header in the file
                    ' without its item.
                    OleDbCmd.CommandText = radka.ToString
                    OleDbCmd.ExecuteNonQuery()
                    radka.Clear()

                    ' The cancel check runs again after each document's two inserts. A cancel here
                    ' returns with the rows written so far left in the file, and WorkCompleted is
                    ' not raised.
                    RaiseEvent OnCheckCancel(Cancel)

                    If Cancel Then
                        Return New ExportResponse(True, "Export přerušen uživatelem.")
                    End If

                Next

                ' This is reached only when every collected document was written without a cancel
                ' or an exception.
                RaiseEvent WorkCompleted()

                Return New ExportResponse(True, "")

            Catch ex As Exception
                ' ex.ToString gives the exception type, message and stack trace, so the caller
                ' receives the full details as the message.
                Return New ExportResponse(False, ex.ToString)
            End Try

        End Function

#End Region

#Region "Pomocné metody"

        ''' <summary>
        ''' Ziskani pouze alfanumerickych znaku
        ''' </summary>
        Public Shared Function GetAlfanumericChars(ByVal input As String) As String

            ' Trim returns an empty string for Nothing, so a Nothing input gives an empty result
            ' instead of failing on Length.
            input = Trim(input)

            Dim intPos As Integer = 0
            Dim str As String = ""
            ' strChar holds the single character under test at the current position.
            Dim strChar As String = ""

            ' Mid is 1-based, so positions run from 1 to Length. An empty input skips the loop.
            For intPos = 1 To (input.Length)

                strChar = Mid(input, intPos, 1)

                ' Only ASCII digits and the listed letter ranges pass; spaces, punctuation and
                ' separators are dropped. For example, " Ab-12/x " becomes "Ab12x".
                If strChar Like "[0-9A-Za-z]" Then
                    ' The result is built by repeated concatenation, one new string for each kept
                    ' character, which is fine for short codes.
                    str &= strChar
                End If

            Next

            ' If no character matches, the result is an empty string rather than Nothing.
            Return str

        End Function

        ''' <summary>
        ''' Ziskani pouze cislic
        ''' </summary>
        Public Shared Function GetOnlyNumbers(ByVal input As String) As String

            ' As in GetAlfanumericChars, Trim turns Nothing into an empty string, so this method
            ' also returns an empty string for Nothing.
            input = Trim(input)

            Dim intPos As Integer = 0
            Dim str As String = ""
            Dim strChar As String = ""

            ' The walk is the same 1-based Mid loop as in GetAlfanumericChars, character by
            ' character.
            For intPos = 1 To (input.Length)

                strChar = Mid(input, intPos, 1)

                ' Only the ten digits pass, so "CZ 123/45" becomes "12345". Signs and decimal
                ' separators are dropped too, so "-1,5" becomes "15".
                If strChar Like "[0-9]" Then
                    str &= strChar
                End If

            Next

            ' An input with no digits returns an empty string, which callers have to handle before
            ' treating the result as a number.
            Return str

        End Function

#End Region

    End Class
End Namespace
