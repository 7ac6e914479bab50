' Exports issued sales documents from the database into one XML data-pack file for an external
' accounting program's invoice import, and can lock the exported documents afterwards. ExportToXML
' first loads the header rows with one large query into a Faktury list. Two more passes then fill
' in each entry: its VAT breakdown lines become Polozka items, and credit or corrective documents
' get the numbers of their source documents appended to the note. Only then does it build the XML,
' choosing between two element layouts by the Verze setting and between Slovak and Czech variants
' by SkVerze, save the file, and lock the documents when asked. Progress, cancellation polling and
' completion go through the three events, and errors come back inside an ExportResponse instead of
' being thrown.
Imports System.Globalization
Imports System.Xml
Imports Core
Imports Core.Utils
Imports Core.NETCore
Imports IxleZa.EDI.Export.Export
Namespace Export.PohodaVFA
    ''' <summary>
    ''' The class keeps no fields of its own. Each call to ExportToXML builds its lists, commands
    ''' and XML document in locals, so the only state shared between an export and its caller is
    ''' what passes through the three events and the returned ExportResponse. Two calls on one
    ''' instance therefore do not see each other's data, though both use the shared
    ''' Database.Connection and the same settings.
    ''' </summary>
    Public Class Export
        ''' <summary>
        ''' TotalSteps is always 3 and TotalStepsIndex names the phase: 1 once while data loads, 2
        ''' once per invoice while the XML is built, and 3 once per document while locking. StepMax
        ''' and StepValue give progress inside the phase. In phases 2 and 3 StepMax is Faktury.Count
        ''' and StepValue runs from 1 up to it, so with 40 documents the last event of each phase
        ''' reports 40 of 40. The event is raised before the work of each step, not after it.
        ''' </summary>
        Public Event OnProgress(ByVal TotalSteps As Integer _
                                , ByVal TotalStepsIndex As Integer _
                                , ByVal TotalStepsText As String _
                                , ByVal StepMax As Integer _
                                , ByVal StepValue As Integer _
                                , ByVal StepText As String)
        ''' <summary>
        ''' Polled after each invoice in both layouts, after each VAT item in the second layout, and
        ''' after each lock. A handler stops the export by setting the ByRef Cancel to True. All
        ''' polls share one local flag, so once it is set the next check returns. A cancel during
        ''' generation returns before XMLDoc.Save, so no file is written. A cancel during locking
        ''' comes after the save, which leaves the file written and only the documents before that
        ''' point locked.
        ''' </summary>
        Public Event OnCheckCancel(ByRef Cancel As Boolean)
        ''' <summary>
        ''' Raised only on the full success path, after the save and any locking. A cancelled or
        ''' failed export returns without raising it, so a handler cannot use it to learn that the
        ''' method ended in general.
        ''' </summary>
        Public Event WorkCompleted()
        ''' <summary>
        ''' Exports the issued documents picked by the filters to File and returns an
        ''' ExportResponse. An IDStredisko of -1 or lower keeps every centre. DokladOd chooses the
        ''' filter: when it is non-empty, the number range DokladOd..DokladDo applies and the dates
        ''' are ignored; when it is empty, the day range DatumOd..DatumDo applies. Predkontace is
        ''' the accounting code used when a partner has none of its own. UcetniJednotka becomes the
        ''' ico attribute of the root, SkVerze selects the Slovak variants, and Zamknout locks each
        ''' exported document after the file is saved.
        ''' </summary>
        Public Function ExportToXML(ByVal IDStredisko As Integer, ByVal File As String, ByVal Predkontace As String, ByVal UcetniJednotka As String, ByVal SkVerze As Boolean, ByVal Zamknout As Boolean, Optional DatumOd As Date = Nothing, Optional DatumDo As Date = Nothing, Optional DokladOd As String = "", Optional DokladDo As String = "") As ExportResponse
            ' The three readers are declared before Try and start as Nothing, so the Catch block
            ' can tell which of them was opened and close only those still open.
            Dim dr As SqlClient.SqlDataReader = Nothing
            Dim dread As SqlClient.SqlDataReader = Nothing
            Dim dread_dph As SqlClient.SqlDataReader = Nothing
            Try
                ' One cancel flag is passed ByRef to every OnCheckCancel raise in the method. It
                ' is never reset, so the first True ends the export.
                Dim Cancel As Boolean = False
                ' Phase 1 reports step 1 of 2 and has no second report; the next progress event is
                ' already phase 2, raised for the first invoice.
                RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
                Dim _cleneniTuzemsko As String = ""
                Dim _cleneniZahranici As String = ""
                ' Read once, before any document is processed. Only the second XML layout uses it:
                ' there a non-empty value replaces the per-document typtext in the inv:text
                ' element of every invoice header.
                Dim textFA = Settings.Export.Pohoda.Shared.TextVydane
                ' The two KVDPH classification codes are read only for the Slovak format. For the
                ' Czech format they stay empty, so the classificationKVDPH block of the second
                ' layout stays off, and that block also tests SkVerze itself.
                If SkVerze Then
                    _cleneniTuzemsko = Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemskoVydane
                    _cleneniZahranici = Settings.Export.Pohoda.Shared.CleneniKVDPHZahraniciVydane
                End If

                Dim strSQL As String = ""
                Dim strwhere As String = ""
                ' The four rates come from GLOBAL_DPH_Sazby by IDKey. A missing key makes that
                ' rate 0.00, and the DPH1 or DPH2 join then sums the zero-rate lines instead. DPH1
                ' and DPH2 group by ID_Doklad, so lines at both @Sazba1 and @Sazba1B, or at both
                ' second rates, are summed into one row. A state in several groups takes its lowest
                ' group ID in the region join, so each document comes back once. Amount columns
                ' are forced to 0.0 when Je_Storno is 1. typ and typtext follow ID_DruhDokladu and
                ' StornoDoklad. Kinds 1 and 6 without storno become issuedInvoice. Kind 1 with
                ' storno and kind 8 become issuedCreditNotice in the Slovak format and
                ' issuedCorrectiveTax otherwise. Anything else becomes '--'. Kind 6 is selected
                ' only when ParagonyMeziFaktury is on, and an IDStredisko of -1 or lower keeps
                ' every centre. Payment forms 1 to 6 map to the listed codes, and any other value
                ' falls back to cash. The shipping code is the first two letters of the shipping
                ' name in upper case, or empty when there is no shipping.
                strSQL = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " & _
                        "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " & _
                        "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " & _
                        "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " & _
                        "SELECT * FROM ( select " & _
                         "DOKLADY.Adresa_ODB_Nazev as nazevodb, " & _
                         "DOKLADY.Adresa_ODB_Ulice as uliceodb, " & _
                         "DOKLADY.Adresa_ODB_Mesto as mestoodb, " & _
                         "DOKLADY.Adresa_ODB_PSC as pscodb, " & _
                         "DOKLADY.Adresa_ODB_Stat as statodb, " & _
                         "DOKLADY.Adresa_ODB_ICO as icoodb, " & _
                         "DOKLADY.Adresa_ODB_DIC as dicodb, " & _
                         "DOKLADY.Adresa_PRJ_Nazev as nazevprj, " & _
                         "DOKLADY.Adresa_PRJ_Ulice as uliceprj, " & _
                         "DOKLADY.Adresa_PRJ_Mesto as mestoprj, " & _
                         "DOKLADY.Adresa_PRJ_PSC as pscprj, " & _
                         "DOKLADY.Kurz2 as kurzmena, " & _
                         "DOKLADY.Poznamka as poznamka, " & _
                         "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " & _
                         "DOKLADY.Castka_Cizi as castkacizi, " & _
                         "DOKLADY.Datum as fakturazmena, " & _
                         "DOKLADY.Datum as datum, " & _
                         "DOKLADY.Datum_Vytvoreni as vytvorenie, " & _
                          "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumsplatnosti, " & _
                          "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumdodania, " & _
                         "DOKLADY.VariabilniSymbol as vsymbol, " & _
                         "DOKLADY.KonstantniSymbol as ksymbol, " & _
                         "DOKLADY.Cislo_Dokladu as cislo, " & _
                        "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) AND DOKLADY.StornoDoklad = 0 THEN 'issuedInvoice' " & _
                             "WHEN DOKLADY.ID_DruhDokladu = 1 AND DOKLADY.StornoDoklad = 1 THEN " & IIf(SkVerze = True, "'issuedCreditNotice'", "'issuedCorrectiveTax'") & _
                             " WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(SkVerze = True, "'issuedCreditNotice'", "'issuedCorrectiveTax'") & _
                             " ELSE '--' END as typ, " & _
                        "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " & _
                             "WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " & _
                             "WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(SkVerze = True, "'Dobropis k daňovému dokladu'", "'Fakturujeme Vám zboží a služby dle Vaší objednávky'") & _
                             " ELSE '--' END as typtext, " & _
                         "DOKLADY.ID as id, " & _
                         "DOKLADY.ID_Kontakt as firmaid, " & _
                         "DOKLADY.Adresa_ODB_Nazev as [text], " & _
                         "'P'  as pz, " & _
                         "'A' as zauctovana, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem_Cizi,0.000) END as kuhradecm, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem,0.000) END as kuhrade, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka,0.000) END as cena, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Sdani,0.0) END as cenasdph1," & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Dan,0.0) END as cenadph1, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Zaklad,0.0) END as cenabezdph1, " & _
                         "DPH1.Sazba as pdph1, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Sdani,0.0) END as cenasdph2, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Dan,0.0) END as cenadph2, " & _
                         "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Zaklad,0.0) END as cenabezdph2, " & _
                         "DPH2.Sazba as pdph2, " & _
                         "mena.Val_2 as mena, " & _
                         "CASE WHEN ISNULL(Je_Zahranicni,0)=1 THEN menacizi.Val_2 ELSE mena.Val_2 END as menacizi, " & _
                         "1 as firucet, " & _
                         "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " & _
                         "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'cash' " & _
                         "WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'draft' " & _
                         "WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'creditcard' " & _
                         "WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'advance' " & _
                         "WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'postal' " & _
                         "WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'delivery' ELSE 'cash' END as sposobuhrady, " & _
                         "1 as zmenaid, " & _
                         "isnull(region.ID,0) as cleneniDPH, " & _
                         "isnull(SYSTEM_Kontakty.DIC_2,'') as icDph " & _
                         "FROM Doklady " & _
                         "Left Join " & _
                         "(SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 OR Sazba=@Sazba1B GROUP BY ID_Doklad) DPH1 " & _
                         "ON DOKLADY.ID=DPH1.ID_Doklad " & _
                         "Left Join " & _
                         "(SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 OR Sazba=@Sazba2B GROUP BY ID_Doklad) DPH2 " & _
                         "ON DOKLADY.ID=DPH2.ID_Doklad " & _
                         "Left Join " & _
                         "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & _
                         "Left Join " & _
                         "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & _
                         "Left Join " & _
                         "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & _
                         "Left Join " & _
                         "DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" & _
                         "Left join SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                         "Left join (SELECT MIN(a_Ciselnik_CIS_SkupinyStatu.ID) as ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina GROUP BY a_Ciselnik_Staty_Skupiny.ID_Stat) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & _
                         "WHERE ID_TypDokladu=2 AND (ID_DruhDokladu = 1 OR ID_DruhDokladu = 8 " & IIf(Settings.Export.Pohoda.Shared.ParagonyMeziFaktury = True, " OR ID_DruhDokladu=" & CStr(6), "") & " ) " & _
                        IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & CStr(IDStredisko) & " ", "") & " ) DTBL "
                ' DokladOd decides the filter. With a number range, cislo is compared as text, so
                ' the bounds follow string order; for example '10' sorts before '9'. Only this
                ' branch sorts the rows by cislo. Otherwise each date bound is widened to a whole
                ' day, from 00:00:00 on DatumOd to 23:59:59 on DatumDo, and rows come back in
                ' whatever order the server returns. The list order fixes both the dataPackItem
                ' ids and the locking order.
                If DokladOd <> "" Then
                    strwhere = "WHERE cislo >= @DokladOd AND cislo <= @DokladDo order by cislo asc "
                Else
                    ' The dates are written as dd.MM.yyyy text into the SQL itself, so the server
                    ' reads them under its own date settings. The outer query filters on Datum,
                    ' which the derived table exposes through its datum alias.
                    strwhere = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
                End If
                ' The WHERE clause is appended after the closing DTBL alias. It therefore filters
                ' the derived table and can use the aliases of the inner SELECT, such as cislo,
                ' instead of the DOKLADY column names.
                strSQL = strSQL & strwhere
                ' Rounding style and type configured for the issued-documents export type. Every
                ' header amount read below passes through UtilsNumeric.Round with these two and
                ' keeps its Cislo_Zaokrouhlene. The tax rates pdph1 and pdph2 and all VAT item
                ' values are passed on without this rounding.
                Dim StylZaokrouhleni As Enums.RoundStyle = Settings.Export.Pohoda.Shared.StylZaokrouhleni(ExportType.PohodaVydaneDokladyXML)
                Dim TypZaokrouhleni As Enums.RoundType = Settings.Export.Pohoda.Shared.TypZaokrouhleni(ExportType.PohodaVydaneDokladyXML)
                ' Faktury collects one Faktura per header row. It is walked three times: through
                ' Colection in the two follow-up passes, and by 1-based Item from 1 to Count in
                ' the XML and locking loops.
                Dim Faktury As New FormatDefinition.Faktury
                Dim Polozky As New FormatDefinition.Polozky

                Dim cmd As New SqlClient.SqlCommand(strSQL, Database.Connection)
                ' The number range is bound as parameters only in the branch whose WHERE text
                ' names them. Both values are trimmed, so ' 5 ' and '5' select the same rows.
                If DokladOd <> "" Then
                    cmd.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
                    cmd.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
                End If
                ' dr stays open through both follow-up passes and is released only at
                ' Database.Close further down. The further commands on Database.Connection
                ' therefore run while it is open, which SqlClient allows only when the connection
                ' has multiple active result sets enabled.
                dr = cmd.ExecuteReader
                ' One command object serves every document's VAT-line query; only its CommandText
                ' changes from one document to the next.
                Dim cmddph As New SqlClient.SqlCommand
                cmddph.Connection = Database.Connection
                ' First pass, one Faktura per header row. Concatenating & "" turns a DBNull cell
                ' into an empty string before Trim, cSysnum or Val, so a missing text becomes ""
                ' and Val gives 0 for a missing ID or contact. The fakturazmena, datumsplatnosti
                ' and datumdodania columns go straight to CDate; the last two already fall back to
                ' Datum_Vytvoreni in the SQL.
                While dr.Read
                    ' The arguments are positional, so their order must stay in step with the
                    ' parameters of the FormatDefinition.Faktura constructor; swapping two amount
                    ' columns here would swap them silently in the XML. The Predkontace and
                    ' UcetniJednotka parameters are copied into every Faktura. The amounts arrive
                    ' already zeroed in SQL for cancelled documents and are rounded here with the
                    ' configured style and type.
                    Faktury.Add(New FormatDefinition.Faktura(Trim(dr.Item("nazevodb") & "") _
                        , Trim(dr.Item("uliceodb") & "") _
                        , Trim(dr.Item("mestoodb") & "") _
                        , Trim(dr.Item("pscodb") & "") _
                        , Trim(dr.Item("statodb") & "") _
                        , Trim(dr.Item("icoodb") & "") _
                        , Trim(dr.Item("dicodb") & "") _
                        , Trim(dr.Item("nazevprj") & "") _
                        , Trim(dr.Item("uliceprj") & "") _
                        , Trim(dr.Item("mestoprj") & "") _
                        , Trim(dr.Item("pscprj") & "") _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("kurzmena") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Trim(dr.Item("poznamka") & "") _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("castkazaokrouhleni") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("castkacizi") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , CDate(dr.Item("fakturazmena")) _
                        , CInt(Val(dr.Item("ID") & "")) _
                        , Trim(dr.Item("text") & "") _
                        , Trim(dr.Item("pz") & "") _
                        , Trim(dr.Item("zauctovana") & "") _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("kuhradecm") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("kuhrade") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cena") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenasdph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenadph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenabezdph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenasdph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenadph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Utils.UtilsNumeric.Round(Database.cSysnum(Trim(dr.Item("cenabezdph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene _
                        , Database.cSysnum(Trim(dr.Item("pdph1") & "")) _
                        , Database.cSysnum(Trim(dr.Item("pdph2") & "")) _
                        , Trim(dr.Item("menacizi") & "") _
                        , CInt(Val(dr.Item("firmaid") & "")) _
                        , CInt(Val(dr.Item("firucet") & "")) _
                        , Trim(dr.Item("sposobdopravy") & "") _
                        , Trim(dr.Item("sposobuhrady") & "") _
                        , CDate(dr.Item("datumsplatnosti")) _
                        , CDate(dr.Item("datumdodania")) _
                        , CDate(Trim(dr.Item("datum") & "")) _
                        , Trim(dr.Item("ksymbol") & "") _
                        , Trim(dr.Item("vsymbol") & "") _
                        , Trim(dr.Item("cislo") & "") _
                        , Trim(dr.Item("typ") & "") _
                        , Trim(dr.Item("typtext") & "") _
                        , CDate(Trim(dr.Item("vytvorenie") & "")) _
                        , Trim(Predkontace & "") _
                        , Trim(UcetniJednotka & "") _
                        , Trim(dr.Item("cleneniDPH") & "") _
                        , Trim(dr.Item("icDph") & "") _
                        ))
                End While
                ' Second pass: each Faktura's VAT breakdown becomes its Polozky list. Unlike the
                ' DPH1 and DPH2 joins of the header query, this reads every DOKLADY_DPH row of the
                ' document whatever its rate, so zero-rate lines appear as items too. Kurz2 and
                ' the foreign currency come from the document and are repeated on each line.
                For Each faktura As FormatDefinition.Faktura In Faktury.Colection
                    ' MenaCizi is looked up through DOKLADY.ID_Mena_Cizi, so on every line it
                    ' names the document's foreign currency, and it is empty when that ID has no
                    ' entry in a_Ciselnik.
                    cmddph.CommandText = "select Doklady_Dph.*, DOKLADY.Kurz2 as Kurz2 , DOKLADY.Mena, DOKLADY.ID_Mena_Cizi as IDMenaCizi, Mena.Val_2 as MenaCizi  from DOKLADY_DPH " & _
                                             "left join DOKLADY on Doklady.ID = DOKLADY_DPH.ID_Doklad " & _
                                             "left join a_Ciselnik Mena on Mena.ID = DOKLADY.ID_Mena_Cizi " & _
                                             "where DOKLADY_DPH.ID_Doklad = " & CStr(faktura.FakturaID)
                    dread = cmddph.ExecuteReader
                    While dread.Read
                        ' The rate is made a whole number with CInt, which rounds half to even:
                        ' 20.00 becomes 20 and 10.5 becomes 10. The Select Case on Sazba in the
                        ' second layout matches only whole percentages. The home and foreign base,
                        ' tax and total values are kept unrounded, and IDMenaCizi goes through
                        ' CInt of a trimmed string.
                        faktura.Polozky.Add(New FormatDefinition.Polozka(CInt(Database.cSysnum(Trim(dread.Item("Sazba") & ""))) _
                                                                               , Database.cSysnum(Trim(dread.Item("Zaklad") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("Dan") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("SDani") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("Zaklad_Cizi") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("Dan_Cizi") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("SDani_Cizi") & "")) _
                                                                               , Database.cSysnum(Trim(dread.Item("Kurz2") & "")) _
                                                                               , CInt(Trim(dread.Item("IDMenaCizi") & "")) _
                                                                               , Trim(dread.Item("MenaCizi") & "")))
                    End While
                    ' A command cannot execute again while its previous reader is open, so each
                    ' document's reader is closed before the next iteration calls ExecuteReader on
                    ' cmddph again.
                    dread.Close()
                Next
                ' The third pass uses its own command and a StringBuilder that is cleared for each
                ' document. Without the Clear, one document's source numbers would be appended to
                ' every later note.
                Dim cmd_dph As New SqlClient.SqlCommand
                cmd_dph.Connection = Database.Connection
                Dim sqlComboPoznamka As New System.Text.StringBuilder

                For Each faktura_dph As FormatDefinition.Faktura In Faktury.Colection
                    sqlComboPoznamka.Clear()
                    ' Only credit and corrective documents get the note suffix. The two type
                    ' strings are the values the header query writes into typ, so renaming them in
                    ' the SQL must be matched here and in the sign-flip tests of the second
                    ' layout.
                    If faktura_dph.TypFaktury.Trim = "issuedCreditNotice" Or faktura_dph.TypFaktury.Trim = "issuedCorrectiveTax" Then
                        ' Finds the distinct numbers of the documents that this document's items
                        ' point to through ID_Doklad_2. Items without a linked document, or whose
                        ' linked document has no number, are skipped by the null test. GROUP BY
                        ' removes duplicates, so three items taken from one invoice add its number
                        ' only once.
                        cmd_dph.CommandText = "select DOKLADY.Cislo_Dokladu as Cislo_Dokladu " & _
                                                 " from DOKLADY_Polozky " & _
                                                 " left join DOKLADY on DOKLADY.ID = DOKLADY_Polozky.ID_Doklad_2 " & _
                                                 " where not DOKLADY.Cislo_Dokladu is null " & _
                                                 " and  DOKLADY_Polozky.id_doklad = " & CStr(faktura_dph.FakturaID) & _
                                                 " group by DOKLADY.Cislo_Dokladu"
                        dread_dph = cmd_dph.ExecuteReader
                        While dread_dph.Read
                            ' Each source number adds ' / fa. č ', the trimmed number and a
                            ' trailing space. A credit note built from invoices A and B gets ' /
                            ' fa. č A  / fa. č B ' appended, in the order the server returns them.
                            sqlComboPoznamka.Append(" / fa. č " & Trim(dread_dph!Cislo_Dokladu) & " ")
                        End While
                        ' The suffix is added to the note already loaded into the Faktura. When
                        ' the note is written to inv:note, Trim removes only the outer spaces, so
                        ' the double spaces between entries stay.
                        faktura_dph.Poznamka += sqlComboPoznamka.ToString
                        dread_dph.Close()
                    End If
                Next

                ' The header reader is released only after both follow-up passes; from here on
                ' every value the XML needs is read from the Faktury list.
                Database.Close(dr, cmd)

                Dim XMLDoc As New Xml.XmlDocument
                ' XmlDocument.Save writes the file in the encoding named in this declaration, so
                ' the output of both layouts is Windows-1250 text.
                Dim XMLDecl As XmlDeclaration = XMLDoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
                ' Set by any VAT item priced in foreign currency. It is read after the item loop
                ' of the same invoice in the second layout and reset there once used; the first
                ' layout never touches it.
                Dim _aHasMenaCizi As Boolean = False
                ' Verze chooses between two complete layouts. True gives the first-version
                ' namespaces and a header-only invoice with a fixed invoiceSummary. False gives
                ' the version_2 namespaces with an invoiceDetail of VAT items, the Slovak KVDPH
                ' and icDph extras, and a foreign-currency summary only when an item needs it.
                If Settings.Export.Pohoda.Shared.Verze = True Then
                    XMLDoc.AppendChild(XMLDecl)
                    ' The root is created through the overload that takes a namespace, and the
                    ' xmlns attributes then declare the typ, inv and dat prefixes. Every element
                    ' created below passes its prefix together with a full namespace.
                    Dim Datapack As Xml.XmlElement = XMLDoc.CreateElement("dat:dataPack", "ns1")
                    Datapack.SetAttribute("xmlns:typ", "http://www.stormware.cz/schema/type.xsd")
                    Datapack.SetAttribute("xmlns:inv", "http://www.stormware.cz/schema/invoice.xsd")
                    Datapack.SetAttribute("xmlns:dat", "http://www.stormware.cz/schema/data.xsd")
                    Dim atrNote As Xml.XmlAttribute
                    atrNote = XMLDoc.CreateAttribute("note")
                    atrNote.Value = "Import faktur vydaných z IxleZa.7"
                    Datapack.Attributes.Append(atrNote)
                    Dim atrVersion As Xml.XmlAttribute
                    atrVersion = XMLDoc.CreateAttribute("version")
                    atrVersion.Value = "1.0"
                    Datapack.Attributes.Append(atrVersion)
                    Dim atrApplication As Xml.XmlAttribute
                    atrApplication = XMLDoc.CreateAttribute("application")
                    atrApplication.Value = "IxleZa.7"
                    Datapack.Attributes.Append(atrApplication)
                    Dim atrIco As Xml.XmlAttribute
                    atrIco = XMLDoc.CreateAttribute("ico")
                    ' The ico attribute carries UcetniJednotka unchanged, without the Trim that
                    ' was applied to the copies stored in each Faktura.
                    atrIco.Value = UcetniJednotka
                    Datapack.Attributes.Append(atrIco)
                    Dim atrId As Xml.XmlAttribute
                    atrId = XMLDoc.CreateAttribute("id")
                    atrId.Value = "IxleZa.7.FV"
                    Datapack.Attributes.Append(atrId)
                    XMLDoc.AppendChild(Datapack)


                    '------------------------

                    For i = 1 To Faktury.Count

                        ' With a Count of 0 the loop body never runs, so the saved file holds just
                        ' the root with its attributes.
                        RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, i, "Generování exportního souboru")

                        ' Each invoice gets its own dataPackItem, whose id attribute is the
                        ' 1-based position in Faktury; the third invoice is id 3. The integer i is
                        ' converted to text when it is assigned to Value.
                        Dim PackItem As Xml.XmlNode = XMLDoc.CreateElement("dat:dataPackItem", "http://www.stormware.cz/schema/data.xsd")
                        Dim idAtr As Xml.XmlAttribute
                        Dim idVersion As Xml.XmlAttribute
                        idAtr = XMLDoc.CreateAttribute("version")
                        idAtr.Value = "1.0"
                        PackItem.Attributes.Append(idAtr)
                        idVersion = XMLDoc.CreateAttribute("id")
                        idVersion.Value = i
                        PackItem.Attributes.Append(idVersion)

                        Datapack.AppendChild(PackItem)


                        ' Each dataPackItem holds exactly one inv:invoice. Every element is
                        ' appended as soon as it is created, so the order of the blocks below is
                        ' the order of the elements in the file.
                        Dim invItem As Xml.XmlNode = XMLDoc.CreateElement("inv:invoice", "http://www.stormware.cz/schema/invoice.xsd")
                        Dim invItemAtrVersion As Xml.XmlAttribute
                        invItemAtrVersion = XMLDoc.CreateAttribute("version")
                        invItemAtrVersion.Value = "1.0"
                        invItem.Attributes.Append(invItemAtrVersion)

                        PackItem.AppendChild(invItem)

                        Dim invHeader As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceHeader", "http://www.stormware.cz/schema/invoice.xsd")
                        invItem.AppendChild(invHeader)

                        Dim typ As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceType", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(typ)

                        Dim typVal As Xml.XmlNode
                        ' TypFaktury holds the typ column computed in SQL, including '--' for
                        ' kinds that match none of its cases; that value is written through as it
                        ' is.
                        typVal = XMLDoc.CreateTextNode(Faktury.Item(i).TypFaktury.Trim)
                        typ.AppendChild(typVal)

                        Dim invoiceNumber As Xml.XmlNode = XMLDoc.CreateElement("inv:number", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(invoiceNumber)

                        Dim invoiceNumberCur As Xml.XmlNode = XMLDoc.CreateElement("typ:numberRequested", "http://www.stormware.cz/schema/type.xsd")
                        invoiceNumber.AppendChild(invoiceNumberCur)

                        Dim invoiceNumberIn As Xml.XmlNode
                        ' CisloFA gets no further Trim because the cislo column was trimmed when
                        ' the Faktura was built. It goes into numberRequested inside inv:number.
                        invoiceNumberIn = XMLDoc.CreateTextNode(Faktury.Item(i).CisloFA)
                        invoiceNumberCur.AppendChild(invoiceNumberIn)

                        Dim variabilSymbolu As Xml.XmlNode = XMLDoc.CreateElement("inv:symVar", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(variabilSymbolu)

                        Dim variabilSymboluIn As Xml.XmlNode
                        variabilSymboluIn = XMLDoc.CreateTextNode(Faktury.Item(i).VariabilniSymbol.Trim)
                        variabilSymbolu.AppendChild(variabilSymboluIn)

                        Dim datum As Xml.XmlNode = XMLDoc.CreateElement("inv:date", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(datum)

                        Dim datumVal As Xml.XmlNode
                        ' Dates are written as yyyy-MM-dd with no time part.
                        datumVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumVystaveni.ToString("yyyy-MM-dd").Trim)
                        datum.AppendChild(datumVal)

                        ' dateTax repeats DatumVystaveni, the same value as inv:date, not the
                        ' datumdodania column loaded with the header.
                        Dim datumUcto As Xml.XmlNode = XMLDoc.CreateElement("inv:dateTax", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(datumUcto)

                        Dim datumUctoVal As Xml.XmlNode
                        datumUctoVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumVystaveni.ToString("yyyy-MM-dd").Trim)
                        datumUcto.AppendChild(datumUctoVal)

                        ' The due date is DatumSplatnost, which falls back to the creation date in
                        ' SQL when the document has none.
                        Dim datumSplatnosti As Xml.XmlNode = XMLDoc.CreateElement("inv:dateDue", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(datumSplatnosti)

                        Dim datumSplatnostiVal As Xml.XmlNode
                        datumSplatnostiVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumSplatnost.ToString("yyyy-MM-dd").Trim)
                        datumSplatnosti.AppendChild(datumSplatnostiVal)

                        ' A partner's own accounting code wins over the export-wide Predkontace.
                        ' When PredkontaceUse returns True for the contact, PredkontaceByPartner
                        ' supplies the text. Both branches build the same inv:accounting and
                        ' typ:ids structure; only the text differs.
                        If Partneri.Partner.PredkontaceUse(Faktury.Item(i).KontaktID) Then
                            Dim predkontaceNode As Xml.XmlNode = XMLDoc.CreateElement("inv:accounting", "http://www.stormware.cz/schema/invoice.xsd")
                            invHeader.AppendChild(predkontaceNode)
                            ' separation of predkontace
                            Dim predkontaceVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/type.xsd")
                            predkontaceNode.AppendChild(predkontaceVal)

                            Dim predkontaceValIn As Xml.XmlNode
                            predkontaceValIn = XMLDoc.CreateTextNode(Partneri.Partner.PredkontaceByPartner(Faktury.Item(i).KontaktID))
                            predkontaceVal.AppendChild(predkontaceValIn)
                        Else
                            Dim predkontaceNode As Xml.XmlNode = XMLDoc.CreateElement("inv:accounting", "http://www.stormware.cz/schema/invoice.xsd")
                            invHeader.AppendChild(predkontaceNode)
                            ' separation of predkontace
                            Dim predkontaceVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/type.xsd")
                            predkontaceNode.AppendChild(predkontaceVal)

                            Dim predkontaceValIn As Xml.XmlNode
                            predkontaceValIn = XMLDoc.CreateTextNode(Faktury.Item(i).Predkontace.Trim)
                            predkontaceVal.AppendChild(predkontaceValIn)
                            '---
                        End If

                        ' The VAT classification comes from cleneniDPH. The header query takes it
                        ' as the lowest state-group ID of the contact's country, or 0 when the
                        ' country is in no group or the document has no matching contact.
                        Dim cleneniDPH As Xml.XmlNode = XMLDoc.CreateElement("inv:classificationVAT", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(cleneniDPH)
                        ' separation of cleneniDPH
                        Dim cleneniDPHVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/type.xsd")
                        cleneniDPH.AppendChild(cleneniDPHVal)

                        ' Group 1 selects the domestic code, and any other value, 0 included,
                        ' selects the foreign one. An empty setting falls back to the literal 'UD'
                        ' for domestic and 'UDdodEU' for foreign, so a contact with no group gets
                        ' the foreign code or its default.
                        If Faktury.Item(i).CleneniDPH = 1 Then
                            If Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane = "" Then
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode("UD")
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            Else
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane)
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            End If
                        Else
                            If Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane = "" Then
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode("UDdodEU")
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            Else
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane)
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            End If
                        End If

                        ' The first layout always takes the header text from typtext; the textFA
                        ' override applies only in the second layout.
                        Dim popis As Xml.XmlNode = XMLDoc.CreateElement("inv:text", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(popis)

                        Dim popisVal As Xml.XmlNode
                        popisVal = XMLDoc.CreateTextNode(Faktury.Item(i).TypText.Trim)
                        popis.AppendChild(popisVal)

                        ' When the contact has an external ID, the partner is identified by that
                        ' ID plus the configured external system name, and no address is written.
                        ' Otherwise the billing and delivery addresses are embedded, and the
                        ' importing side gets no ID to match on.
                        If Partneri.Partner.ExtIDUse(Faktury.Item(i).KontaktID) Then
                            '-19.02.2011-new code for partner id
                            Dim partner As Xml.XmlNode = XMLDoc.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/invoice.xsd")
                            invHeader.AppendChild(partner)

                            '-extenal id
                            Dim extId As Xml.XmlNode = XMLDoc.CreateElement("typ:extId", "http://www.stormware.cz/schema/type.xsd")
                            Dim extIdVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/type.xsd")
                            Dim externalID As Xml.XmlNode = XMLDoc.CreateTextNode(Partneri.Partner.ExtID(Faktury.Item(i).KontaktID))
                            extIdVal.AppendChild(externalID)
                            extId.AppendChild(extIdVal)
                            partner.AppendChild(extId)

                            '-exsystemName
                            Dim exSystemName As Xml.XmlNode = XMLDoc.CreateElement("typ:exSystemName", "http://www.stormware.cz/schema/type.xsd")
                            Dim exName As Xml.XmlNode = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.ExSystemName)
                            exSystemName.AppendChild(exName)
                            extId.AppendChild(exSystemName)
                        Else
                            '-06.06.2011-new code for partner info vydane fakutry
                            Dim partner As Xml.XmlNode = XMLDoc.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/invoice.xsd")
                            invHeader.AppendChild(partner)

                            Dim adresar As Xml.XmlNode = XMLDoc.CreateElement("typ:address", "http://www.stormware.cz/schema/type.xsd")
                            partner.AppendChild(adresar)

                            Dim nazev As Xml.XmlNode = XMLDoc.CreateElement("typ:company", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(nazev)

                            Dim nazevval As Xml.XmlNode
                            nazevval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbNazev.Trim)
                            nazev.AppendChild(nazevval)

                            Dim mesto As Xml.XmlNode = XMLDoc.CreateElement("typ:city", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(mesto)

                            Dim mestoval As Xml.XmlNode
                            ' The city is cut to its first 30 characters with Mid, so a
                            ' 35-character name loses its last 5 and a shorter one passes
                            ' unchanged. Name, street, zip, ico and dic are written at full
                            ' length, each already trimmed when loaded.
                            mestoval = XMLDoc.CreateTextNode(Mid(Faktury.Item(i).AdresaOdbMesto, 1, 30))
                            mesto.AppendChild(mestoval)

                            Dim ulice As Xml.XmlNode = XMLDoc.CreateElement("typ:street", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(ulice)

                            Dim ulicedval As Xml.XmlNode
                            ulicedval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbUlice.Trim)
                            ulice.AppendChild(ulicedval)

                            Dim psc As Xml.XmlNode = XMLDoc.CreateElement("typ:zip", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(psc)

                            Dim pscval As Xml.XmlNode
                            pscval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbPsc.Trim)
                            psc.AppendChild(pscval)

                            Dim ico As Xml.XmlNode = XMLDoc.CreateElement("typ:ico", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(ico)

                            Dim icoMao As Xml.XmlNode
                            icoMao = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbIco.Trim)
                            ico.AppendChild(icoMao)

                            Dim dic As Xml.XmlNode = XMLDoc.CreateElement("typ:dic", "http://www.stormware.cz/schema/type.xsd")
                            adresar.AppendChild(dic)

                            Dim dicMao As Xml.XmlNode
                            dicMao = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbDic.Trim)
                            dic.AppendChild(dicMao)

                            ' The delivery address comes from the Adresa_PRJ columns, with the
                            ' same 30-character cut on the city, and carries no ico or dic.
                            Dim partneradresa As Xml.XmlNode = XMLDoc.CreateElement("typ:shipToAddress", "http://www.stormware.cz/schema/type.xsd")
                            partner.AppendChild(partneradresa)

                            Dim nazev1 As Xml.XmlNode = XMLDoc.CreateElement("typ:company", "http://www.stormware.cz/schema/type.xsd")
                            partneradresa.AppendChild(nazev1)

                            Dim nazevval1 As Xml.XmlNode
                            nazevval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjNazev.Trim)
                            nazev1.AppendChild(nazevval1)


                            Dim mesto1 As Xml.XmlNode = XMLDoc.CreateElement("typ:city", "http://www.stormware.cz/schema/type.xsd")
                            partneradresa.AppendChild(mesto1)

                            Dim mestoval1 As Xml.XmlNode
                            mestoval1 = XMLDoc.CreateTextNode(Mid(Faktury.Item(i).AdresaPrjMesto, 1, 30))
                            mesto1.AppendChild(mestoval1)

                            Dim ulice1 As Xml.XmlNode = XMLDoc.CreateElement("typ:street", "http://www.stormware.cz/schema/type.xsd")
                            partneradresa.AppendChild(ulice1)

                            Dim ulicedval1 As Xml.XmlNode
                            ulicedval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjUlice.Trim)
                            ulice1.AppendChild(ulicedval1)

                            Dim psc1 As Xml.XmlNode = XMLDoc.CreateElement("typ:zip", "http://www.stormware.cz/schema/type.xsd")
                            partneradresa.AppendChild(psc1)

                            Dim pscval1 As Xml.XmlNode
                            pscval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjPsc.Trim)
                            psc1.AppendChild(pscval1)
                        End If


                        ' The payment code is the text the header query mapped from
                        ' ID_FormaUhrady, so an unknown or missing form arrives here as cash.
                        Dim formauhrady As Xml.XmlNode = XMLDoc.CreateElement("inv:paymentType", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(formauhrady)
                        ' separation of formauhrady
                        Dim formauhradyVal As Xml.XmlNode = XMLDoc.CreateElement("typ:paymentType", "http://www.stormware.cz/schema/type.xsd")
                        formauhrady.AppendChild(formauhradyVal)

                        Dim formauhradyValIn As Xml.XmlNode
                        formauhradyValIn = XMLDoc.CreateTextNode(Faktury.Item(i).ZpusobUhrady.Trim)
                        formauhradyVal.AppendChild(formauhradyValIn)
                        '---------

                        Dim konstantnysymbol As Xml.XmlNode = XMLDoc.CreateElement("inv:symConst", "http://www.stormware.cz/schema/invoice.xsd")
                        ' symConst is written even when the constant symbol is empty, as an
                        ' element with empty text.
                        invHeader.AppendChild(konstantnysymbol)

                        Dim konstantnysymbolVal As Xml.XmlNode
                        konstantnysymbolVal = XMLDoc.CreateTextNode(Faktury.Item(i).KonstantniSymbol.Trim)
                        konstantnysymbol.AppendChild(konstantnysymbolVal)

                        Dim poznamka As Xml.XmlNode = XMLDoc.CreateElement("inv:note", "http://www.stormware.cz/schema/invoice.xsd")
                        invHeader.AppendChild(poznamka)

                        Dim fakturaPoznamka As Xml.XmlNode
                        fakturaPoznamka = XMLDoc.CreateTextNode(Faktury.Item(i).Poznamka.Trim)
                        poznamka.AppendChild(fakturaPoznamka)


                        ' In the first layout the amounts appear only in invoiceSummary. priceNone
                        ' is always 0, and the reduced and standard bases and taxes come from the
                        ' Faktura's Snizena and Zakladni properties, already rounded when loaded.
                        Dim summary As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceSummary", "http://www.stormware.cz/schema/invoice.xsd")
                        invItem.AppendChild(summary)

                        Dim homecurency As Xml.XmlNode = XMLDoc.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/invoice.xsd")
                        summary.AppendChild(homecurency)

                        Dim priceNone As Xml.XmlNode = XMLDoc.CreateElement("typ:priceNone", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(priceNone)

                        Dim priceNoneVal As Xml.XmlNode
                        priceNoneVal = XMLDoc.CreateTextNode("0")
                        priceNone.AppendChild(priceNoneVal)

                        Dim priceLow As Xml.XmlNode = XMLDoc.CreateElement("typ:priceLow", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(priceLow)

                        Dim priceLowVal As Xml.XmlNode
                        ' InvariantCulture keeps a dot as the decimal separator whatever the
                        ' machine's culture, so 1234.5 is written as 1234.5 and never as 1234,5.
                        priceLowVal = XMLDoc.CreateTextNode(Faktury.Item(i).CenabezDPHSnizena.ToString(CultureInfo.InvariantCulture))
                        priceLow.AppendChild(priceLowVal)

                        Dim priVLowa As Xml.XmlNode = XMLDoc.CreateElement("typ:priceLowVAT", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(priVLowa)

                        Dim priVLowaVal As Xml.XmlNode
                        priVLowaVal = XMLDoc.CreateTextNode(Faktury.Item(i).CenaDPHSnizena.ToString(CultureInfo.InvariantCulture))
                        priVLowa.AppendChild(priVLowaVal)

                        Dim vahigh As Xml.XmlNode = XMLDoc.CreateElement("typ:priceHigh", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(vahigh)

                        Dim vahighVal As Xml.XmlNode
                        vahighVal = XMLDoc.CreateTextNode(Faktury.Item(i).CenabezDPHZakladni.ToString(CultureInfo.InvariantCulture))
                        vahigh.AppendChild(vahighVal)

                        Dim partHigh As Xml.XmlNode = XMLDoc.CreateElement("typ:priceHighVAT", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(partHigh)

                        Dim partHighVal As Xml.XmlNode
                        partHighVal = XMLDoc.CreateTextNode(Faktury.Item(i).CenaDPHZakladni.ToString(CultureInfo.InvariantCulture))
                        partHigh.AppendChild(partHighVal)

                        ' priceRound carries the document's rounding amount, itself rounded with
                        ' the configured style when loaded.
                        Dim Zaokrouhleni As Xml.XmlNode = XMLDoc.CreateElement("typ:round", "http://www.stormware.cz/schema/type.xsd")
                        homecurency.AppendChild(Zaokrouhleni)

                        Dim zPrice As Xml.XmlNode = XMLDoc.CreateElement("typ:priceRound", "http://www.stormware.cz/schema/type.xsd")
                        Zaokrouhleni.AppendChild(zPrice)

                        Dim zPriceval As Xml.XmlNode
                        zPriceval = XMLDoc.CreateTextNode(Faktury.Item(i).CastkaZaokrouhleni.ToString(CultureInfo.InvariantCulture))
                        zPrice.AppendChild(zPriceval)

                        ' In this layout the foreignCurrency block is written for every invoice,
                        ' home-currency ones included. It holds the currency code from Mena, the
                        ' rate Kurz and the foreign total CastkaCizi.
                        Dim foreign As Xml.XmlNode = XMLDoc.CreateElement("inv:foreignCurrency", "http://www.stormware.cz/schema/invoice.xsd")
                        summary.AppendChild(foreign)

                        Dim currency As Xml.XmlNode = XMLDoc.CreateElement("typ:currency", "http://www.stormware.cz/schema/type.xsd")
                        foreign.AppendChild(currency)

                        '-23.02.2011-new code-------------------
                        Dim currencyIds As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/type.xsd")
                        currency.AppendChild(currencyIds)

                        Dim currencyIdsVal As Xml.XmlNode
                        currencyIdsVal = XMLDoc.CreateTextNode(Faktury.Item(i).Mena.Trim)
                        currencyIds.AppendChild(currencyIdsVal)
                        '---------------------------------------

                        Dim kurzY As Xml.XmlNode = XMLDoc.CreateElement("typ:rate", "http://www.stormware.cz/schema/type.xsd")
                        foreign.AppendChild(kurzY)


                        Dim kurzyval As Xml.XmlNode
                        kurzyval = XMLDoc.CreateTextNode(Faktury.Item(i).Kurz.ToString(CultureInfo.InvariantCulture))
                        kurzY.AppendChild(kurzyval)

                        Dim priceSum As Xml.XmlNode = XMLDoc.CreateElement("typ:priceSum", "http://www.stormware.cz/schema/type.xsd")
                        foreign.AppendChild(priceSum)


                        Dim priceSumval As Xml.XmlNode
                        priceSumval = XMLDoc.CreateTextNode(Faktury.Item(i).CastkaCizi.ToString(CultureInfo.InvariantCulture))
                        priceSum.AppendChild(priceSumval)
                        ' Cancellation is polled once per invoice in this layout, after its XML is
                        ' complete; returning here skips the save.
                        RaiseEvent OnCheckCancel(Cancel)
                        If Cancel Then Return New ExportResponse(True, "Export přerušen uživatelem.")
                    Next
                Else
                    ' The second layout repeats the root attributes of the first, with version 2.0
                    ' and the version_2 namespaces.
                    XMLDoc.AppendChild(XMLDecl)
                    Dim Datapack As Xml.XmlElement = XMLDoc.CreateElement("dat:dataPack", "ns1")
                    Datapack.SetAttribute("xmlns:typ", "http://www.stormware.cz/schema/version_2/type.xsd")
                    Datapack.SetAttribute("xmlns:inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                    Datapack.SetAttribute("xmlns:dat", "http://www.stormware.cz/schema/version_2/data.xsd")
                    Dim atrNote As Xml.XmlAttribute
                    atrNote = XMLDoc.CreateAttribute("note")
                    atrNote.Value = "Import faktur vydaných z IxleZa.7"
                    Datapack.Attributes.Append(atrNote)
                    Dim atrVersion As Xml.XmlAttribute
                    atrVersion = XMLDoc.CreateAttribute("version")
                    atrVersion.Value = "2.0"
                    Datapack.Attributes.Append(atrVersion)
                    Dim atrApplication As Xml.XmlAttribute
                    atrApplication = XMLDoc.CreateAttribute("application")
                    atrApplication.Value = "IxleZa.7"
                    Datapack.Attributes.Append(atrApplication)
                    Dim atrIco As Xml.XmlAttribute
                    atrIco = XMLDoc.CreateAttribute("ico")
                    atrIco.Value = UcetniJednotka
                    Datapack.Attributes.Append(atrIco)
                    Dim atrId As Xml.XmlAttribute
                    atrId = XMLDoc.CreateAttribute("id")
                    atrId.Value = "IxleZa.7.FV"
                    Datapack.Attributes.Append(atrId)
                    XMLDoc.AppendChild(Datapack)

                    '------------------------


                    For i = 1 To Faktury.Count

                        RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, i, "Generování exportního souboru")

                        ' Item, invoice and header elements carry version 2.0 and the version_2
                        ' namespaces. The header fields up to the VAT classification follow the
                        ' first layout element for element.
                        Dim PackItem As Xml.XmlNode = XMLDoc.CreateElement("dat:dataPackItem", "http://www.stormware.cz/schema/version_2/data.xsd")
                        Dim idAtr As Xml.XmlAttribute
                        Dim idVersion As Xml.XmlAttribute
                        idAtr = XMLDoc.CreateAttribute("version")
                        idAtr.Value = "2.0"
                        PackItem.Attributes.Append(idAtr)
                        idVersion = XMLDoc.CreateAttribute("id")
                        idVersion.Value = i
                        PackItem.Attributes.Append(idVersion)

                        Datapack.AppendChild(PackItem)


                        Dim invItem As Xml.XmlNode = XMLDoc.CreateElement("inv:invoice", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        Dim invItemAtrVersion As Xml.XmlAttribute
                        invItemAtrVersion = XMLDoc.CreateAttribute("version")
                        invItemAtrVersion.Value = "2.0"
                        invItem.Attributes.Append(invItemAtrVersion)

                        PackItem.AppendChild(invItem)

                        Dim invHeader As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceHeader", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invItem.AppendChild(invHeader)

                        Dim typ As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceType", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(typ)

                        Dim typVal As Xml.XmlNode
                        typVal = XMLDoc.CreateTextNode(Faktury.Item(i).TypFaktury.Trim)
                        typ.AppendChild(typVal)

                        Dim invoiceNumber As Xml.XmlNode = XMLDoc.CreateElement("inv:number", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(invoiceNumber)

                        Dim invoiceNumberCur As Xml.XmlNode = XMLDoc.CreateElement("typ:numberRequested", "http://www.stormware.cz/schema/version_2/type.xsd")
                        invoiceNumber.AppendChild(invoiceNumberCur)

                        Dim invoiceNumberIn As Xml.XmlNode
                        invoiceNumberIn = XMLDoc.CreateTextNode(Faktury.Item(i).CisloFA)
                        invoiceNumberCur.AppendChild(invoiceNumberIn)

                        Dim variabilSymbolu As Xml.XmlNode = XMLDoc.CreateElement("inv:symVar", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(variabilSymbolu)

                        Dim variabilSymboluIn As Xml.XmlNode
                        variabilSymboluIn = XMLDoc.CreateTextNode(Faktury.Item(i).VariabilniSymbol.Trim)
                        variabilSymbolu.AppendChild(variabilSymboluIn)

                        Dim datum As Xml.XmlNode = XMLDoc.CreateElement("inv:date", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(datum)

                        Dim datumVal As Xml.XmlNode
                        datumVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumVystaveni.ToString("yyyy-MM-dd").Trim)
                        datum.AppendChild(datumVal)

                        Dim datumUcto As Xml.XmlNode = XMLDoc.CreateElement("inv:dateTax", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(datumUcto)

                        Dim datumUctoVal As Xml.XmlNode
                        ' As in the first layout, dateTax repeats the issue date.
                        datumUctoVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumVystaveni.ToString("yyyy-MM-dd").Trim)
                        datumUcto.AppendChild(datumUctoVal)

                        Dim datumSplatnosti As Xml.XmlNode = XMLDoc.CreateElement("inv:dateDue", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(datumSplatnosti)

                        Dim datumSplatnostiVal As Xml.XmlNode
                        datumSplatnostiVal = XMLDoc.CreateTextNode(Faktury.Item(i).DatumSplatnost.ToString("yyyy-MM-dd").Trim)
                        datumSplatnosti.AppendChild(datumSplatnostiVal)

                        If Partneri.Partner.PredkontaceUse(Faktury.Item(i).KontaktID) Then
                            Dim predkontaceNode As Xml.XmlNode = XMLDoc.CreateElement("inv:accounting", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(predkontaceNode)
                            ' separation of predkontace
                            Dim predkontaceVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                            predkontaceNode.AppendChild(predkontaceVal)

                            Dim predkontaceValIn As Xml.XmlNode
                            predkontaceValIn = XMLDoc.CreateTextNode(Partneri.Partner.PredkontaceByPartner(Faktury.Item(i).KontaktID))
                            predkontaceVal.AppendChild(predkontaceValIn)
                        Else
                            Dim predkontaceNode As Xml.XmlNode = XMLDoc.CreateElement("inv:accounting", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(predkontaceNode)
                            ' separation of predkontace
                            Dim predkontaceVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                            predkontaceNode.AppendChild(predkontaceVal)

                            Dim predkontaceValIn As Xml.XmlNode
                            predkontaceValIn = XMLDoc.CreateTextNode(Faktury.Item(i).Predkontace.Trim)
                            predkontaceVal.AppendChild(predkontaceValIn)
                            '---
                        End If

                        Dim cleneniDPH As Xml.XmlNode = XMLDoc.CreateElement("inv:classificationVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(cleneniDPH)
                        ' separation of cleneniDPH
                        Dim cleneniDPHVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                        cleneniDPH.AppendChild(cleneniDPHVal)

                        If Faktury.Item(i).CleneniDPH = 1 Then
                            If Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane = "" Then
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode("UD")
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            Else
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane)
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            End If
                        Else
                            If Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane = "" Then
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode("UDdodEU")
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            Else
                                Dim cleneniDPHValIn As Xml.XmlNode
                                cleneniDPHValIn = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane)
                                cleneniDPHVal.AppendChild(cleneniDPHValIn)
                            End If
                        End If

                        ' The Slovak KVDPH block is added when either code is configured. It
                        ' follows the same group test as classificationVAT but has no default, so
                        ' with only the domestic code set, a foreign customer's element is written
                        ' with empty text.
                        If SkVerze And (_cleneniTuzemsko.Length > 0 Or _cleneniZahranici.Length > 0) Then
                            '-02.02.2012-new code for only slovakia------------------
                            Dim cleneniKVDPH As Xml.XmlNode = XMLDoc.CreateElement("inv:classificationKVDPH", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(cleneniKVDPH)
                            ' separation of cleneniDPH
                            Dim cleneniKVDPHVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                            cleneniKVDPH.AppendChild(cleneniKVDPHVal)

                            If Faktury.Item(i).CleneniDPH = 1 Then
                                Dim cleneniKVDPHValIn As Xml.XmlNode
                                cleneniKVDPHValIn = XMLDoc.CreateTextNode(_cleneniTuzemsko)
                                cleneniKVDPHVal.AppendChild(cleneniKVDPHValIn)
                            Else
                                Dim cleneniKVDPHValIn As Xml.XmlNode
                                cleneniKVDPHValIn = XMLDoc.CreateTextNode(_cleneniZahranici)
                                cleneniKVDPHVal.AppendChild(cleneniKVDPHValIn)
                            End If
                            '-------------------------------------------------------
                        End If
                        ' A non-empty TextVydane setting replaces typtext as the header text of
                        ' every invoice; when it is empty, each invoice keeps its own typtext.
                        If textFA.Length > 0 Then
                            Dim popis As Xml.XmlNode = XMLDoc.CreateElement("inv:text", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(popis)
                            Dim popisVal As Xml.XmlNode
                            popisVal = XMLDoc.CreateTextNode(textFA)
                            popis.AppendChild(popisVal)
                        Else
                            Dim popis As Xml.XmlNode = XMLDoc.CreateElement("inv:text", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(popis)
                            Dim popisVal As Xml.XmlNode
                            popisVal = XMLDoc.CreateTextNode(Faktury.Item(i).TypText.Trim)
                            popis.AppendChild(popisVal)
                        End If

                        If Partneri.Partner.ExtIDUse(Faktury.Item(i).KontaktID) Then
                            '-19.02.2011-new code for partner id
                            Dim partner As Xml.XmlNode = XMLDoc.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(partner)

                            '-extenal id
                            Dim extId As Xml.XmlNode = XMLDoc.CreateElement("typ:extId", "http://www.stormware.cz/schema/version_2/type.xsd")
                            Dim extIdVal As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                            Dim externalID As Xml.XmlNode = XMLDoc.CreateTextNode(Partneri.Partner.ExtID(Faktury.Item(i).KontaktID))
                            extIdVal.AppendChild(externalID)
                            partner.AppendChild(extId)
                            extId.AppendChild(extIdVal)

                            '-exsystemName
                            Dim exSystemName As Xml.XmlNode = XMLDoc.CreateElement("typ:exSystemName", "http://www.stormware.cz/schema/version_2/type.xsd")
                            Dim exName As Xml.XmlNode = XMLDoc.CreateTextNode(Settings.Export.Pohoda.Shared.ExSystemName)
                            exSystemName.AppendChild(exName)
                            extId.AppendChild(exSystemName)
                            ' AppendChild on a node that is already in the tree moves it instead
                            ' of adding a copy. extId was already appended above, so this second
                            ' call leaves partner with a single extId child holding both the ids
                            ' and exSystemName.
                            partner.AppendChild(extId)
                        Else
                            Dim partner As Xml.XmlNode = XMLDoc.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invHeader.AppendChild(partner)

                            Dim adresar As Xml.XmlNode = XMLDoc.CreateElement("typ:address", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partner.AppendChild(adresar)

                            Dim nazev As Xml.XmlNode = XMLDoc.CreateElement("typ:company", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(nazev)

                            Dim nazevval As Xml.XmlNode
                            nazevval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbNazev.Trim)
                            nazev.AppendChild(nazevval)

                            Dim mesto As Xml.XmlNode = XMLDoc.CreateElement("typ:city", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(mesto)

                            Dim mestoval As Xml.XmlNode
                            mestoval = XMLDoc.CreateTextNode(Mid(Faktury.Item(i).AdresaOdbMesto, 1, 30))
                            mesto.AppendChild(mestoval)

                            Dim ulice As Xml.XmlNode = XMLDoc.CreateElement("typ:street", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(ulice)

                            Dim ulicedval As Xml.XmlNode
                            ulicedval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbUlice.Trim)
                            ulice.AppendChild(ulicedval)

                            Dim psc As Xml.XmlNode = XMLDoc.CreateElement("typ:zip", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(psc)

                            Dim pscval As Xml.XmlNode
                            pscval = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbPsc.Trim)
                            psc.AppendChild(pscval)

                            Dim ico As Xml.XmlNode = XMLDoc.CreateElement("typ:ico", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(ico)

                            Dim icoMao As Xml.XmlNode
                            icoMao = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbIco.Trim)
                            ico.AppendChild(icoMao)

                            Dim dic As Xml.XmlNode = XMLDoc.CreateElement("typ:dic", "http://www.stormware.cz/schema/version_2/type.xsd")
                            adresar.AppendChild(dic)

                            Dim dicMao As Xml.XmlNode
                            dicMao = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaOdbDic.Trim)
                            dic.AppendChild(dicMao)

                            '-15.7.2011-new code-------------------
                            If SkVerze And Faktury.Item(i).IcDph.Trim.Length > 0 And Not Faktury.Item(i).IcDph.Trim = "neníplátcemDP" Then
                                '-09.08.2011-new code-------------------
                                Dim icDph As Xml.XmlNode = XMLDoc.CreateElement("typ:icDph", "http://www.stormware.cz/schema/version_2/type.xsd")
                                adresar.AppendChild(icDph)

                                Dim icDphMao As Xml.XmlNode
                                icDphMao = XMLDoc.CreateTextNode(Faktury.Item(i).IcDph.Trim)
                                icDph.AppendChild(icDphMao)
                            End If
                            '----------------------------------------

                            Dim partneradresa As Xml.XmlNode = XMLDoc.CreateElement("typ:shipToAddress", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partner.AppendChild(partneradresa)

                            Dim nazev1 As Xml.XmlNode = XMLDoc.CreateElement("typ:company", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partneradresa.AppendChild(nazev1)

                            Dim nazevval1 As Xml.XmlNode
                            nazevval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjNazev.Trim)
                            nazev1.AppendChild(nazevval1)


                            Dim mesto1 As Xml.XmlNode = XMLDoc.CreateElement("typ:city", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partneradresa.AppendChild(mesto1)

                            Dim mestoval1 As Xml.XmlNode
                            mestoval1 = XMLDoc.CreateTextNode(Mid(Faktury.Item(i).AdresaPrjMesto, 1, 30))
                            mesto1.AppendChild(mestoval1)

                            Dim ulice1 As Xml.XmlNode = XMLDoc.CreateElement("typ:street", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partneradresa.AppendChild(ulice1)

                            Dim ulicedval1 As Xml.XmlNode
                            ulicedval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjUlice.Trim)
                            ulice1.AppendChild(ulicedval1)

                            Dim psc1 As Xml.XmlNode = XMLDoc.CreateElement("typ:zip", "http://www.stormware.cz/schema/version_2/type.xsd")
                            partneradresa.AppendChild(psc1)

                            Dim pscval1 As Xml.XmlNode
                            pscval1 = XMLDoc.CreateTextNode(Faktury.Item(i).AdresaPrjPsc.Trim)
                            psc1.AppendChild(pscval1)
                        End If


                        ' From the payment type onwards the header matches the first layout again:
                        ' payment code, constant symbol and the note with any source-document
                        ' suffix.
                        Dim formauhrady As Xml.XmlNode = XMLDoc.CreateElement("inv:paymentType", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(formauhrady)
                        ' separation of formauhrady
                        Dim formauhradyVal As Xml.XmlNode = XMLDoc.CreateElement("typ:paymentType", "http://www.stormware.cz/schema/version_2/type.xsd")
                        formauhrady.AppendChild(formauhradyVal)

                        Dim formauhradyValIn As Xml.XmlNode
                        formauhradyValIn = XMLDoc.CreateTextNode(Faktury.Item(i).ZpusobUhrady.Trim)
                        formauhradyVal.AppendChild(formauhradyValIn)
                        '---------

                        Dim konstantnysymbol As Xml.XmlNode = XMLDoc.CreateElement("inv:symConst", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(konstantnysymbol)

                        Dim konstantnysymbolVal As Xml.XmlNode
                        konstantnysymbolVal = XMLDoc.CreateTextNode(Faktury.Item(i).KonstantniSymbol.Trim)
                        konstantnysymbol.AppendChild(konstantnysymbolVal)

                        Dim poznamka As Xml.XmlNode = XMLDoc.CreateElement("inv:note", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        invHeader.AppendChild(poznamka)

                        Dim fakturaPoznamka As Xml.XmlNode
                        fakturaPoznamka = XMLDoc.CreateTextNode(Faktury.Item(i).Poznamka.Trim)
                        poznamka.AppendChild(fakturaPoznamka)

                        ' These three are declared once per invoice, outside the item loop. An
                        ' item whose rate matches none of the Select cases keeps the values set by
                        ' the previous item of this invoice. For the first item they are empty,
                        ' and the rateVAT and percentVAT writers then fall back to none and 0,
                        ' while inv:text stays empty.
                        Dim _text As String = ""
                        Dim _dphclass As String = ""
                        Dim _dphprc As String = ""

                        ' The detail element is appended before any item exists. Either the item
                        ' loop or the placeholder after it supplies at least one invoiceItem,
                        ' whether Polozky is empty or not.
                        Dim detail As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceDetail", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'has to be present and non-empty
                        invItem.AppendChild(detail)

                        ' One invoiceItem per VAT line, with quantity 1 and the line's whole base
                        ' as unit price, so each item sums up everything at one rate rather than a
                        ' single product.
                        For Each itm As FormatDefinition.Polozka In Faktury.Item(i).Polozky
                            Dim polozka As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceItem", "http://www.stormware.cz/schema/version_2/invoice.xsd") '(mandatory - multi-occurrence)
                            detail.AppendChild(polozka)

                            '--------------- SLOVAKIA -----------------------------------------------------
                            If SkVerze Then
                                ' Slovak rates: 20 is high, 10 low and 19 historyLow. A zero-rate
                                ' line is labelled as rounding when its home and foreign base are
                                ' equal, and as a foreign-currency summary otherwise; a 0-rate
                                ' line with Zaklad 0.4 and ZakladCizi 0.4 becomes the rounding
                                ' item.
                                Select Case itm.Sazba
                                    Case 0
                                        If itm.Zaklad = itm.ZakladCizi Then
                                            _text = "Zaokrouhlení"
                                            _dphclass = "none"
                                            _dphprc = "0"
                                        Else
                                            _text = "Souhrn v cizi měně"
                                            _dphclass = "none"
                                            _dphprc = "0"
                                        End If
                                    Case 20 '20%
                                        _text = "Souhrn položek v sazbě 20%"
                                        _dphclass = "high"
                                        _dphprc = "20"
                                    Case 10
                                        _text = "Souhrn položek v sazbě 10%"
                                        _dphclass = "low"
                                        _dphprc = "10"
                                    Case 19 '19%
                                        _text = "Souhrn položek v sazbě 19%"
                                        _dphclass = "historyLow"
                                        _dphprc = "19"
                                End Select
                            Else
                                '--------------- CZECH --------------------------------------------------------
                                Select Case itm.Sazba
                                    ' Czech rates: 21 is high, 15 low, 20 historyHigh and 14
                                    ' historyLow, with the same zero-rate split as the Slovak
                                    ' list. Any other rate keeps the values of the previous item.
                                    Case 0
                                        If itm.Zaklad = itm.ZakladCizi Then
                                            _text = "Zaokrouhlení"
                                            _dphclass = "none"
                                            _dphprc = "0"
                                        Else
                                            _text = "Souhrn v cizi měně"
                                            _dphclass = "none"
                                            _dphprc = "0"
                                        End If
                                    Case 20
                                        _text = "Souhrn položek v sazbě 20%"
                                        _dphclass = "historyHigh"
                                        _dphprc = "20"
                                    Case 21
                                        _text = "Souhrn položek v sazbě 21%"
                                        _dphclass = "high"
                                        _dphprc = "21"
                                    Case 14
                                        _text = "Souhrn položek v sazbě 14%"
                                        _dphclass = "historyLow"
                                        _dphprc = "14"
                                    Case 15
                                        _text = "Souhrn položek v sazbě 15%"
                                        _dphclass = "low"
                                        _dphprc = "15"
                                End Select
                            End If
                            '------------------------------------------------------------------------------

                            Dim textItm As Xml.XmlNode = XMLDoc.CreateElement("inv:text", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(textItm)

                            Dim textItmVal As Xml.XmlNode
                            textItmVal = XMLDoc.CreateTextNode(_text)
                            textItm.AppendChild(textItmVal)

                            Dim quantity As Xml.XmlNode = XMLDoc.CreateElement("inv:quantity", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(quantity)

                            Dim quantityVal As Xml.XmlNode
                            ' CreateTextNode takes a string, so the integer 1 is converted to the
                            ' text '1'.
                            quantityVal = XMLDoc.CreateTextNode(1)
                            quantity.AppendChild(quantityVal)

                            Dim dphclass As Xml.XmlNode = XMLDoc.CreateElement("inv:rateVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory Enum(none, low, high)
                            polozka.AppendChild(dphclass)

                            Dim dphclassVal As Xml.XmlNode
                            ' rateVAT becomes 'none' whenever no class was set for this or an
                            ' earlier item.
                            dphclassVal = XMLDoc.CreateTextNode(IIf(_dphclass = "", "none", _dphclass))
                            dphclass.AppendChild(dphclassVal)

                            Dim paydph As Xml.XmlNode = XMLDoc.CreateElement("inv:payVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            polozka.AppendChild(paydph)

                            Dim paydhpVal As Xml.XmlNode
                            paydhpVal = XMLDoc.CreateTextNode("false")
                            paydph.AppendChild(paydhpVal)

                            Dim prcDph As Xml.XmlNode = XMLDoc.CreateElement("inv:percentVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(prcDph)

                            Dim prcDphVal As Xml.XmlNode
                            ' IIf evaluates both branches and returns an Object, which is turned
                            ' into text here. An empty percentage becomes 0, so percentVAT is
                            ' never empty.
                            prcDphVal = XMLDoc.CreateTextNode(IIf(_dphprc = "", 0, _dphprc))
                            prcDph.AppendChild(prcDphVal)
                            '-----------------------------------------------------------------------------
                            If SkVerze Then
                                '-----------------------------------------------SLOVAKIA--------------------
                                If itm.Zaklad <> itm.ZakladCizi Then
                                    ' Slovak pricing. A line whose home and foreign base differ is
                                    ' priced in foreignCurrency and marks the invoice for the
                                    ' foreign summary. Its unitPrice is ZakladCizi and it has no
                                    ' priceVAT; both Sazba branches write the same content.
                                    _aHasMenaCizi = True
                                    Dim HomeFC As Xml.XmlNode = XMLDoc.CreateElement("inv:foreignCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                                    polozka.AppendChild(HomeFC)
                                    If itm.Sazba <> 0 Then
                                        Dim forpriceVatVal As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(forpriceVatVal)
                                        Dim forpriceVatValIn As Xml.XmlNode
                                        ' Credit notices carry amounts with the sign flipped, so a
                                        ' ZakladCizi of 100 is written as -100 and -100 as 100.
                                        ' issuedCreditNotice is produced only in the Slovak
                                        ' format, so the Czech branch below has no such flip.
                                        If Faktury.Item(i).TypFaktury.Trim = "issuedCreditNotice" Then
                                            ' CStr formats by the current culture without group
                                            ' separators, so replacing the comma leaves a dot as
                                            ' the decimal sign: 1234,5 becomes 1234.5.
                                            forpriceVatValIn = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi * -1).Replace(",", "."))
                                        Else
                                            forpriceVatValIn = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi).Replace(",", "."))
                                        End If
                                        forpriceVatVal.AppendChild(forpriceVatValIn)
                                    Else
                                        Dim forpriceVatVal0 As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(forpriceVatVal0)
                                        Dim forpriceVatValIn0 As Xml.XmlNode
                                        If Faktury.Item(i).TypFaktury.Trim = "issuedCreditNotice" Then
                                            forpriceVatValIn0 = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi * -1).Replace(",", "."))
                                        Else
                                            forpriceVatValIn0 = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi).Replace(",", "."))
                                        End If
                                        forpriceVatVal0.AppendChild(forpriceVatValIn0)
                                    End If

                                Else
                                    ' Slovak home-currency line: unitPrice is ZakladCizi, equal to
                                    ' Zaklad on this path. A non-zero rate adds priceVAT from
                                    ' DanCizi, and both values are sign-flipped for credit
                                    ' notices. A zero-rate line gets only unitPrice.
                                    Dim HomeFC As Xml.XmlNode = XMLDoc.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                                    polozka.AppendChild(HomeFC)
                                    If itm.Sazba <> 0 Then
                                        Dim homepricePVsat As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVsat)

                                        Dim homepricePVsatStr As Xml.XmlNode
                                        If Faktury.Item(i).TypFaktury.Trim = "issuedCreditNotice" Then
                                            homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi * -1).Replace(",", "."))
                                        Else
                                            homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi).Replace(",", "."))
                                        End If
                                        homepricePVsat.AppendChild(homepricePVsatStr)
                                        '----------------------------------------------
                                        Dim homepricePVatValVat As Xml.XmlNode = XMLDoc.CreateElement("typ:priceVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVatValVat)

                                        Dim homepricePVatValVatStr As Xml.XmlNode
                                        If Faktury.Item(i).TypFaktury.Trim = "issuedCreditNotice" Then
                                            homepricePVatValVatStr = XMLDoc.CreateTextNode(CStr(itm.DanCizi * -1).Replace(",", "."))
                                        Else
                                            homepricePVatValVatStr = XMLDoc.CreateTextNode(CStr(itm.DanCizi).Replace(",", "."))
                                        End If
                                        homepricePVatValVat.AppendChild(homepricePVatValVatStr)
                                    Else
                                        Dim homepricePVsat As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVsat)

                                        Dim homepricePVsatStr As Xml.XmlNode
                                        If Faktury.Item(i).TypFaktury.Trim = "issuedCreditNotice" Then
                                            homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi * -1).Replace(",", "."))
                                        Else
                                            homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi).Replace(",", "."))
                                        End If
                                        homepricePVsat.AppendChild(homepricePVsatStr)
                                    End If

                                End If
                                '----------------------------------CZECH-------------------------------
                            Else
                                ' Czech foreign-currency line: only unitPrice, taken from
                                ' ZakladCizi without a sign change and without priceVAT. The
                                ' invoice is marked for the foreign summary.
                                If itm.Zaklad <> itm.ZakladCizi Then
                                    _aHasMenaCizi = True
                                    Dim HomeFC As Xml.XmlNode = XMLDoc.CreateElement("inv:foreignCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                                    polozka.AppendChild(HomeFC)

                                    Dim forpriceVatVal As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                    HomeFC.AppendChild(forpriceVatVal)

                                    Dim forpriceVatValIn As Xml.XmlNode
                                    forpriceVatValIn = XMLDoc.CreateTextNode(CStr(itm.ZakladCizi).Replace(",", "."))
                                    forpriceVatVal.AppendChild(forpriceVatValIn)

                                Else
                                    ' Czech home-currency line: unitPrice from Zaklad and, for a
                                    ' non-zero rate, priceVAT from Dan. A line at rate 21 with
                                    ' Zaklad 1000 and Dan 210 writes 1000 and 210; a zero-rate
                                    ' line writes only unitPrice.
                                    Dim HomeFC As Xml.XmlNode = XMLDoc.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                                    polozka.AppendChild(HomeFC)
                                    If itm.Sazba <> 0 Then
                                        Dim homepricePVsat As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVsat)

                                        Dim homepricePVsatStr As Xml.XmlNode
                                        homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.Zaklad).Replace(",", "."))
                                        homepricePVsat.AppendChild(homepricePVsatStr)
                                        '----------------------------------------------
                                        Dim homepricePVatValVat As Xml.XmlNode = XMLDoc.CreateElement("typ:priceVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVatValVat)

                                        Dim homepricePVatValVatStr As Xml.XmlNode
                                        homepricePVatValVatStr = XMLDoc.CreateTextNode(CStr(itm.Dan).Replace(",", "."))
                                        homepricePVatValVat.AppendChild(homepricePVatValVatStr)
                                    Else
                                        Dim homepricePVsat As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                                        HomeFC.AppendChild(homepricePVsat)

                                        Dim homepricePVsatStr As Xml.XmlNode
                                        homepricePVsatStr = XMLDoc.CreateTextNode(CStr(itm.Zaklad).Replace(",", "."))
                                        homepricePVsat.AppendChild(homepricePVsatStr)
                                    End If
                                End If
                            End If


                            ' In this layout cancellation is also polled after every item, so a
                            ' long invoice can be interrupted midway; the return skips the save.
                            RaiseEvent OnCheckCancel(Cancel)
                            If Cancel Then Return New ExportResponse(True, "Export přerušen uživatelem.")
                        Next

                        'detail item invoice in single document wiht 0 items and value
                        If (Faktury.Item(i).Polozky.Count < 1) Then

                            ' A document without VAT lines still gets one placeholder item, so
                            ' invoiceDetail has content. The three item values are reset first, so
                            ' the placeholder never inherits a class from an earlier invoice.
                            _text = ""
                            _dphclass = "none"
                            _dphprc = "0"

                            '=================Polozka===================================
                            Dim polozka As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceItem", "http://www.stormware.cz/schema/version_2/invoice.xsd") '(mandatory - multi-occurrence)
                            detail.AppendChild(polozka)

                            Dim textItm As Xml.XmlNode = XMLDoc.CreateElement("inv:text", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(textItm)

                            Dim textItmVal As Xml.XmlNode
                            ' The placeholder is always labelled Storno, with quantity 1, class
                            ' none, 0 percent and a home unit price of 0.0, whatever the document
                            ' type.
                            textItmVal = XMLDoc.CreateTextNode("Storno")
                            textItm.AppendChild(textItmVal)

                            Dim quantity As Xml.XmlNode = XMLDoc.CreateElement("inv:quantity", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(quantity)

                            Dim quantityVal As Xml.XmlNode
                            quantityVal = XMLDoc.CreateTextNode(1)
                            quantity.AppendChild(quantityVal)

                            Dim dphclass As Xml.XmlNode = XMLDoc.CreateElement("inv:rateVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory Enum(none, low, high)
                            polozka.AppendChild(dphclass)

                            Dim dphclassVal As Xml.XmlNode
                            dphclassVal = XMLDoc.CreateTextNode(IIf(_dphclass = "", "none", _dphclass))
                            dphclass.AppendChild(dphclassVal)

                            Dim paydph As Xml.XmlNode = XMLDoc.CreateElement("inv:payVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            polozka.AppendChild(paydph)

                            Dim paydhpVal As Xml.XmlNode
                            paydhpVal = XMLDoc.CreateTextNode("false")
                            paydph.AppendChild(paydhpVal)

                            Dim prcDph As Xml.XmlNode = XMLDoc.CreateElement("inv:percentVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd") 'mandatory
                            polozka.AppendChild(prcDph)

                            Dim prcDphVal As Xml.XmlNode
                            prcDphVal = XMLDoc.CreateTextNode(IIf(_dphprc = "", 0, _dphprc))
                            prcDph.AppendChild(prcDphVal)
                            '===========================================================================
                            Dim homeCurrency As Xml.XmlNode = XMLDoc.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            polozka.AppendChild(homeCurrency)

                            Dim homepricePVsat As Xml.XmlNode = XMLDoc.CreateElement("typ:unitPrice", "http://www.stormware.cz/schema/version_2/type.xsd")
                            homeCurrency.AppendChild(homepricePVsat)

                            Dim homepricePVsatStr As Xml.XmlNode
                            homepricePVsatStr = XMLDoc.CreateTextNode("0.0")
                            homepricePVsat.AppendChild(homepricePVsatStr)
                        End If

                        ' Written only when at least one item of this invoice went to
                        ' foreignCurrency. It gives the currency code from Mena, the rate Kurz and
                        ' an amount fixed at 1. Home-currency invoices in this layout get no
                        ' invoiceSummary at all.
                        If _aHasMenaCizi Then
                            Dim summaryForeignCurrency As Xml.XmlNode = XMLDoc.CreateElement("inv:invoiceSummary", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            invItem.AppendChild(summaryForeignCurrency)

                            Dim foreign As Xml.XmlNode = XMLDoc.CreateElement("inv:foreignCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                            summaryForeignCurrency.AppendChild(foreign)

                            Dim currency As Xml.XmlNode = XMLDoc.CreateElement("typ:currency", "http://www.stormware.cz/schema/version_2/type.xsd")
                            foreign.AppendChild(currency)

                            '-23.02.2011-new code-------------------
                            Dim currencyIds As Xml.XmlNode = XMLDoc.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                            currency.AppendChild(currencyIds)

                            Dim currencyIdsVal As Xml.XmlNode
                            currencyIdsVal = XMLDoc.CreateTextNode(Faktury.Item(i).Mena.Trim)
                            currencyIds.AppendChild(currencyIdsVal)
                            '---------------------------------------

                            Dim kurzY As Xml.XmlNode = XMLDoc.CreateElement("typ:rate", "http://www.stormware.cz/schema/version_2/type.xsd")
                            foreign.AppendChild(kurzY)


                            Dim kurzyval As Xml.XmlNode
                            kurzyval = XMLDoc.CreateTextNode(Faktury.Item(i).Kurz.ToString(CultureInfo.InvariantCulture))
                            kurzY.AppendChild(kurzyval)

                            Dim amountCurr As Xml.XmlNode = XMLDoc.CreateElement("typ:amount", "http://www.stormware.cz/schema/version_2/type.xsd")
                            foreign.AppendChild(amountCurr)

                            Dim amountCurrVal As Xml.XmlNode
                            ' The amount is always the integer 1, converted to the text '1'; no
                            ' foreign total from the document is written in this layout.
                            amountCurrVal = XMLDoc.CreateTextNode(1)

                            amountCurr.AppendChild(amountCurrVal)
                            ' The reset keeps the flag per invoice. Without it, every invoice
                            ' after the first foreign one would also get a foreign summary.
                            _aHasMenaCizi = False
                        End If
                        ' The per-invoice poll comes after the optional summary, so a cancel here
                        ' also returns before the save.
                        RaiseEvent OnCheckCancel(Cancel)
                        If Cancel Then Return New ExportResponse(True, "Export přerušen uživatelem.")
                    Next
                End If
                ' The file is written only after every invoice is built, so an exception or a
                ' cancel earlier on never creates the file. Save replaces a file that already
                ' exists at that path.
                XMLDoc.Save(File)
                ' Locking runs only after the file is saved and only when Zamknout is set, in
                ' Faktury order. Each document is passed to Core.Periody.Overovani.Lock by its
                ' FakturaID, and cancellation is checked after each lock.
                If Zamknout Then
                    For i = 1 To Faktury.Count
                        RaiseEvent OnProgress(3, 3, "Dokončení exportu", Faktury.Count, i, "Uzamykaní dokladů")
                        Core.Periody.Overovani.Lock(Faktury.Item(i).FakturaID)
                        RaiseEvent OnCheckCancel(Cancel)
                        If Cancel Then Return New ExportResponse(True, "Export přerušen uživatelem.")
                    Next
                End If
                RaiseEvent WorkCompleted()
                Return New ExportResponse(True)
            Catch ex As Exception
                ' Any failure ends here, whether it comes from the SQL, a conversion, the XML, the
                ' save or a lock. Whichever reader is still open is closed, and the full exception
                ' text with its stack trace is returned inside an ExportResponse with False
                ' instead of being thrown. Documents locked before the failure stay locked, and a
                ' file saved before a locking failure stays on disk.
                If dread_dph IsNot Nothing AndAlso Not dread_dph.IsClosed Then dread_dph.Close()
                If dread IsNot Nothing AndAlso Not dread.IsClosed Then dread.Close()
                If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                Return New ExportResponse(False, ex.ToString)
            End Try
        End Function
        ' Funkce, kterou vrati pouze Alfanumericke znaky ze vstupniho retezce
        Public Shared Function GetAlfanumericChars(ByVal input As String) As String
            ' Keeps only the characters that match the Like pattern [0-9A-Za-z], in their original
            ' order, after trimming; ' A-12 b ' gives 'A12b'. Trim turns Nothing into an empty
            ' string, so a Nothing input returns an empty result.
            input = Trim(input)
            Dim i As Integer = 0
            Dim result As String = ""
            Dim kontrola As String = ""
            For i = 1 To input.Length
                kontrola = Mid(input, i, 1)
                ' Mid is 1-based, so i runs from 1 to Length and each step tests a one-character
                ' string against the pattern.
                If kontrola Like "[0-9A-Za-z]" Then
                    result = result & kontrola
                End If
            Next
            Return result
        End Function
        ' Funkce, kterou vrati pouze Numericke znaky ze vstupniho retezce
        Public Shared Function GetOnlyNumbers(ByVal input As String) As String
            ' Same scan as GetAlfanumericChars with the pattern [0-9]: ' CZ 123-45 ' gives
            ' '12345', and an input without digits gives an empty string.
            input = Trim(input)
            Dim i As Integer = 0
            Dim result As String = ""
            Dim kontrola As String = ""
            For i = 1 To input.Length
                kontrola = Mid(input, i, 1)
                If kontrola Like "[0-9]" Then
                    result = result & kontrola
                End If
            Next
            Return result
        End Function
    End Class
End Namespace
