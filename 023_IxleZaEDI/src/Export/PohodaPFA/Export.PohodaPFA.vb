' Reads supplier documents of document type 1 from the database in one SQL query. Each row becomes
' a FormatDefinition.Faktura in a FormatDefinition.Faktury list, and the list is then written as
' an XML data pack of invoice elements to a file. ExportToXML runs the whole job in three reported
' stages: loading rows, building and saving the XML, and optionally locking the exported documents
' through Core.Periody.Overovani. Callers follow the run through OnProgress, can stop it between
' documents through OnCheckCancel, and receive WorkCompleted only when every stage has finished.
' Two shared helpers reduce a string to ASCII letters and digits, or to digits alone.
Imports Core.Periody
Imports Core.NETCore.Database
Namespace Export.PohodaPFA
''' <summary>
''' Declares no fields besides its events, so all state of a run lives in locals of ExportToXML and
''' the events are the only channel back to the caller while it runs.
''' </summary>
Public Class Export

    ''' <summary>
    ''' Raised with TotalSteps 3 and TotalStepsIndex 1, 2 or 3 for the loading, XML and locking
    ''' stages. In stages 2 and 3 StepMax is the document count and StepValue the 1-based position;
    ''' stage 1 reports a fixed 1 of 2.
    ''' </summary>
    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    ''' <summary>
    ''' Raised after each document is added to the XML tree and after each lock; because Cancel is
    ''' ByRef, a handler stops the run by setting it to True.
    ''' </summary>
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only on the path that reaches the final success return, never after a user cancel or
    ''' a caught exception.
    ''' </summary>
    Public Event WorkCompleted()

    ''' <summary>
    ''' Selects documents for one centre, or for all centres when IDStredisko is below 0. It uses
    ''' the document-number range when DokladOd is not empty and the date range DatumOd to DatumDo
    ''' otherwise. SkVerze switches the corrective document type codes, adds the KVDPH
    ''' classification and icDph, and changes the summary layout; Zamknout locks the documents after
    ''' the file is saved. Every exception is caught and returned as a response with False and the
    ''' exception text, so callers inspect the response instead of catching.
    ''' </summary>
    Public Function ExportToXML(ByVal IDStredisko As Integer, ByVal File As String, ByVal Predkontace As String, ByVal UcetniJednotka As String, ByVal SkVerze As Boolean, ByVal Zamknout As Boolean, Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing, Optional DokladOd As String = "", Optional DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse
        Try
            ' One flag serves both the XML loop and the locking loop; once a handler sets it, the
            ' next check returns immediately.
            Dim crntCancel As Boolean = False
            ' Stage 1 of 3; this single report covers both the query and the reading of all rows.
            RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
            ' The basic and reduced VAT rates are placed into the batch as T-SQL variables so the
            ' two DOKLADY_DPH subqueries below can select the rows of each rate.
            Dim sql As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = " & Core.NETCore.Accounting.VAT.UI.DPHSazbaZakladni & "" & vbLf
            sql += "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = " & Core.NETCore.Accounting.VAT.UI.DPHSazbaSnizena & "" & vbLf
            ' The inner select is wrapped as derived table DTBL so the outer WHERE appended later
            ' can filter on its aliases, such as cislointerni.
            sql += "SELECT * FROM ( " & vbLf
            sql += "select " & vbLf
            sql += "v_KONTAKTY_Nazev.Nazev as nazevdod , " & vbLf
            sql += "v_KONTAKTY_Nazev.ADR_Ulice as ulicedod, " & vbLf
            sql += "v_KONTAKTY_Nazev.ADR_Mesto as mestodod, " & vbLf
            sql += "v_KONTAKTY_Nazev.ADR_PSC as pscdod, " & vbLf
            sql += "v_KONTAKTY_Nazev.ADR_Stat as statdod, " & vbLf
            sql += "v_KONTAKTY_Nazev.ICO as icodod, " & vbLf
            sql += "v_KONTAKTY_Nazev.DIC as dicdod, " & vbLf
            sql += "DOKLADY.Kurz as kurzmena, " & vbLf
            sql += "DOKLADY.Poznamka as poznamka, " & vbLf
            sql += "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " & vbLf
            sql += "DOKLADY.Cislo_Interni as cislointerni, " & vbLf
            sql += "DOKLADY.Castka_Zaklad as castkazaklad, " & vbLf
            sql += "DOKLADY.Castka_DPH as castkadph, " & vbLf
            sql += "DOKLADY.Castka_Celkem as castkacelkem, " & vbLf
            sql += "DOKLADY.Castka_Zaloha as castkazaloha, " & vbLf
            sql += "DOKLADY.Castka as castka, " & vbLf
            ' fakturazmena and datum are the same DOKLADY.Datum value; the reading loop converts
            ' the first with CType and passes the second as read.
            sql += "DOKLADY.Datum as fakturazmena, " & vbLf
            sql += "DOKLADY.Datum as datum, " & vbLf
            sql += "DOKLADY.Datum_Vytvoreni as vytvorenie, " & vbLf
            ' A missing due date falls back to the creation date, and the taxable-supply date
            ' below does the same, so both CType conversions in the reading loop get a value
            ' whenever Datum_Vytvoreni is set.
            sql += "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumsplatnosti, " & vbLf

            sql += "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumdodania, " & vbLf
            sql += "DOKLADY.VariabilniSymbol as vsymbol, " & vbLf
            sql += "DOKLADY.KonstantniSymbol as ksymbol, " & vbLf
            sql += "DOKLADY.Cislo_Dokladu as cislo, " & vbLf
            ' The IIf is evaluated in VB while the query text is built, not in SQL. Kind 1 maps to
            ' receivedInvoice, kinds 6 and 8 both map to the corrective type chosen by SkVerze,
            ' and any other kind becomes '--'.
            sql += "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'receivedInvoice' WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(SkVerze, "'receivedCreditNotice'", "'receivedCorrectiveTax'") & " WHEN DOKLADY.ID_DruhDokladu = 6 THEN " & IIf(SkVerze, "'receivedCreditNotice'", "'receivedCorrectiveTax'") & " ELSE '--' END as typ, " & vbLf
            ' The description column has its own wording for kinds 1 and 8 only; every other kind,
            ' 6 included, gets '--'.
            sql += "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'Faktura dodavatele' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Oprávaný daň. doklad dodavatele' ELSE '--' END as typtext, " & vbLf
            sql += "DOKLADY.ID as id, " & vbLf
            sql += "DOKLADY.ID_Kontakt as firmaid, " & vbLf
            sql += "DOKLADY.Adresa_ODB_Nazev as [text], " & vbLf
            ' Fixed literals: every row carries 'P', 'A' and, further down, firucet 1 and zmenaid
            ' 1, regardless of the document's data.
            sql += "'P'  as pz, " & vbLf
            sql += "'A' as zauctovana, " & vbLf
            ' Totals default to zero so that the numeric conversion in the reading loop receives a
            ' number even for documents without a foreign-currency or total amount.
            sql += "isnull(DOKLADY.Castka_Celkem_Cizi,0.000) as kuhradecm, " & vbLf
            sql += "isnull(DOKLADY.Castka_Celkem,0.000) as kuhrade, " & vbLf
            sql += "isnull(DOKLADY.Castka,0.000) as cena, " & vbLf
            ' Per-rate sums come from the DPH1 and DPH2 subqueries. A document with no VAT lines
            ' at a rate gets 0.0 for that rate's amounts, while the rate column itself (pdph1,
            ' pdph2) stays NULL.
            sql += "isnull(DPH1.Sdani,0.0) as cenasdph1," & vbLf
            sql += "isnull(DPH1.Dan,0.0) as cenadph1, " & vbLf
            sql += "isnull(DPH1.Zaklad,0.0) as cenabezdph1, " & vbLf
            sql += "DPH1.Sazba as pdph1, " & vbLf
            sql += "isnull(DPH2.Sdani,0.0) as cenasdph2, " & vbLf
            sql += "isnull(DPH2.Dan,0.0) as cenadph2, " & vbLf
            sql += "isnull(DPH2.Zaklad,0.0) as cenabezdph2, " & vbLf
            sql += "DPH2.Sazba as pdph2, " & vbLf
            ' a_Ciselnik is joined twice under different aliases, once for ID_Mena and once for
            ' ID_Mena_Cizi, and Val_2 of each is read here.
            sql += "mena.Val_2 as mena, " & vbLf
            sql += "menacizi.Val_2 as menacizi, " & vbLf
            sql += "1 as firucet, " & vbLf
            ' Takes the first two characters of the transport name, upper-cased, or an empty
            ' string when the document has no transport.
            sql += "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " & vbLf
            ' Payment form codes 1 to 6 map to fixed payment-type words; any other code, including
            ' NULL, falls through to 'cash'.
            sql += "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'cash' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'draft' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'creditcard' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'advance' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'postal' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'delivery' ELSE 'cash' END as sposobuhrady, " & vbLf
            sql += "1 as zmenaid, " & vbLf
            sql += "region.ID as cleneniDPH, " & vbLf
            sql += "DOKLADY.Je_Zahranicni, " & vbLf
            sql += "SYSTEM_Kontakty.DIC_2, " & vbLf
            sql += "v_KONTAKTY_Nazev.ADR_Stat_Zkratka, " & vbLf
            sql += "DOKLADY.DokladDod_1 " & vbLf

            ' Every join is a LEFT JOIN, so a document is kept even when its contact, currency,
            ' transport or VAT rows are missing; those columns are then NULL.
            sql += "FROM Doklady " & vbLf
            sql += "LEFT JOIN " & vbLf
            sql += "v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID " & vbLf
            sql += "Left Join " & vbLf
            ' Sums base, tax and gross of all VAT rows at the basic rate per document. Grouping by
            ' ID_Doklad and Sazba yields at most one row per document, so this join never
            ' multiplies documents.
            sql += "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " & vbLf
            sql += "Left Join " & vbLf
            ' The same per-document aggregation for the reduced rate feeds cenasdph2, cenadph2 and
            ' cenabezdph2.
            sql += "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2  GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " & vbLf
            sql += "Left Join " & vbLf
            sql += "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & vbLf
            sql += "Left Join " & vbLf
            sql += "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & vbLf
            sql += "Left Join " & vbLf
            sql += "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & vbLf
            sql += "Left Join " & vbLf
            sql += "DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" & vbLf
            sql += "Left join " & vbLf
            sql += "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & vbLf
            sql += "Left join " & vbLf
            ' A partner's country is joined through its country groups. A country that belongs to
            ' several groups takes its lowest group ID, so each document appears only once. A
            ' country in no group leaves cleneniDPH NULL.
            sql += "(SELECT MIN(a_Ciselnik_CIS_SkupinyStatu.ID) as ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina GROUP BY a_Ciselnik_Staty_Skupiny.ID_Stat) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & vbLf
            ' Only ID_TypDokladu 1 is read, and kinds 14 and 15 are left out. The centre condition
            ' is added only for IDStredisko 0 or above, so -1 exports every centre.
            sql += "WHERE ID_TypDokladu=1 AND ID_DruhDokladu <> 15 AND ID_DruhDokladu <> 14 " & IIf(IDStredisko > -1, " AND ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "

            ' A non-empty DokladOd selects range mode. Range mode ignores DatumOd and DatumDo,
            ' treats both bounds as inclusive and sorts by cislointerni ascending.
            If DokladOd <> "" Then
                sql += "WHERE cislointerni >= @DokladOd AND cislointerni <= @DokladDo order by cislointerni asc "
            Else
                ' Date mode covers whole days, from midnight of DatumOd to 23:59:59 of DatumDo.
                ' The dates are written as dd.MM.yyyy text for the server to convert, and no ORDER
                ' BY is added, so row order is whatever the server returns.
                sql += "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
            End If

            ' Holds one Faktura per row read; the XML and locking loops read it by index from 1 to
            ' Count.
            Dim Doc As New FormatDefinition.Faktury
            ' Runs on the shared connection from Core.NETCore.Database, so the connection must
            ' already be open when ExportToXML is called.
            Dim cmd As New SqlClient.SqlCommand(sql, Core.NETCore.Database.Connection)
            ' Parameters are added only in range mode because only that WHERE clause refers to
            ' them; both bounds are trimmed first.
            If DokladOd <> "" Then
                cmd.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
                cmd.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            End If
            Dim rdr As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Rounding style and type are read once for the received-documents export type and
            ' then applied to every monetary column of every row.
            Dim StylZaokrouhleni As Object = Settings.Export.Pohoda.Shared.StylZaokrouhleni(ExportType.PohodaPrijateDokladyXML)
            Dim TypZaokrouhleni As Object = Settings.Export.Pohoda.Shared.TypZaokrouhleni(ExportType.PohodaPrijateDokladyXML)

            Try
            While rdr.Read()
                ' Each column is concatenated with an empty string before Trim, so DBNull becomes
                ' an empty string instead of throwing. Amounts then pass through cSysnum and the
                ' configured rounding; the two VAT rates are converted but not rounded. The date
                ' columns are converted directly, so a NULL there throws and ends in the outer
                ' Catch. Je_Zahranicni yields True only when its text is exactly 1. Arguments are
                ' positional, so column changes must keep this order matched to the Faktura
                ' constructor.
                Doc.Add(New FormatDefinition.Faktura(Trim(rdr("nazevdod") & ""), Trim(rdr("ulicedod") & ""), Trim(rdr("mestodod") & ""), Trim(rdr("pscdod") & ""), Trim(rdr("ADR_Stat_Zkratka") & ""), Trim(rdr("icodod") & ""), Trim(rdr("dicdod") & ""), Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("kurzmena") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Trim(rdr("poznamka") & ""), Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castkazaokrouhleni") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, rdr("cislointerni"), Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castkazaklad") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castkadph") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castkacelkem") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castkazaloha") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("castka") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, CType(rdr("fakturazmena"), DateTime), Val(rdr("ID") & ""), Trim(rdr("text") & ""), Trim(rdr("pz") & ""), Trim(rdr("zauctovana") & ""), Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("kuhradecm") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("kuhrade") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cena") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenasdph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenadph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenabezdph1") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenasdph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenadph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, Core.Utils.UtilsNumeric.Round(cSysnum(Trim(rdr("cenabezdph2") & "")), StylZaokrouhleni, TypZaokrouhleni).Cislo_Zaokrouhlene, cSysnum(Trim(rdr("pdph1") & "")), cSysnum(Trim(rdr("pdph2") & "")), Trim(rdr("menacizi") & ""), Val(rdr("firmaid") & ""), Val(rdr("firucet") & ""), Trim(rdr("sposobdopravy") & ""), Trim(rdr("sposobuhrady") & ""), CType(rdr("datumsplatnosti"), DateTime), CType(rdr("datumdodania"), DateTime), rdr("datum"), Trim(rdr("ksymbol") & ""), Trim(rdr("vsymbol") & ""), Trim(rdr("cislo") & ""), Trim(rdr("typ") & ""), Trim(rdr("typtext") & ""), CDate(Trim(rdr("vytvorenie") & "")), Trim("" & Predkontace), Trim("" & UcetniJednotka), Trim(rdr("cleneniDPH") & ""), Trim(rdr("Je_Zahranicni")) & "" = "1", Trim(rdr("DIC_2") & ""), Trim(rdr("DokladDod_1") & "")))
            End While
            Finally
                ' Runs even when building a row throws. Nothing after this point reads the
                ' database, so the XML is built only from Doc.
                Core.NETCore.Database.Close(rdr, cmd)
            End Try


            'Zakladni inicializace XML
            Dim _Document As New Xml.XmlDocument
            ' XmlDocument.Save writes the file in the encoding named by this declaration, so
            ' non-ASCII characters in names and notes are stored in the Windows-1250 code page.
            Dim _declaration As Xml.XmlDeclaration = _Document.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            _Document.AppendChild(_declaration)

            'Hlavicka XML
            Dim _dataPack As Xml.XmlElement = _Document.CreateElement("dat:dataPack", "ns1")
            ' The root declares the typ, inv and dat prefixes that the child elements below use
            ' with the same namespace URIs.
            _dataPack.SetAttribute("xmlns:typ", "http://www.stormware.cz/schema/version_2/type.xsd")
            _dataPack.SetAttribute("xmlns:inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
            _dataPack.SetAttribute("xmlns:dat", "http://www.stormware.cz/schema/version_2/data.xsd")
            Dim _noteAttribute As Xml.XmlAttribute = _Document.CreateAttribute("note")
            _noteAttribute.Value = "Import faktur přijatých z IxleZa.7"
            _dataPack.Attributes.Append(_noteAttribute)
            Dim _verAttribute As Xml.XmlAttribute = _Document.CreateAttribute("version")
            _verAttribute.Value = "2.0"
            _dataPack.Attributes.Append(_verAttribute)
            Dim _appAttribute As Xml.XmlAttribute = _Document.CreateAttribute("application")
            _appAttribute.Value = "IxleZa.7"
            _dataPack.Attributes.Append(_appAttribute)
            ' The ico attribute takes UcetniJednotka exactly as passed, untrimmed, while each
            ' Faktura receives a trimmed copy.
            Dim _ICOAttribute As Xml.XmlAttribute = _Document.CreateAttribute("ico")
            _ICOAttribute.Value = UcetniJednotka
            _dataPack.Attributes.Append(_ICOAttribute)
            ' A fixed identifier; every export writes the same id on the data pack.
            Dim _idAttribute As Xml.XmlAttribute = _Document.CreateAttribute("id")
            _idAttribute.Value = "IxleZa.7.FP"
            _dataPack.Attributes.Append(_idAttribute)

            _Document.AppendChild(_dataPack)

            ' Stage 2 builds one dataPackItem holding one invoice for each collected document, in
            ' the order the rows were read.
            Dim i As Integer = 1
            For i = 1 To Doc.Count
                ' Reported before document i is built, so StepValue i means that document is in
                ' progress.
                RaiseEvent OnProgress(3, 2, "Export dokladů", Doc.Count, i, "Generování exportního souboru")
                'DataPackItem
                Dim _dataPackItem As Xml.XmlElement = _Document.CreateElement("dat:dataPackItem", "http://www.stormware.cz/schema/version_2/data.xsd")
                Dim _dataPackItemVerAttribute As Xml.XmlAttribute = _Document.CreateAttribute("version")
                _dataPackItemVerAttribute.Value = "2.0"
                _dataPackItem.Attributes.Append(_dataPackItemVerAttribute)
                Dim _dataPackItemIdAttribute As Xml.XmlAttribute = _Document.CreateAttribute("id")
                ' The item id is the 1-based position within this run; for example, the third
                ' document gets id 3, and numbering restarts at 1 in every file.
                _dataPackItemIdAttribute.Value = i
                _dataPackItem.Attributes.Append(_dataPackItemIdAttribute)
                _dataPack.AppendChild(_dataPackItem)

                'Faktura prijata
                Dim _invoice As Xml.XmlElement = _Document.CreateElement("inv:invoice", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                Dim _invoiceVerAttribute As Xml.XmlAttribute = _Document.CreateAttribute("version")
                _invoiceVerAttribute.Value = "2.0"
                _invoice.Attributes.Append(_invoiceVerAttribute)
                _dataPackItem.AppendChild(_invoice)

                'Faktura prijata - hlavicka
                Dim _invoiceHeader As Xml.XmlElement = _Document.CreateElement("inv:invoiceHeader", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoice.AppendChild(_invoiceHeader)
                Dim _invoiceType As Xml.XmlElement = _Document.CreateElement("inv:invoiceType", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_invoiceType)
                Dim _invoiceTypeText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).TypFaktury)
                _invoiceType.AppendChild(_invoiceTypeText)
                Dim _number As Xml.XmlElement = _Document.CreateElement("inv:number", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_number)
                Dim _numberRequsted As Xml.XmlElement = _Document.CreateElement("typ:numberRequested", "http://www.stormware.cz/schema/version_2/type.xsd")
                _number.AppendChild(_numberRequsted)
                Dim _numberRequstedText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CisloInterni)
                _numberRequsted.AppendChild(_numberRequstedText)
                Dim _symVar As Xml.XmlElement = _Document.CreateElement("inv:symVar", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_symVar)
                ' symVar is always written and is empty when the document has no value; constSym
                ' and note below behave the same way.
                Dim _symVarText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).VariabilniSymbol.Trim)
                _symVar.AppendChild(_symVarText)


                Dim _originalDocument As Xml.XmlElement = _Document.CreateElement("inv:originalDocument", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_originalDocument)
                Dim _originalDocumentText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CisloFA)
                _originalDocument.AppendChild(_originalDocumentText)

                Dim _originalDocumentNumber As Xml.XmlElement = _Document.CreateElement("inv:originalDocumentNumber", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_originalDocumentNumber)
                Dim _originalDocumentNumberText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).PuvodniDoklady)
                _originalDocumentNumber.AppendChild(_originalDocumentNumberText)

                Dim _date As Xml.XmlElement = _Document.CreateElement("inv:date", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_date)
                Dim _dateText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).DatumVystaveni.ToString("yyyy-MM-dd"))
                _date.AppendChild(_dateText)
                ' dateTax repeats DatumVystaveni in the same yyyy-MM-dd form as inv:date.
                Dim _dateTax As Xml.XmlElement = _Document.CreateElement("inv:dateTax", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_dateTax)
                Dim _dateTaxText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).DatumVystaveni.ToString("yyyy-MM-dd"))
                _dateTax.AppendChild(_dateTaxText)

                ' dateDue is appended here so it comes before accounting in the file. Its text is
                ' added only after the accounting block, which does not move the element.
                Dim _dateDue As Xml.XmlElement = _Document.CreateElement("inv:dateDue", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_dateDue)
                Dim _accounting As Xml.XmlElement = _Document.CreateElement("inv:accounting", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_accounting)
                Dim _ids As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                _accounting.AppendChild(_ids)
                Dim _idsText As Xml.XmlText
                ' A partner for which PredkontaceUse returns True gets the code from
                ' PredkontaceByPartner; otherwise the document's trimmed Predkontace is written.
                If Core.NETCore.Partneri.Partner.PredkontaceUse(Doc.Item(i).KontaktID) Then
                    _idsText = _Document.CreateTextNode(Core.NETCore.Partneri.Partner.PredkontaceByPartner(Doc.Item(i).KontaktID))
                    _ids.AppendChild(_idsText)
                Else
                    _idsText = _Document.CreateTextNode(Doc.Item(i).Predkontace.Trim())
                    _ids.AppendChild(_idsText)
                End If

                Dim _dateDueText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).DatumSplatnost.ToString("yyyy-MM-dd"))
                _dateDue.AppendChild(_dateDueText)
                Dim _classificationVAT As Xml.XmlElement = _Document.CreateElement("inv:classificationVAT", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_classificationVAT)
                Dim _ClassificationVATIds As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                _classificationVAT.AppendChild(_ClassificationVATIds)
                Dim _ClassificationVATIdsText As Xml.XmlText
                ' A CleneniDPH of 1 selects the domestic VAT classification setting and any other
                ' value selects the foreign one. In every case typ:ids is written, holding an
                ' empty text node when the chosen setting is empty.
                If Doc.Item(i).CleneniDPH = 1 Then
                    If Settings.Export.Pohoda.Shared.CleneniDPHTuzemsko = "" Then
                        _ClassificationVATIdsText = _Document.CreateTextNode("")
                        _ClassificationVATIds.AppendChild(_ClassificationVATIdsText)
                    Else
                        _ClassificationVATIdsText = _Document.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHTuzemsko)
                        _ClassificationVATIds.AppendChild(_ClassificationVATIdsText)
                    End If
                Else
                    If Settings.Export.Pohoda.Shared.CleneniDPHZahranici = "" Then
                        _ClassificationVATIdsText = _Document.CreateTextNode("")
                        _ClassificationVATIds.AppendChild(_ClassificationVATIdsText)
                    Else
                        _ClassificationVATIdsText = _Document.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniDPHZahranici)
                        _ClassificationVATIds.AppendChild(_ClassificationVATIdsText)
                    End If
                End If

                ' Only SkVerze output has classificationKVDPH. It follows the same
                ' domestic-or-foreign choice as classificationVAT but reads the KVDPH settings.
                If SkVerze Then
                    Dim _classificationKVDPH As Xml.XmlElement = _Document.CreateElement("inv:classificationKVDPH", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                    _invoiceHeader.AppendChild(_classificationKVDPH)
                    Dim _classificationKVDPHIds As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _classificationKVDPH.AppendChild(_classificationKVDPHIds)
                    Dim _classificationKVDPHText As Xml.XmlText
                    If Doc.Item(i).CleneniDPH = 1 Then
                        If Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemsko = "" Then
                            _classificationKVDPHText = _Document.CreateTextNode("")
                            _classificationKVDPHIds.AppendChild(_classificationKVDPHText)
                        Else
                            _classificationKVDPHText = _Document.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemsko)
                            _classificationKVDPHIds.AppendChild(_classificationKVDPHText)
                        End If
                    Else
                        If Settings.Export.Pohoda.Shared.CleneniKVDPHZahranici = "" Then
                            _classificationKVDPHText = _Document.CreateTextNode("")
                            _classificationKVDPHIds.AppendChild(_classificationKVDPHText)
                        Else
                            _classificationKVDPHText = _Document.CreateTextNode(Settings.Export.Pohoda.Shared.CleneniKVDPHZahranici)
                            _classificationKVDPHIds.AppendChild(_classificationKVDPHText)
                        End If
                    End If
                End If

                Dim _text As Xml.XmlElement = _Document.CreateElement("inv:text", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_text)

                Dim _textText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).TypText)
                _text.AppendChild(_textText)

                ' When ExtIDUse is False for the partner, the full address block is written.
                ' Otherwise the partner is identified only by its external ID and the configured
                ' external system name.
                If Not Core.NETCore.Partneri.Partner.ExtIDUse(Doc.Item(i).KontaktID) Then

                    Dim _partnerIdentity As Xml.XmlElement = _Document.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                    _invoiceHeader.AppendChild(_partnerIdentity)
                    Dim _address As Xml.XmlElement = _Document.CreateElement("typ:address", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _partnerIdentity.AppendChild(_address)
                    Dim _company As Xml.XmlElement = _Document.CreateElement("typ:company", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_company)
                    Dim _companyText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaDodNazev)


                    _company.AppendChild(_companyText)
                    Dim _city As Xml.XmlElement = _Document.CreateElement("typ:city", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_city)
                    ' The city is cut to its first 30 characters; Mid returns shorter strings
                    ' whole, so a 12-character city passes unchanged.
                    Dim _cityText As Xml.XmlText = _Document.CreateTextNode(Mid(Doc.Item(i).AdresaDodMesto, 1, 30))
                    _city.AppendChild(_cityText)
                    Dim _street As Xml.XmlElement = _Document.CreateElement("typ:street", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_street)
                    Dim _streetText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaDodUlice)
                    _street.AppendChild(_streetText)
                    Dim _zip As Xml.XmlElement = _Document.CreateElement("typ:zip", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_zip)
                    Dim _zipText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaOdbPsc.Trim)
                    _zip.AppendChild(_zipText)
                    Dim _country As Xml.XmlElement = _Document.CreateElement("typ:country", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_country)
                    Dim _countryIds As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _country.AppendChild(_countryIds)
                    Dim _countryIdsText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaDodStat)
                    _countryIds.AppendChild(_countryIdsText)


                    Dim _ico As Xml.XmlElement = _Document.CreateElement("typ:ico", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_ico)
                    Dim _icoText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaDodIco.Trim)
                    _ico.AppendChild(_icoText)

                    Dim _dic As Xml.XmlElement = _Document.CreateElement("typ:dic", "http://www.stormware.cz/schema/version_2/type.xsd")
                    _address.AppendChild(_dic)
                    Dim _icText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).AdresaDodDic.Trim)
                    _dic.AppendChild(_icText)

                    ' icDph is written only for SkVerze exports when the trimmed value is
                    ' non-empty and not the literal neníplátcemDP. VB And evaluates every operand,
                    ' so IcDph.Trim runs even when SkVerze is False.
                    If SkVerze And Doc.Item(i).IcDph.Trim.Length > 0 And Not Doc.Item(i).IcDph.Trim = "neníplátcemDP" Then
                        Dim _icdph As Xml.XmlElement = _Document.CreateElement("typ:icDph", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _address.AppendChild(_icdph)
                        Dim _icDphText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).IcDph.Trim)
                        _icdph.AppendChild(_icDphText)
                        _address.AppendChild(_icdph)
                    End If

                Else
                    'vytvorit extId
                    Dim _partnerIdentity As Xml.XmlElement = _Document.CreateElement("inv:partnerIdentity", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                    _invoiceHeader.AppendChild(_partnerIdentity)
                    Dim _extId As Xml.XmlElement = _Document.CreateElement("typ:extId", "http://www.stormware.cz/schema/version_2/type.xsd")

                    Dim _extIds As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                    Dim _extIdsText As Xml.XmlText = _Document.CreateTextNode(Core.NETCore.Partneri.Partner.ExtID(Doc.Item(i).KontaktID))

                    _extIds.AppendChild(_extIdsText)
                    _extId.AppendChild(_extIds)
                    _partnerIdentity.AppendChild(_extId)
                    Dim _exSystemName As Xml.XmlElement = _Document.CreateElement("typ:exSystemName", "http://www.stormware.cz/schema/version_2/type.xsd")
                    ' exSystemName comes from the shared export settings and is the same for every
                    ' partner.
                    Dim _exSystemNameText As Xml.XmlText = _Document.CreateTextNode(Settings.Export.Pohoda.Shared.ExSystemName)
                    _exSystemName.AppendChild(_exSystemNameText)
                    _extId.AppendChild(_exSystemName)

                End If



                Dim _paymentType As Xml.XmlElement = _Document.CreateElement("inv:paymentType", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_paymentType)

                Dim _paymentTypeType As Xml.XmlElement = _Document.CreateElement("typ:paymentType", "http://www.stormware.cz/schema/version_2/type.xsd")
                _paymentType.AppendChild(_paymentTypeType)
                Dim _paymentTypeText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).ZpusobUhrady)
                _paymentTypeType.AppendChild(_paymentTypeText)


                Dim _symConst As Xml.XmlElement = _Document.CreateElement("inv:symConst", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_symConst)
                Dim _symConstText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).KonstantniSymbol.Trim)
                _symConst.AppendChild(_symConstText)

                Dim _note As Xml.XmlElement = _Document.CreateElement("inv:note", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoiceHeader.AppendChild(_note)
                Dim _noteText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).Poznamka.Trim)
                _note.AppendChild(_noteText)
                ' invoiceSummary is a sibling of invoiceHeader inside inv:invoice. Which currency
                ' block it contains depends first on SkVerze, then on JeZahranicni or Mena.
                Dim _invoiceSummary As Xml.XmlElement = _Document.CreateElement("inv:invoiceSummary", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                _invoice.AppendChild(_invoiceSummary)

                ' With SkVerze the block depends on JeZahranicni. Domestic documents get the low
                ' and high rate split; foreign ones get only priceNone carrying kUhradeCM.
                If SkVerze Then

                    If Not Doc.Item(i).JeZahranicni Then
                        Dim _homeCurrency As Xml.XmlElement = _Document.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        _invoiceSummary.AppendChild(_homeCurrency)
                        Dim _priceLow As Xml.XmlElement = _Document.CreateElement("typ:priceLow", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceLow)
                        ' Amounts use the invariant culture, so the decimal separator is always a
                        ' dot whatever the thread culture is; every amount below is formatted the
                        ' same way.
                        Dim _priceLowText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CenabezDPHSnizena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceLow.AppendChild(_priceLowText)
                        Dim _priceLowVat As Xml.XmlElement = _Document.CreateElement("typ:priceLowVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceLowVat)
                        Dim _priceLowVatText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CenaDPHSnizena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceLowVat.AppendChild(_priceLowVatText)
                        Dim _priceHigh As Xml.XmlElement = _Document.CreateElement("typ:priceHigh", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceHigh)
                        ' priceHigh and priceHighVAT take the document-level CastkaZaklad and
                        ' CastkaDph, while the low-rate pair comes from the reduced-rate
                        ' properties.
                        Dim _priceHighText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CastkaZaklad.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceHigh.AppendChild(_priceHighText)
                        Dim _priceHighVat As Xml.XmlElement = _Document.CreateElement("typ:priceHighVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceHighVat)
                        Dim _priceHighVatText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CastkaDph.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceHighVat.AppendChild(_priceHighVatText)
                    Else
                        Dim _homeCurrency As Xml.XmlElement = _Document.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        _invoiceSummary.AppendChild(_homeCurrency)
                        Dim _priceNone As Xml.XmlElement = _Document.CreateElement("typ:priceNone", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceNone)
                        Dim _priceNoneText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).kUhradeCM.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceNone.AppendChild(_priceNoneText)
                    End If
                Else
                    ' Without SkVerze the currency code decides. Exactly "CZK", compared
                    ' case-sensitively, gives the homeCurrency split; any other value, empty
                    ' included, gives a foreignCurrency block.
                    If Doc.Item(i).Mena = "CZK" Then
                        Dim _homeCurrency As Xml.XmlElement = _Document.CreateElement("inv:homeCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        _invoiceSummary.AppendChild(_homeCurrency)
                        Dim _priceLow As Xml.XmlElement = _Document.CreateElement("typ:priceLow", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceLow)
                        Dim _priceLowText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CenabezDPHSnizena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceLow.AppendChild(_priceLowText)
                        Dim _priceLowVat As Xml.XmlElement = _Document.CreateElement("typ:priceLowVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceLowVat)
                        Dim _priceLowVatText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CenaDPHSnizena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceLowVat.AppendChild(_priceLowVatText)
                        Dim _priceHigh As Xml.XmlElement = _Document.CreateElement("typ:priceHigh", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceHigh)
                        Dim _priceHighText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CastkaZaklad.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceHigh.AppendChild(_priceHighText)
                        Dim _priceHighVat As Xml.XmlElement = _Document.CreateElement("typ:priceHighVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _homeCurrency.AppendChild(_priceHighVat)
                        Dim _priceHighVatText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).CastkaDph.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceHighVat.AppendChild(_priceHighVatText)
                    Else
                        ' foreignCurrency carries the code from Mena, the rate Kurz and the total
                        ' kUhradeCM, with no per-rate VAT split.
                        Dim _foreignCurrency As Xml.XmlElement = _Document.CreateElement("inv:foreignCurrency", "http://www.stormware.cz/schema/version_2/invoice.xsd")
                        _invoiceSummary.AppendChild(_foreignCurrency)
                        Dim _currency As Xml.XmlElement = _Document.CreateElement("typ:currency", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _foreignCurrency.AppendChild(_currency)
                        Dim _currencyIds As Xml.XmlElement = _Document.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _currency.AppendChild(_currencyIds)
                        Dim _currencyIdsText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).Mena)
                        _currencyIds.AppendChild(_currencyIdsText)
                        Dim _rate As Xml.XmlElement = _Document.CreateElement("typ:rate", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _foreignCurrency.AppendChild(_rate)
                        Dim _rateText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).Kurz.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _rate.AppendChild(_rateText)
                        Dim _priceSum As Xml.XmlElement = _Document.CreateElement("typ:priceSum", "http://www.stormware.cz/schema/version_2/type.xsd")
                        _foreignCurrency.AppendChild(_priceSum)
                        Dim _priceSumText As Xml.XmlText = _Document.CreateTextNode(Doc.Item(i).kUhradeCM.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        _priceSum.AppendChild(_priceSumText)
                    End If
                End If
                ' Checked after each document is fully added. Returning here skips Save, so this
                ' run writes no file and locks nothing.
                RaiseEvent OnCheckCancel(crntCancel)
                If crntCancel Then
                    Return New IxleZa.EDI.Export.Export.ExportResponse(True, "Export přerušen uživatelem.")
                End If
            Next
            ' Save creates or overwrites the file at this path. Because it runs only after every
            ' document is in the tree, an exception during building leaves no file from this run.
            _Document.Save(File)
            ' Stage 3 starts only after the file exists. Documents are locked one at a time, so a
            ' cancel or exception midway leaves the earlier documents locked and the later ones
            ' unlocked.
            If Zamknout Then
                For i = 1 To Doc.Count
                    RaiseEvent OnProgress(3, 3, "Dokončení exportu", Doc.Count, i, "Uzamykaní dokladů")
                    ' Each document is locked by its FakturaID through
                    ' Core.Periody.Overovani.Lock, in the same order as in the file.
                    Core.Periody.Overovani.Lock(Doc.Item(i).FakturaID)
                    RaiseEvent OnCheckCancel(crntCancel)
                    If crntCancel Then
                        ' A cancel here returns the same response as in stage 2, even though the
                        ' file has already been saved.
                        Return New IxleZa.EDI.Export.Export.ExportResponse(True, "Export přerušen uživatelem.")

                    End If
                Next

            End If

            RaiseEvent WorkCompleted()
            ' Success and user cancel both return True; only the message text tells them apart. A
            ' caught exception returns False with ex.ToString.
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")
        Catch ex As Exception
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Trims the input and keeps only characters matching [0-9A-Za-z] under the Like comparison, in
    ''' their original order. For example, " AB-12 c/3 " gives "AB12c3", and an empty or all-space
    ''' input returns an empty string.
    ''' </summary>
    Public Shared Function GetAlfanumericChars(ByVal input As String) As String
        input = Trim(input)
        Dim output As String = ""
        Dim tmpchar As String = ""
        Dim i As Integer = 0
        ' Mid is 1-based, so the loop runs from 1 to Length; an empty string skips the loop
        ' entirely.
        For i = 1 To input.Length
            tmpchar = Mid(input, i, 1)
            If tmpchar Like "[0-9A-Za-z]" Then
                output = output & tmpchar
            End If
        Next
        Return output
    End Function

    ''' <summary>
    ''' Uses the same scan as GetAlfanumericChars with the pattern [0-9], so signs, separators,
    ''' letters and spaces are dropped; for example, "-12.5 %" gives "125", losing both sign and
    ''' decimal point.
    ''' </summary>
    Public Shared Function GetOnlyNumbers(ByVal input As String) As String
        input = Trim(input)
        Dim output As String = ""
        Dim tmpchar As String = ""
        Dim i As Integer = 0
        For i = 1 To input.Length
            tmpchar = Mid(input, i, 1)
            If tmpchar Like "[0-9]" Then
                output = output & tmpchar
            End If
        Next
        Return output
    End Function

End Class
End Namespace
