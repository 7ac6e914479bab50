' Exports issued documents of one kind, either invoices or customer credit notes, from the
' database to an XML file. ExportToXML runs a single SQL query filtered by centre, by
' document-number or date range, and by whether the customer's state matches the company's state.
' Each row becomes a Faktura in a Faktury list. The list is then built into an intermediate
' VFPData document with one fakvyd element per document, transformed by an XSLT stylesheet held in
' settings, and saved to the target path. Progress goes out through OnProgress, WorkCompleted
' fires only after the file is written, and any exception is returned as a failed ExportResponse
' rather than thrown.
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Xsl

Namespace Export.MoneyFakturyVydane
''' <summary>
''' Stateless apart from its events: each ExportToXML call builds its own query, list, XML document
''' and output file, so calls do not share data.
''' </summary>
Public Class Export

    ''' <summary>
    ''' Raised as step 1 of 3 before the query and as step 2 of 3 once per exported document, with
    ''' StepMax set to the document count and StepValue to the one-based position.
    ''' </summary>
    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only on the success path, after the output file has been closed; a failed export
    ''' returns without raising it.
    ''' </summary>
    Public Event WorkCompleted()

    ''' <summary>
    ''' DruhDokladu selects the document kind in the SQL, the settings and the XML flags.
    ''' IDStredisko of -1 or less exports every centre. A non-empty DokladOd switches the filter
    ''' from the DatumOd..DatumDo date range to the DokladOd..DokladDo number range, and
    ''' isZahranicni picks foreign or domestic customers. File is overwritten. The result is
    ''' ExportResponse(True, "") on success or (False, exception text) on any failure.
    ''' </summary>
    Public Function ExportToXML(ByVal IDStredisko As Integer,
                            ByVal File As String,
                            ByVal DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy,
                            ByVal isZahranicni As Boolean,
                            Optional ByVal DatumOd As Date = Nothing,
                            Optional ByVal DatumDo As Date = Nothing,
                            Optional ByVal DokladOd As String = "",
                            Optional ByVal DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse

        Dim Canceled As Boolean = False
        Dim SqlString As String

        Dim outstring As String

        Dim cmd1 As SqlCommand
        Dim sqlFaktura As SqlDataReader = Nothing

        ' Reports step 1 of 3 with a two-part sub-step before the database is touched, so a
        ' listener sees activity even if the query is slow.
        RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")

        ' Everything from query to file write sits in one Try, so a failure in the SQL, a date or
        ' number conversion, the stylesheet or the file turns into a failed response and never
        ' reaches the caller as an exception.
        Try

            ' Four rate variables are read from GLOBAL_DPH_Sazby rows keyed 1, 2, 4 and 5, each
            ' 0.00 when its row is missing. DPH1 sums each document's DOKLADY_DPH rows whose Sazba
            ' equals @Sazba1 or @Sazba1B, and DPH2 does the same for @Sazba2 or @Sazba2B, so rows
            ' at any other rate are in neither total. Every amount becomes 0.0 when Je_Storno is
            ' 1. The inner query keeps ID_TypDokladu 2 of the requested kind, plus the centre when
            ' IDStredisko is above -1, and is wrapped as DTBL so the outer WHERE can use its
            ' aliases.
            SqlString = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " &
                        "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " &
                        "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B = " &
                        " isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " &
                        "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " &
                        "SELECT * FROM ( " &
                        "select " &
                        "(SELECT stat FROM SYSTEM_Kontakty WHERE DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID) as ID_STAT_ODB, (SELECT TOP 1 ADR_IDStat FROM GLOBAL_SidloFirmy) as ID_STAT_OWNER, DOKLADY.Adresa_ODB_Nazev as nazevodb, DOKLADY.Adresa_ODB_Ulice as uliceodb, DOKLADY.Adresa_ODB_Mesto as mestoodb, DOKLADY.Adresa_ODB_PSC as pscodb, DOKLADY.Adresa_ODB_Stat as statodb, DOKLADY.Adresa_ODB_ICO as icoodb, DOKLADY.Adresa_ODB_DIC as dicodb, DOKLADY.Kurz2 as kurzmena, DOKLADY.Poznamka as poznamka, DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, DOKLADY.Castka_Cizi as castkacizi, DOKLADY.Datum as fakturazmena, DOKLADY.Datum as datum, DOKLADY.Datum_Vytvoreni as vytvorenie, isnull(DOKLADY.Datum_Odeslani,DOKLADY.Datum_Vytvoreni) as uplatneniDPH, " &
                        "(SELECT count(DISTINCT ID_Doklad_2) FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID) as uplatneniDPHPolozky, isnull((SELECT VariabilniSymbol FROM DOKLADY as DD1 WHERE ID=(SELECT TOP 1 ID_Doklad_2 FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID)),'0') as ParovaciSymbol, " &
                        "isnull((SELECT Datum_ZdanPlneni FROM DOKLADY as DD2 WHERE ID=(SELECT TOP 1 ID_Doklad_2 FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID)),'1900-01-01') as uplatneniDPH2, isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumSplatnosti, isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumDUZP, DOKLADY.VariabilniSymbol as vsymbol, DOKLADY.KonstantniSymbol as ksymbol, DOKLADY.Cislo_Dokladu as cislo, CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) AND DOKLADY.StornoDoklad = 0 THEN 'Vystavená faktura' WHEN DOKLADY.ID_DruhDokladu = 1 AND DOKLADY.StornoDoklad = 1 THEN 'Opravný daňový doklad' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Dobropis' ELSE '--' END as typ, CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " &
                        "WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' ELSE '--' END as typtext, DOKLADY.ID as id, DOKLADY.ID_Kontakt as firmaid, " &
                        "DOKLADY.Adresa_ODB_Nazev as [text], " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem_Cizi,0.000) END as kuhradecm, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem,0.000) END as kuhrade, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka,0.000) END as cena, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Sdani,0.0) END as cenasdph1," &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Dan,0.0) END as cenadph1, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Zaklad,0.0) END as cenabezdph1, DPH1.Sazba as pdph1, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Sdani,0.0) END as cenasdph2, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Dan,0.0) END as cenadph2, " &
                        "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Zaklad,0.0) END as cenabezdph2, DPH2.Sazba as pdph2, mena.Val_2 as mena, CASE WHEN ISNULL(Je_Zahranicni,0)=1 THEN menacizi.Val_2 ELSE mena.Val_2 END as menacizi, 1 as firucet, " &
                        "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as spusobdopravy, " &
                        "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Z1' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Z2' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Z3' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Z4' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Z5' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Z6' ELSE 'Z6' END as zpusobuhrady, " &
                        "1 as zmenaid, region.ID as cleneniDPH, @Sazba1 as sazbDphZ, @Sazba2 as sazbaDphS " &
                        "FROM Doklady " &
                        "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani " &
                        "from DOKLADY_DPH WHERE Sazba=@Sazba1 OR Sazba=@Sazba1B GROUP BY ID_Doklad) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " &
                        "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani " &
                        "from DOKLADY_DPH WHERE Sazba=@Sazba2 OR Sazba=@Sazba2B GROUP BY ID_Doklad) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " &
                        "Left Join a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " &
                        "Left Join a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " &
                        "Left Join DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " &
                        "Left Join DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID" & vbTab &
                        "Left join SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID Left join " &
                        "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat " &
                        "FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region " &
                        "ON SYSTEM_Kontakty.Stat = region.ID_Stat WHERE ID_TypDokladu=2 AND ID_DruhDokladu =" & DruhDokladu &
                        IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "


            ' The WHERE clause is appended after the closing DTBL alias, so it filters on the
            ' inner query's column aliases such as cislo, datum and ID_STAT_ODB, not on DOKLADY
            ' columns.
            Dim sqlrange As String
            ' Number-range mode compares cislo with the bound parameters @DokladOd and @DokladDo,
            ' which are added to the command further down. Those parameters are also added in date
            ' mode, where the SQL does not use them.
            If DokladOd <> "" Then
                sqlrange = "WHERE cislo >= @DokladOd AND cislo <= @DokladDo"
            Else
                ' Date mode covers whole days: the lower bound gets 00:00:00 and the upper bound
                ' 23:59:59. Both are built as string literals in dd.MM.yyyy form that SQL Server
                ' converts when comparing with datum.
                sqlrange = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
            End If

            ' ID_STAT_ODB comes from the contact's stat and ID_STAT_OWNER from the first
            ' GLOBAL_SidloFirmy row. If either is NULL, neither = nor <> is true in SQL, so that
            ' document is left out of both the foreign and the domestic export.
            If isZahranicni Then
                sqlrange = sqlrange & " AND ID_STAT_ODB<>ID_STAT_OWNER"
            Else
                sqlrange = sqlrange & " AND ID_STAT_ODB=ID_STAT_OWNER"
            End If

            ' Only number-range mode asks for ordering by cislo; in date mode no ORDER BY is sent
            ' and rows come back in whatever order the server chooses.
            If DokladOd <> "" Then
                sqlrange = sqlrange & " order by cislo asc "
            End If

            SqlString &= sqlrange

            ' These four settings have separate invoice and credit-note variants. Any kind other
            ' than Faktura, not only DobropisOdberatel, gets the DP variant. IIf evaluates both of
            ' its arguments, so both settings are read on every call.
            Dim Zaokrouhlovat As Core.Utils.Enums.RoundStyle = IIf(
                        DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura,
                        Settings.Export.Money.Shared.StylZaokrouhleni(ExportType.MoneyVydaneFakturyXML),
                        Settings.Export.Money.Shared.StylZaokrouhleniDP(ExportType.MoneyVydaneFakturyXML))
            Dim Zaokrouhlovat_Typ As Core.Utils.Enums.RoundType = IIf(
                        DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura,
                        Settings.Export.Money.Shared.TypZaokrouhleni(ExportType.MoneyVydaneFakturyXML),
                        Settings.Export.Money.Shared.TypZaokrouhleniDP(ExportType.MoneyVydaneFakturyXML))
            Dim Konst_Predkontace As String = IIf(
                        DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura,
                        Settings.Export.Money.Shared.Predkontace(ExportType.MoneyVydaneFakturyXML),
                        Settings.Export.Money.Shared.PredkontaceDP(ExportType.MoneyVydaneFakturyXML))
            Dim KonstantniSymbol As String = IIf(
                        DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura,
                        Settings.Export.Money.Shared.KonstatniSymbol(ExportType.MoneyVydaneFakturyXML),
                        Settings.Export.Money.Shared.KonstatniSymbolDP(ExportType.MoneyVydaneFakturyXML))
            ' Passed to every Faktura as an empty string; no column feeds it here.
            Dim UzivSloupec1 As String = ""

            ' Collects one Faktura per query row so the reader can be closed before any XML is
            ' built.
            Dim Faktury As New Faktury

            ' The command runs on the shared Core.NETCore.Database.Connection. ExecuteReader
            ' throws if that connection is not open, and that failure lands in the Catch as a
            ' failed response.
            cmd1 = New SqlCommand(SqlString, Core.NETCore.Database.Connection)
            ' Both bounds are trimmed before binding, so a DokladOd of " 100 " is compared as
            ' "100".
            cmd1.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
            cmd1.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            sqlFaktura = cmd1.ExecuteReader()

            ' These are declared once and overwritten for every row. The Case Else branch
            ' explicitly zeroes the two counters so that no value carries over from an earlier
            ' row.
            Dim nParovaciSymbol As Integer = 0
            Dim nPocetPolozekVazbakDokladu As Integer = 0
            Dim DatumSplatnosti As Date
            Dim DuzpDate As Date
            Dim UplatneniDphDate As Date
            Dim DatumZdanPlneni As Date
            Dim DatumUplatneniDph As Date


            While (sqlFaktura.Read())

                ' Both branches load the same four dates. They differ only in the linked-document
                ' count, the pairing symbol and which DPH-application date is used: uplatneniDPH2
                ' for credit notes, uplatneniDPH for everything else.
                Select Case DruhDokladu
                    Case Core.NETCore.Doklady.Vydane.Enums.Druhy.DobropisOdberatel
                        ' Each date column is converted to text and back to Date with the current
                        ' culture. A NULL datum becomes "" and fails the conversion, which sends
                        ' the whole export to the Catch; the other date columns are wrapped in
                        ' isnull in the SQL.
                        DatumSplatnosti = Trim(CStr(sqlFaktura("datum") & ""))
                        DuzpDate = Trim(CStr(sqlFaktura("datumDUZP") & ""))
                        UplatneniDphDate = Trim(CStr(sqlFaktura("datumSplatnosti") & ""))
                        DatumZdanPlneni = Trim(CStr(sqlFaktura("datumDUZP") & ""))
                        ' uplatneniDPHPolozky is the count of distinct ID_Doklad_2 values among
                        ' the credit note's items. ParovaciSymbol is the VariabilniSymbol of one
                        ' of them, or '0' when there is none. Val reads leading digits, so
                        ' "1234AB" gives 1234 and "AB12" gives 0. A symbol beyond Integer range
                        ' overflows on assignment and fails the export.
                        nPocetPolozekVazbakDokladu = Val(CStr(sqlFaktura("uplatneniDPHPolozky") & ""))
                        nParovaciSymbol = Val(CStr(sqlFaktura("ParovaciSymbol") & ""))
                        ' uplatneniDPH2 is the linked document's Datum_ZdanPlneni, or 1900-01-01
                        ' when the credit note has no linked item.
                        DatumUplatneniDph = Trim(CStr(sqlFaktura("uplatneniDPH2") & ""))
                    Case Else
                        DatumSplatnosti = Trim(CStr(sqlFaktura("datum") & ""))
                        DuzpDate = Trim(CStr(sqlFaktura("datumDUZP") & ""))
                        UplatneniDphDate = Trim(CStr(sqlFaktura("datumSplatnosti") & ""))
                        DatumZdanPlneni = Trim(CStr(sqlFaktura("datumDUZP") & ""))
                        ' Ordinary invoices never carry a pairing symbol or linked count, so their
                        ' popis text stays plain and no ParSymbol element is written for them.
                        nPocetPolozekVazbakDokladu = 0
                        nParovaciSymbol = 0
                        DatumUplatneniDph = Trim(CStr(sqlFaktura("uplatneniDPH") & ""))
                End Select

                ' Numeric columns pass through Database.cSysnum as trimmed strings, and several
                ' arguments are the constant "0" or the integer 1 rather than query columns. The
                ' only computed value is cena rounded with the Zaokrouhlovat style and
                ' Zaokrouhlovat_Typ type chosen above, taken from Cislo_Zaokrouhlene.
                ' KonstantniSymbol and Konst_Predkontace come from settings, not from the row's
                ' ksymbol.
                Faktury.Add(New Faktura(
                                                Trim(CStr(sqlFaktura("cislo") & "")),
                                                Trim(CStr(sqlFaktura("poznamka") & "")),
                                                DatumSplatnosti,
                                                DuzpDate,
                                                UplatneniDphDate,
                                                DatumZdanPlneni, 'Datum zdaňovacího plnění
                                                DatumUplatneniDph, 'Datum uplatnění DPH Money
                                                nParovaciSymbol,
                                                nPocetPolozekVazbakDokladu,
                                                Trim(KonstantniSymbol & ""),
                                                Trim(UzivSloupec1 & ""),
                                                Trim(CStr(sqlFaktura("vsymbol") & "")),
                                                Trim(CStr(sqlFaktura("zpusobuhrady") & "")),
                                                Trim(Konst_Predkontace & ""),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("sazbaDphS") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("sazbDphZ") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cenabezdph2") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cenabezdph1") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("castkazaokrouhleni") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cenadph2") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cenadph1") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cena") & ""))),
                                                Trim(CStr(sqlFaktura("typ") & "")),
                                                Trim(CStr(sqlFaktura("menacizi") & "")),
                                                CInt(Trim("1")),
                                                Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("kurzmena") & ""))),
                                                Core.NETCore.Database.cSysnum(Trim("0")), 'zaokrouhleni
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Trim(CStr(sqlFaktura("nazevodb") & "")),
                                                Trim(CStr(sqlFaktura("uliceodb") & "")),
                                                Trim(CStr(sqlFaktura("mestoodb") & "")),
                                                Trim(CStr(sqlFaktura("pscodb") & "")),
                                                Trim(CStr(sqlFaktura("statodb") & "")),
                                                Trim(CStr(sqlFaktura("icoodb") & "")),
                                                Trim(CStr(sqlFaktura("dicodb") & "")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.Utils.UtilsNumeric.Round(Core.NETCore.Database.cSysnum(Trim(CStr(sqlFaktura("cena") & ""))), Zaokrouhlovat, Zaokrouhlovat_Typ).Cislo_Zaokrouhlene,
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0")),
                                                Core.NETCore.Database.cSysnum(Trim("0"))
                                            ))
            End While
            ' The reader is closed before any XML work. On an exception it is closed in the Catch
            ' block.
            sqlFaktura.Close()

            ' This document serves only as input to the XSLT via its navigator. Its WINDOWS-1250
            ' declaration is not part of the XPath data model, so it does not decide the encoding
            ' of the written file.
            Dim xmlDoc As New XmlDocument()

            ' Create the xml declaration and append it to the XmlDocument
            Dim xmlDec As XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            xmlDoc.AppendChild(xmlDec)

            ' Create the root element
            Dim Root As XmlElement = xmlDoc.CreateElement("VFPData")
            'append the root element
            xmlDoc.AppendChild(Root)

            ' The same index drives both the progress report and the Faktury(i) lookups; it runs
            ' from 1 to Count inclusive.
            Dim i As Integer = 1
            Dim elem As XmlNode

            ' Account codes for the ucet element: foreign exports use BEUR for bank and PEUR for
            ' cash, domestic ones BAN and POK. Both are set before the loop because every document
            ' in one call shares the same isZahranicni.
            Dim sUcetBanka As String = "NA"
            Dim sUcetPokladna As String = "NA"

            If isZahranicni Then
                sUcetBanka = "BEUR"
                sUcetPokladna = "PEUR"
            Else
                sUcetBanka = "BAN"
                sUcetPokladna = "POK"
            End If


            ' Each iteration appends one fakvyd element under VFPData and fills it with children
            ' in the fixed order written below. Some children are conditional, so the child count
            ' can differ between documents.
            For i = 1 To Faktury.Count


                ' Reports step 2 of 3, with StepMax set to the document count and StepValue to the
                ' current index.
                RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, i, "Generování exportního souboru")

                elem = xmlDoc.CreateElement("fakvyd")

                Root.AppendChild(elem)
                'create a new node
                Dim nodeFirma As XmlNode = xmlDoc.CreateElement("doklad")
                'assign a value to the node
                Dim nodeFText As XmlText = xmlDoc.CreateTextNode(Faktury(i).Doklad.Trim)

                nodeFirma.AppendChild(nodeFText)
                'append the node
                elem.AppendChild(nodeFirma)
                'create a new node
                Dim nodepopis As XmlNode = xmlDoc.CreateElement("popis")
                'assign a value to the node
                Dim nodePText As XmlText

                ' Invoices get a fixed description. Any other kind gets a credit-note description
                ' that names the paired document when ParovaciSymbol is positive; for example,
                ' 1234 gives "XML Import - Dobropis k faktuře č.1234".
                Select Case DruhDokladu
                    Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                        nodePText = xmlDoc.CreateTextNode("XML Import - Faktura")
                    Case Else
                        If Faktury(i).ParovaciSymbol > 0 Then
                            nodePText = xmlDoc.CreateTextNode("XML Import - Dobropis k faktuře č." & Faktury(i).ParovaciSymbol.ToString)
                        Else
                            nodePText = xmlDoc.CreateTextNode("XML Import - Dobropis")
                        End If
                End Select

                nodepopis.AppendChild(nodePText)
                'append the node
                elem.AppendChild(nodepopis)
                'create a new node
                Dim nodeF_Vazba_IDDRUHDOKLADU As XmlNode = xmlDoc.CreateElement("datum")
                'assign a value to the node
                Dim nodeFT_Vazba_IDDRUHDOKLADU As XmlText = xmlDoc.CreateTextNode(Faktury(i).Datum.ToString("yyyy-MM-dd").Trim)
                ' datum, plneni, splatnost, dat_uc and dat_uplatneni all take a Faktura date
                ' formatted as yyyy-MM-dd. Which query column ends up in which property is decided
                ' by the Faktura constructor.
                nodeF_Vazba_IDDRUHDOKLADU.AppendChild(nodeFT_Vazba_IDDRUHDOKLADU)
                'append the node
                elem.AppendChild(nodeF_Vazba_IDDRUHDOKLADU)
                'create a new node
                Dim nodePlneni As XmlNode = xmlDoc.CreateElement("plneni")
                'assign a value to the node
                Dim nodePlneniText As XmlText = xmlDoc.CreateTextNode(Faktury(i).Plneni.ToString("yyyy-MM-dd").Trim)
                nodePlneni.AppendChild(nodePlneniText)
                'append the node
                elem.AppendChild(nodePlneni)
                'create a new node
                Dim nodeDatumSplatnosti As XmlNode = xmlDoc.CreateElement("splatnost")
                'assign a value to the node
                Dim tDatumSplatnosti As XmlText = xmlDoc.CreateTextNode(Faktury(i).Splatnost.ToString("yyyy-MM-dd").Trim)
                nodeDatumSplatnosti.AppendChild(tDatumSplatnosti)
                'append the node
                elem.AppendChild(nodeDatumSplatnosti)
                'create a new node
                Dim nodeFT_ID As XmlNode = xmlDoc.CreateElement("dat_uc")
                'assign a value to the node
                Dim nodeFTT_ID As XmlText = xmlDoc.CreateTextNode(Faktury(i).DatUct.ToString("yyyy-MM-dd").Trim)

                nodeFT_ID.AppendChild(nodeFTT_ID)
                'append the node
                elem.AppendChild(nodeFT_ID)
                'create a new node
                Dim nodeUplatneniDPH As XmlNode = xmlDoc.CreateElement("dat_uplatneni")
                'assign a value to the node
                Dim nodeUplatneniDPH_Txt As XmlText
                ' For a credit note, dat_uplatneni is written only when its items link to exactly
                ' one document whose symbol parses above zero. With zero or two linked documents,
                ' the element is left out. Every other kind always gets it.
                Select Case DruhDokladu
                    Case Core.NETCore.Doklady.Vydane.Enums.Druhy.DobropisOdberatel
                        If Faktury(i).UplatneniDPHPolozky = 1 Then
                            If Val(CStr(Faktury(i).ParovaciSymbol) & "") > 0 Then
                                nodeUplatneniDPH_Txt = xmlDoc.CreateTextNode(Faktury(i).UplatneniDPH.ToString("yyyy-MM-dd").Trim)
                                nodeUplatneniDPH.AppendChild(nodeUplatneniDPH_Txt)
                                'append the node
                                elem.AppendChild(nodeUplatneniDPH)
                            End If
                        End If
                    Case Else
                        nodeUplatneniDPH_Txt = xmlDoc.CreateTextNode(Faktury(i).UplatneniDPH.ToString("yyyy-MM-dd").Trim)
                        nodeUplatneniDPH.AppendChild(nodeUplatneniDPH_Txt)
                        'append the node
                        elem.AppendChild(nodeUplatneniDPH)
                End Select
                'create a new node
                Dim nodeParovaciSymbol As XmlNode = xmlDoc.CreateElement("ParSymbol")
                'assign a value to the node
                Dim nodeParovaciSymbolText As XmlText

                ' ParSymbol appears only for a positive pairing symbol, which in practice means
                ' only for a DobropisOdberatel row with a numeric linked symbol.
                If Faktury(i).ParovaciSymbol > 0 Then
                    nodeParovaciSymbolText = xmlDoc.CreateTextNode(Faktury(i).ParovaciSymbol.ToString)
                    nodeParovaciSymbol.AppendChild(nodeParovaciSymbolText)
                    'append the node
                    elem.AppendChild(nodeParovaciSymbol)
                End If

                'create a new node
                Dim nodeFT_Cislo6 As XmlNode = xmlDoc.CreateElement("ks")
                'assign a value to the node
                Dim nodeFTT_Cislo6 As XmlText = xmlDoc.CreateTextNode(Faktury(i).KonstSymbol.Trim)
                nodeFT_Cislo6.AppendChild(nodeFTT_Cislo6)
                'append the node
                elem.AppendChild(nodeFT_Cislo6)
                'create a new node
                Dim nodeVarSymbol As XmlNode = xmlDoc.CreateElement("vs")
                'assign a value to the node
                Dim nodeVarSymbolText As XmlText = xmlDoc.CreateTextNode(Faktury(i).VarSymbol.Trim)
                nodeVarSymbol.AppendChild(nodeVarSymbolText)
                'append the node
                elem.AppendChild(nodeVarSymbol)
                'create a new node
                Dim nodeF_Vazba_IDCiselnik3 As XmlNode = xmlDoc.CreateElement("ucet")
                'assign a value to the node
                Dim nodeF_Vazba_IDCiselnik3_Txt As XmlText
                'zpusobuhrady
                Select Case Faktury(i).UhradaText
                    ' Z1 and Z3 go to the cash account code, while Z2, Z4, Z5, Z6 and anything
                    ' else go to the bank code. Because the SQL maps a NULL or unknown
                    ' ID_FormaUhrady to Z6, such documents end up on the bank account.
                    Case "Z1"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetPokladna)
                    Case "Z2"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetBanka)
                    Case "Z3"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetPokladna)
                    Case "Z4"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetBanka)
                    Case "Z5"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetBanka)
                    Case "Z6"
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetBanka)
                    Case Else
                        nodeF_Vazba_IDCiselnik3_Txt = xmlDoc.CreateTextNode(sUcetBanka)
                End Select

                nodeF_Vazba_IDCiselnik3.AppendChild(nodeF_Vazba_IDCiselnik3_Txt)
                'append the node
                elem.AppendChild(nodeF_Vazba_IDCiselnik3)
                'create a new node
                Dim node_uhrtext As XmlNode = xmlDoc.CreateElement("uhrtext")
                'assign a value to the node
                Dim text_uhrtext As XmlText

                ' The payment text follows the same Z code. Unlike the SQL default of Z6, which
                ' gives "dobírkou", an unexpected code here falls back to "převodem".
                Select Case Faktury(i).UhradaText
                    Case "Z1" : text_uhrtext = xmlDoc.CreateTextNode("hotově")
                    Case "Z2" : text_uhrtext = xmlDoc.CreateTextNode("převodem")
                    Case "Z3" : text_uhrtext = xmlDoc.CreateTextNode("plat. kart.")
                    Case "Z4" : text_uhrtext = xmlDoc.CreateTextNode("zápočtem")
                    Case "Z5" : text_uhrtext = xmlDoc.CreateTextNode("složenkou")
                    Case "Z6" : text_uhrtext = xmlDoc.CreateTextNode("dobírkou")
                    Case Else : text_uhrtext = xmlDoc.CreateTextNode("převodem")
                End Select

                node_uhrtext.AppendChild(text_uhrtext)
                'append the node
                elem.AppendChild(node_uhrtext)
                'create a new node
                Dim nodeFT_Splatnost As XmlNode = xmlDoc.CreateElement("predkontac")
                'assign a value to the node
                Dim nodeFTT_Splatnost As XmlText = xmlDoc.CreateTextNode(Faktury(i).Predkontace.Trim)
                nodeFT_Splatnost.AppendChild(nodeFTT_Splatnost)
                'append the node
                elem.AppendChild(nodeFT_Splatnost)
                ' The dobropis flag is 0 for invoices and 1 for DobropisOdberatel. Any other kind
                ' writes no dobropis element at all.
                Select Case DruhDokladu
                    Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                        'create a new node
                        Dim nodeFT_Splatnost1 As XmlNode = xmlDoc.CreateElement("dobropis")
                        'assign a value to the node
                        Dim nodeFTT_Splatnost1 As XmlText = xmlDoc.CreateTextNode("0")
                        nodeFT_Splatnost1.AppendChild(nodeFTT_Splatnost1)
                        'append the node
                        elem.AppendChild(nodeFT_Splatnost1)
                    Case Core.NETCore.Doklady.Vydane.Enums.Druhy.DobropisOdberatel
                        'create a new node
                        Dim nodeFT_Splatnost1 As XmlNode = xmlDoc.CreateElement("dobropis")
                        'assign a value to the node
                        Dim nodeFTT_Splatnost1 As XmlText = xmlDoc.CreateTextNode("1")
                        nodeFT_Splatnost1.AppendChild(nodeFTT_Splatnost1)
                        'append the node
                        elem.AppendChild(nodeFT_Splatnost1)
                End Select

                'create a new node
                Dim nodeFTPOPISVS As XmlNode = xmlDoc.CreateElement("sazbadphs")
                'assign a value to the node
                Dim nodeFTPOPISTXTVS As XmlText = xmlDoc.CreateTextNode(CStr(Faktury(i).SazbaDphSnizena))
                ' Rates are written with plain CStr and no comma replacement, so they carry the
                ' current culture's decimal separator, unlike the amounts below.
                nodeFTPOPISVS.AppendChild(nodeFTPOPISTXTVS)
                'append the node
                elem.AppendChild(nodeFTPOPISVS)
                'create a new node
                Dim nodeFTPOPISZ As XmlNode = xmlDoc.CreateElement("sazbadphz")
                'assign a value to the node
                Dim nodeFTPOPISTXTZ As XmlText = xmlDoc.CreateTextNode(CStr(Faktury(i).SazbaDphZakladni))
                nodeFTPOPISZ.AppendChild(nodeFTPOPISTXTZ)
                'append the node
                elem.AppendChild(nodeFTPOPISZ)
                'create a new node
                Dim nodeFTzaklad0 As XmlNode = xmlDoc.CreateElement("zaklad0")
                'assign a value to the node
                Dim nodeFTzaklad0TXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphNulova), ",", "."))
                ' Amounts are turned to text with CStr under the current culture, and a decimal
                ' comma is then swapped for a dot, so 1234,5 becomes "1234.5". CStr does not
                ' insert group separators, so only the decimal mark is affected.
                nodeFTzaklad0.AppendChild(nodeFTzaklad0TXT)
                'append the node
                elem.AppendChild(nodeFTzaklad0)

                'create a new node
                Dim nodeFTzaklads As XmlNode = xmlDoc.CreateElement("zaklads")
                'assign a value to the node
                Dim nodeFTzaklads_TXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphSnizena), ",", "."))
                nodeFTzaklads.AppendChild(nodeFTzaklads_TXT)
                'append the node
                elem.AppendChild(nodeFTzaklads)
                'create a new node
                Dim nodeFTzakladz As XmlNode = xmlDoc.CreateElement("zakladz")
                'assign a value to the node
                Dim nodeFTzakladz_TXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphZakladni), ",", "."))
                nodeFTzakladz.AppendChild(nodeFTzakladz_TXT)
                'append the node
                elem.AppendChild(nodeFTzakladz)
                'create a new node
                Dim nodeFTDPH_Castka3 As XmlNode = xmlDoc.CreateElement("dphs")
                'assign a value to the node
                Dim nodeFTDPH_Castka3Txt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).DphSnizena), ",", "."))
                nodeFTDPH_Castka3.AppendChild(nodeFTDPH_Castka3Txt)
                'append the node
                elem.AppendChild(nodeFTDPH_Castka3)
                'create a new node
                Dim nodeFTDPH_Cislo3 As XmlNode = xmlDoc.CreateElement("dphz")
                'assign a value to the node
                Dim nodeFTDPH_Cislo3Txt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).DphZakladni), ",", "."))
                nodeFTDPH_Cislo3.AppendChild(nodeFTDPH_Cislo3Txt)
                'append the node
                elem.AppendChild(nodeFTDPH_Cislo3)
                'create a new node
                Dim nodeFTPRIPCISTROVYRADSkodFak As XmlNode = xmlDoc.CreateElement("celkem")
                'assign a value to the node
                Dim nodeFTPRIPCISTROVYRADTxtSKodFak As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).CenaCelkem), ",", "."))
                nodeFTPRIPCISTROVYRADSkodFak.AppendChild(nodeFTPRIPCISTROVYRADTxtSKodFak)
                'append the node
                elem.AppendChild(nodeFTPRIPCISTROVYRADSkodFak)
                'create a new node
                Dim nodeF_Vazba_IDTYPDOKLADU As XmlNode = xmlDoc.CreateElement("typ")
                'assign a value to the node
                Dim nodeFT_Vazba_IDTYPDOKLADUT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Typ)
                nodeF_Vazba_IDTYPDOKLADU.AppendChild(nodeFT_Vazba_IDTYPDOKLADUT)
                'append the node
                elem.AppendChild(nodeF_Vazba_IDTYPDOKLADU)
                'create a new node
                Dim nodeFTCleneniDPH As XmlNode = xmlDoc.CreateElement("cleneni")
                'assign a value to the node
                Dim nodeFTCleneniDPH_Txt As XmlText

                ' The VAT classification text comes from settings, chosen only by the
                ' foreign/domestic switch and not by the individual customer's state.
                If isZahranicni Then
                    nodeFTCleneniDPH_Txt = xmlDoc.CreateTextNode(Settings.Export.Money.Shared.CleneniDphZahranici(ExportType.MoneyVydaneFakturyXML))
                Else
                    nodeFTCleneniDPH_Txt = xmlDoc.CreateTextNode(Settings.Export.Money.Shared.CleneniDphTuzemsko(ExportType.MoneyVydaneFakturyXML))
                End If


                nodeFTCleneniDPH.AppendChild(nodeFTCleneniDPH_Txt)
                'append the node
                elem.AppendChild(nodeFTCleneniDPH)
                'create a new node
                Dim nodeFTMena As XmlNode = xmlDoc.CreateElement("mena")
                'append the node
                elem.AppendChild(nodeFTMena)
                'create a new node
                Dim nodeFTMena_Pocet As XmlNode = xmlDoc.CreateElement("mena_pocet")
                'assign a value to the node
                Dim nodeFTMena_PocetTxt As XmlText = xmlDoc.CreateTextNode(CStr(Faktury(i).MenaPocet))
                ' The mena element appended just above has no text. mena_pocet carries the Faktura
                ' value for the currency unit count, which receives a constant 1 at construction.
                nodeFTMena_Pocet.AppendChild(nodeFTMena_PocetTxt)
                'append the node
                elem.AppendChild(nodeFTMena_Pocet)
                'create a new node
                Dim nodeFTKurz As XmlNode = xmlDoc.CreateElement("kurz")
                'assign a value to the node
                Dim nodeFTKurzTxt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).Kurz), ",", "."))
                ' The exchange rate comes from Kurz2 of the document, converted by cSysnum and
                ' written with a dot decimal.
                nodeFTKurz.AppendChild(nodeFTKurzTxt)
                'append the node
                elem.AppendChild(nodeFTKurz)
                'create a new node
                Dim nodeFTzaklad0Z As XmlNode = xmlDoc.CreateElement("vzaklad0")
                'assign a value to the node
                Dim nodeFTzaklad0TXTZ As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphNulovaZ), ",", "."))
                ' The v-prefixed amount elements repeat the base/VAT/total layout using the
                ' Faktura's Z properties, which the constructor above fills from constant zeros
                ' and the rounded price.
                nodeFTzaklad0Z.AppendChild(nodeFTzaklad0TXTZ)
                'append the node
                elem.AppendChild(nodeFTzaklad0Z)
                'create a new node
                Dim nodeFTzakladsZ As XmlNode = xmlDoc.CreateElement("vzaklads")
                'assign a value to the node
                Dim nodeFTzaklads_TXTZ As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphSnizenaZ), ",", "."))
                nodeFTzakladsZ.AppendChild(nodeFTzaklads_TXTZ)
                'append the node
                elem.AppendChild(nodeFTzakladsZ)
                'create a new node
                Dim nodeFTzakladzZ As XmlNode = xmlDoc.CreateElement("vzakladz")
                'assign a value to the node
                Dim nodeFTzakladz_TXTZ As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZakladDphZakladniZ), ",", "."))
                nodeFTzakladzZ.AppendChild(nodeFTzakladz_TXTZ)
                'append the node
                elem.AppendChild(nodeFTzakladzZ)
                'create a new node
                Dim nodeFTDPH_Castka2 As XmlNode = xmlDoc.CreateElement("vdphs")
                'assign a value to the node
                Dim nodeFTDPH_Castka2Txt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).DphSnizenaZ), ",", "."))
                nodeFTDPH_Castka2.AppendChild(nodeFTDPH_Castka2Txt)
                'append the node
                elem.AppendChild(nodeFTDPH_Castka2)
                'create a new node
                Dim nodeFTDPH_Cislo2 As XmlNode = xmlDoc.CreateElement("vdphz")
                'assign a value to the node
                Dim nodeFTDPH_Cislo2Txt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).DphZakladniZ), ",", "."))
                nodeFTDPH_Cislo2.AppendChild(nodeFTDPH_Cislo2Txt)
                'append the node
                elem.AppendChild(nodeFTDPH_Cislo2)
                'create a new node
                Dim nodeFTVCELKEM As XmlNode = xmlDoc.CreateElement("vcelkem")
                'assign a value to the node
                Dim nodeFTVCELKEM_TXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).CenaCelkemZ), ",", "."))
                nodeFTVCELKEM.AppendChild(nodeFTVCELKEM_TXT)
                'append the node
                elem.AppendChild(nodeFTVCELKEM)
                'create a new node
                Dim nodeFTVCELKEMDuplikat As XmlNode = xmlDoc.CreateElement("vcelkem")
                'assign a value to the node
                Dim nodeFTVCELKEMDuplikatTxt As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).CenaCelkemZ), ",", "."))
                nodeFTVCELKEMDuplikat.AppendChild(nodeFTVCELKEMDuplikatTxt)
                'append the node
                elem.AppendChild(nodeFTVCELKEMDuplikat)
                'create a new node
                Dim nodeFT_Vazba_IDFIRMA As XmlNode = xmlDoc.CreateElement("firma")
                'assign a value to the node
                Dim nodeFT_Vazba_IDFIRMAT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Firma)
                ' Customer name and address come from the Adresa_ODB columns stored on the
                ' document itself, not from the linked contact record. They were already trimmed
                ' when the Faktura was built.
                nodeFT_Vazba_IDFIRMA.AppendChild(nodeFT_Vazba_IDFIRMAT)
                'append the node
                elem.AppendChild(nodeFT_Vazba_IDFIRMA)

                Dim nodeulice As XmlNode = xmlDoc.CreateElement("ulice")
                'assign a value to the node
                Dim nodeUliceT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Ulice)
                nodeulice.AppendChild(nodeUliceT)
                'append the node
                elem.AppendChild(nodeulice)

                Dim nodemesto As XmlNode = xmlDoc.CreateElement("mesto")
                'assign a value to the node
                Dim nodeMestoT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Mesto)
                nodemesto.AppendChild(nodeMestoT)
                'append the node
                elem.AppendChild(nodemesto)

                'create a new node
                Dim nodepsc As XmlNode = xmlDoc.CreateElement("psc")
                'assign a value to the node
                Dim nodepscT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Psc)
                nodepsc.AppendChild(nodepscT)
                'append the node
                elem.AppendChild(nodepsc)

                Dim nodezeme As XmlNode = xmlDoc.CreateElement("zeme")
                'assign a value to the node
                Dim nodezemeT As XmlText = xmlDoc.CreateTextNode(Faktury(i).Zeme)
                nodezeme.AppendChild(nodezemeT)
                'append the node
                elem.AppendChild(nodezeme)

                Dim nodeFT_ICO As XmlNode = xmlDoc.CreateElement("ico")
                'assign a value to the node
                Dim nodeFTT_ICO As XmlText = xmlDoc.CreateTextNode(Faktury(i).Ico)
                nodeFT_ICO.AppendChild(nodeFTT_ICO)
                'append the node
                elem.AppendChild(nodeFT_ICO)
                'create a new node
                Dim nodeFTDIC As XmlNode = xmlDoc.CreateElement("dic")
                'assign a value to the node
                Dim nodeFTDIC_Txt As XmlText = xmlDoc.CreateTextNode(Faktury(i).Dic)
                nodeFTDIC.AppendChild(nodeFTDIC_Txt)
                'append the node
                elem.AppendChild(nodeFTDIC)
                'create a new node
                Dim nodeFTsluzbybdph As XmlNode = xmlDoc.CreateElement("sluzby_bdph")
                'assign a value to the node
                Dim nodeFTsluzbybdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).SluzbyBDph), ",", "."))
                ' The bdph and advance-deduction amounts are written in the same comma-to-dot
                ' form; at construction they receive constant zeros.
                nodeFTsluzbybdph.AppendChild(nodeFTsluzbybdphTXT)
                'append the node
                elem.AppendChild(nodeFTsluzbybdph)
                'create a new node
                Dim nodeFTvsluzbybdph As XmlNode = xmlDoc.CreateElement("vsluzby_bdph")
                'assign a value to the node
                Dim nodeFTvsluzbybdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).VSluzbyBDph), ",", "."))
                nodeFTvsluzbybdph.AppendChild(nodeFTvsluzbybdphTXT)
                'append the node
                elem.AppendChild(nodeFTvsluzbybdph)
                'create a new node
                Dim nodeFTzbozibdph As XmlNode = xmlDoc.CreateElement("zbozi_bdph")
                'assign a value to the node
                Dim nodeFTzbozibdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).ZboziBDph), ",", "."))
                nodeFTzbozibdph.AppendChild(nodeFTzbozibdphTXT)
                'append the node
                elem.AppendChild(nodeFTzbozibdph)
                'create a new node
                Dim nodeFTvzbozibdph As XmlNode = xmlDoc.CreateElement("vzbozi_bdph")
                'assign a value to the node
                Dim nodeFTvzbozibdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).VZboziBDph), ",", "."))
                nodeFTvzbozibdph.AppendChild(nodeFTvzbozibdphTXT)
                'append the node
                elem.AppendChild(nodeFTvzbozibdph)
                'create a new node
                Dim nodeFTvzbozibdph2 As XmlNode = xmlDoc.CreateElement("vzbozi_bdph")
                'assign a value to the node
                Dim nodeFTvzbozibdphTXT2 As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).VZboziBDph), ",", "."))
                nodeFTvzbozibdph2.AppendChild(nodeFTvzbozibdphTXT2)
                'append the node
                elem.AppendChild(nodeFTvzbozibdph2)
                'create a new node
                Dim nodeFTodpocetzalohsdph As XmlNode = xmlDoc.CreateElement("odpocet_zaloh_sdph")
                'assign a value to the node
                Dim nodeFTodpocetzalohsdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).OdpocetSDph), ",", "."))
                nodeFTodpocetzalohsdph.AppendChild(nodeFTodpocetzalohsdphTXT)
                'append the node
                elem.AppendChild(nodeFTodpocetzalohsdph)
                'create a new node
                Dim nodeFTvodpocetzalohsbdph As XmlNode = xmlDoc.CreateElement("vodpocet_zaloh_sdph")
                'assign a value to the node
                Dim nodeFTvodpocetzalohsbdphTXT As XmlText = xmlDoc.CreateTextNode(Replace(CStr(Faktury(i).VOdpocetSDph), ",", "."))
                nodeFTvodpocetzalohsbdph.AppendChild(nodeFTvodpocetzalohsbdphTXT)
                'append the node
                elem.AppendChild(nodeFTvodpocetzalohsbdph)

            Next

            ' The stylesheet reads the built document through an XPathNavigator rather than a
            ' saved copy, so the intermediate XML never touches disk.
            Dim Nav As XPath.XPathNavigator = xmlDoc.CreateNavigator()

            Dim xslt As New XslCompiledTransform()
            Dim reader As XmlReader


            ' The invoice stylesheet XsltFV is used only for Faktura; every other kind uses
            ' XsltDV. Both are XSLT source strings kept in settings.
            Select Case DruhDokladu
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                    reader = XmlReader.Create(New System.IO.StringReader(Settings.Export.Money.Shared.XsltFV))
                Case Else
                    reader = XmlReader.Create(New System.IO.StringReader(Settings.Export.Money.Shared.XsltDV))
            End Select

            ' Loading compiles the stylesheet. A malformed one throws here, before any file is
            ' created, and the call returns a failed response.
            xslt.Load(reader)

            Dim swt As New System.IO.StringWriter
            ' Writing to a StringWriter makes the transform declare encoding utf-16 in any XML
            ' declaration it emits, because that is the writer's encoding.
            xslt.Transform(Nav, Nothing, swt)

            ' The utf-16 encoding attribute is removed in the four spacing variants below, leaving
            ' the declaration without an encoding attribute. That declaration would not match the
            ' UTF-8 bytes written next.
            outstring = swt.ToString
            outstring = outstring.Replace("encoding =""utf-16""", "")
            outstring = outstring.Replace("encoding = ""utf-16""", "")
            outstring = outstring.Replace("encoding=""utf-16""", "")
            outstring = outstring.Replace("encoding= ""utf-16""", "")

            ' FileMode.Create replaces an existing file. Encoding.UTF8 writes a byte order mark
            ' before the text, and both Using blocks flush and close the file even if Write
            ' throws.
            Using fs As New System.IO.FileStream(File, System.IO.FileMode.Create)
                Using sw As New System.IO.StreamWriter(fs, System.Text.Encoding.UTF8)
                    sw.Write(outstring)
                End Using
            End Using

            ' The transform's text has already been copied into outstring, so closing the writer
            ' here only releases the buffer.
            swt.Close()

            ' Completion is signalled only after the file handles are closed, so a listener can
            ' open the file immediately.
            RaiseEvent WorkCompleted()
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")

        Catch ex As Exception
            ' If the failure happened while rows were still being read, the reader is still open
            ' on the shared connection; closing it here leaves that connection usable for the next
            ' command.
            If sqlFaktura IsNot Nothing AndAlso Not sqlFaktura.IsClosed Then sqlFaktura.Close()
            ' The full exception text, including its stack trace, goes back to the caller in the
            ' response, and WorkCompleted is not raised.
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try

    End Function

End Class
End Namespace
