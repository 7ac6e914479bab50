' Exports issued receipts of one document kind from the SQL Server database into an XML file for
' import into a Money accounting system. ExportToXML builds a T-SQL query and filters it either by
' a document-number range or by a date range, and also by domestic or foreign customer. It reads
' each row into a Paragony collection of Paragon objects. It then turns each receipt into a
' PokDokl element under a VPData root, runs that document through an XSLT stylesheet taken from
' settings, and writes the result to the target file as UTF-8. Progress goes out through events,
' and the outcome comes back as an ExportResponse.
Imports IxleZa.EDI.Settings.Export
Imports System.Xml
Imports System.IO
Imports Core.NETCore.Database
Imports Core.Utils.Enums
Imports System.Xml.Xsl
Imports Core.Utils
Imports Core.Utils.UtilsNumeric
Imports System.Data.SqlClient
Imports Core.NETCore


Namespace Export.MoneyParagonyVydane
''' <summary>
''' Has no fields, so each ExportToXML call stands alone and talks to its caller only through the
''' events below and its return value.
''' </summary>
Public Class Export
#Region "Events"

    ''' <summary>
    ''' Carries an overall position (TotalSteps, TotalStepsIndex) and a position within the current
    ''' step (StepMax, StepValue). It is raised once at start-up as overall step 1, then once per
    ''' receipt as overall step 2, with StepValue counting up to the receipt count.
    ''' </summary>
    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    ''' <summary>
    ''' Cancel is passed ByRef, so a handler's value for the flag is visible to the code that raised
    ''' the event.
    ''' </summary>
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only after the output file has been written, just before the success response; an
    ''' exception caught by the Catch skips it.
    ''' </summary>
    Public Event WorkCompleted()

#End Region

#Region "Export to XML"

    ''' <summary>
    ''' IDStredisko of -1 or lower turns off the cost-centre filter. A non-empty DokladOd switches
    ''' filtering from dates to document numbers. isZahranicni picks foreign or domestic customers.
    ''' The result is ExportResponse(True) on success, or ExportResponse(False, exception text) on
    ''' any failure.
    ''' </summary>
    Public Function ExportToXML(ByVal IDStredisko As Integer, ByVal File As String, ByVal DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy, ByVal isZahranicni As Boolean, Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing, Optional ByVal DokladOd As String = "", Optional ByVal DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse

        Dim blCancel As Boolean = False

        ' Reports overall step 1 of 3 before the query is built.
        RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")

        ' Everything below, including SQL execution, date conversions, the XSLT transform and the
        ' file write, sits inside this Try, so every exception becomes a failure response instead
        ' of reaching the caller.
        Try
            ' The batch first loads four VAT rates from GLOBAL_DPH_Sazby by key into variables,
            ' and each falls back to 0.00 when its row is missing. The open "SELECT * FROM ("
            ' wraps the inner query as DTBL, so the later WHERE clause can use the inner column
            ' aliases such as cislo, Datum and ID_STAT_ODB.
            Dim slvl = "DECLARE @Sazba1 decimal(18,2) ; " & _
                       "SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " & _
                       "DECLARE @Sazba2 decimal(18,2) ; " & _
                       "SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " & _
                       "DECLARE @Sazba1B decimal(18,2) ; " & _
                       "SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " & _
                       "DECLARE @Sazba2B decimal(18,2) ; " & _
                       "SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " & _
                       "SELECT * FROM ( "

            ' For a cancelled document (Je_Storno = 1) the row is kept but every amount becomes
            ' 0.0. DPH1 and DPH2 sum, per document, all DOKLADY_DPH lines whose rate equals either
            ' rate of their pair: two lines with bases 100 and 50 give a base of 150, and
            ' MAX(Sazba) reports the higher rate. Payment form 3 maps to 'Z3', and anything
            ' outside 1–6, including NULL, maps to 'Z6'. menacizi is the foreign currency only
            ' when Je_Zahranicni = 1. DruhDokladu is concatenated as its numeric enum value.
            slvl = slvl & "select " & _
                        "(SELECT stat FROM SYSTEM_Kontakty WHERE DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID) as ID_STAT_ODB, " & _
                        "(SELECT TOP 1 ADR_IDStat FROM GLOBAL_SidloFirmy) as ID_STAT_OWNER, " & _
                        "DOKLADY.Adresa_ODB_Nazev as nazevodb, " & _
                        "DOKLADY.Adresa_ODB_Ulice as uliceodb, " & _
                        "DOKLADY.Adresa_ODB_Mesto as mestoodb, " & _
                        "DOKLADY.Adresa_ODB_PSC as pscodb, " & _
                        "DOKLADY.Adresa_ODB_Stat as statodb, " & _
                        "DOKLADY.Adresa_ODB_ICO as icoodb, " & _
                        "DOKLADY.Adresa_ODB_DIC as dicodb, " & _
                        "DOKLADY.Adresa_DOD_Nazev as nazevdod, " & _
                        "DOKLADY.Adresa_DOD_Ulice as ulicedod, " & _
                        "DOKLADY.Adresa_DOD_Mesto as mestodod, " & _
                        "DOKLADY.Adresa_DOD_PSC as pscdod, " & _
                        "DOKLADY.Adresa_DOD_Stat as statdod, " & _
                        "DOKLADY.Adresa_DOD_ICO as icodod, " & _
                        "DOKLADY.Adresa_DOD_DIC as dicdod, " & _
                        "DOKLADY.Kurz2 as kurzmena, " & _
                        "DOKLADY.Poznamka as poznamka, " & _
                        "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " & _
                        "DOKLADY.Castka_Cizi as castkacizi, " & _
                        "DOKLADY.Datum as fakturazmena, " & _
                        "DOKLADY.Datum as datum, " & _
                        "DOKLADY.Datum_Vytvoreni as vytvorenie, " & _
                        "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumSplatnosti, " & _
                        "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumDUZP, " & _
                        "DOKLADY.VariabilniSymbol as vsymbol, " & _
                        "DOKLADY.Cislo_Dokladu as cislo, " & _
                        "DOKLADY.ID as id, " & _
                        "DOKLADY.ID_Kontakt as firmaid, " & _
                        "DOKLADY.Adresa_ODB_Nazev as [text], " & _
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
                        "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as spusobdopravy, " & _
                        "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Z1' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Z2' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Z3' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Z4' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Z5' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Z6' ELSE 'Z6' END as zpusobuhrady, " & _
                        "1 as zmenaid, " & _
                        "region.ID as cleneniDPH, " & _
                        "@Sazba1 as sazbDphZ, " & _
                        "@Sazba2 as sazbaDphS " & _
                        "FROM Doklady " & _
                        "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 OR Sazba=@Sazba1B GROUP BY ID_Doklad) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " & _
                        "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 OR Sazba=@Sazba2B GROUP BY ID_Doklad) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " & _
                        "Left Join a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & _
                        "Left Join a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & _
                        "Left Join DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & _
                        "Left Join DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" & _
                        "Left join SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                        "Left join (SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & _
                        "WHERE ID_TypDokladu=2 " & _
                        "AND ID_DruhDokladu =" & DruhDokladu & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "

            ' lvl collects the outer WHERE clause that filters the wrapped DTBL rows.
            Dim lvl As String

            ' A document-number range takes precedence, and the date parameters are then ignored.
            ' Both bounds are inclusive and are bound later as @DokladOd and @DokladDo.
            If DokladOd <> "" Then
                lvl = "WHERE cislo >= @DokladOd AND cislo <= @DokladDo"
            Else
                ' The date branch covers whole days, from midnight of DatumOd to 23:59:59 of
                ' DatumDo. The day.month.year text literals are interpreted by SQL Server under
                ' the session's date settings.
                lvl = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
            End If

            ' A customer counts as foreign when the contact's state differs from the state in the
            ' first GLOBAL_SidloFirmy row. When either side is NULL, both comparisons are unknown,
            ' so that receipt appears in neither the foreign nor the domestic export.
            If isZahranicni Then
                lvl = lvl & " AND ID_STAT_ODB<>ID_STAT_OWNER"
            Else
                lvl = lvl & " AND ID_STAT_ODB=ID_STAT_OWNER"
            End If

            ' Only the number-range branch sorts by cislo. With a date range, row order is left to
            ' the server, and the XML follows that order.
            If DokladOd <> "" Then
                lvl = lvl & " order by cislo asc "
            End If

            ' This completes the batch: prologue, wrapped inner query, then the outer filter.
            slvl = slvl & lvl


            ''Podminky
#Region "Podmínky"

            ''STYL ZAOKROUHLENI

            Dim StylZaok As RoundStyle = IIf(DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon, Settings.Export.Money.Shared.StylZaokrouhleni(ExportType.MoneyVydaneParagonyXML), Settings.Export.Money.Shared.StylZaokrouhleniDP(ExportType.MoneyVydaneParagonyXML))

            ''TYP ZAOKROUHLENI
            Dim TypZaok As RoundType = IIf(DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon, Settings.Export.Money.Shared.TypZaokrouhleni(ExportType.MoneyVydaneParagonyXML), Settings.Export.Money.Shared.TypZaokrouhleniDP(ExportType.MoneyVydaneParagonyXML))

            ''PŘEDKONTACE
            Dim Predkontace As String = IIf(DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon, Settings.Export.Money.Shared.Predkontace(ExportType.MoneyVydaneParagonyXML), Settings.Export.Money.Shared.PredkontaceDP(ExportType.MoneyVydaneParagonyXML))

            ''VARIABILNI SYMBOL
            Dim VarSym As String = ""

#End Region

#Region "Načtení dat do kolce"

            ' All rows are loaded into this collection before any XML is built, so the reader is
            ' closed before generation starts.
            Dim Paragony As New Paragony
            ' The command runs on the shared Core.NETCore.Database.Connection, which is not opened
            ' here; ExecuteReader needs it to be open already.
            Dim Cmd As New SqlClient.SqlCommand(slvl, Core.NETCore.Database.Connection)

            ' The parameters are added only in the number-range branch, because only that branch
            ' writes the @DokladOd and @DokladDo placeholders into the SQL. Both values are
            ' trimmed.
            If DokladOd <> "" Then
                Cmd.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
                Cmd.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            End If

            ' The Using block disposes the reader even when a conversion inside the loop throws,
            ' so the shared connection is not left with an open reader.
            Using rd As SqlClient.SqlDataReader = Cmd.ExecuteReader

            Do While rd.Read

                ' Each column is turned into text and then implicitly converted to Date under the
                ' current culture. A NULL datum gives "", which fails to convert, and the Catch
                ' turns that into a failure response. datumUCT reads the datumDUZP column again,
                ' so the accounting date equals the tax date, which the SQL already falls back to
                ' the creation date.
                Dim datumOdb As Date = Trim(rd("datum") & "")
                Dim datumDUZP As Date = Trim(rd("datumDUZP") & "")
                Dim datumSPLATNOST As Date = Trim(rd("datumSplatnosti") & "")
                Dim datumUCT As Date = Trim(rd("datumDUZP") & "")
                ' The arguments are positional, so their order must match Paragon's constructor.
                ' VarSym is always empty here, and Predkontace comes from the settings chosen by
                ' DruhDokladu. Amounts pass through cSysnum after trimming. The last group
                ' includes cena rounded by UtilsNumeric.Round with the rounding style and type
                ' picked for the Paragon kind or the other kind.
                Paragony.Add(New Paragon(Trim(rd("cislo") & ""), _
                                         Trim(rd("poznamka") & ""), _
                                         datumOdb, _
                                         datumDUZP, _
                                         datumSPLATNOST, _
                                         datumUCT, _
                                         Trim("" & VarSym & ""), _
                                           Trim(rd("vsymbol") & ""), _
                                           Trim(rd("zpusobuhrady") & ""), _
                                           Trim("" & Predkontace & ""), _
                                           cSysnum(Trim(rd("sazbaDphS") & "")), _
                                           cSysnum(Trim(rd("sazbDphZ") & "")), _
                                           cSysnum(Trim(rd("cenabezdph2") & "")), _
                                           cSysnum(Trim(rd("cenabezdph1") & "")), _
                                           cSysnum(Trim(rd("castkazaokrouhleni") & "")), _
                                           cSysnum(Trim(rd("cenadph2") & "")), _
                                           cSysnum(Trim(rd("cenadph1") & "")), _
                                           cSysnum(Trim(rd("cena") & "")), _
                                           "", _
                                           Trim(rd("menacizi") & ""), _
                                           Trim("1"), _
                                           cSysnum(Trim(rd("kurzmena") & "")), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           Trim(rd("nazevodb") & ""), _
                                           Trim(rd("uliceodb") & ""), _
                                           Trim(rd("mestoodb") & ""), _
                                           Trim(rd("pscodb") & ""), _
                                           Trim(rd("statodb") & ""), _
                                           Trim(rd("icoodb") & ""), _
                                           Trim(rd("dicodb") & ""), _
                                           Trim(rd("nazevdod") & ""), _
                                           Trim(rd("ulicedod") & ""), _
                                           Trim(rd("mestodod") & ""), _
                                           Trim(rd("pscdod") & ""), _
                                           Trim(rd("statdod") & ""), _
                                           Trim(rd("icodod") & ""), _
                                           Trim(rd("dicdod") & ""), _
                                           cSysnum(Trim("0")), _
                                           cSysnum(Trim("0")), _
                                           UtilsNumeric.Round(cSysnum(Trim(rd("cena") & "")), StylZaok, TypZaok).Cislo_Zaokrouhlene, cSysnum(Trim("0")), cSysnum(Trim("0")), cSysnum(Trim("0"))))

            Loop

            rd.Close()
            End Using

#End Region

#Region "XML DOKLADY FAKTURY"

            ' The WINDOWS-1250 declaration belongs only to this intermediate document; the file's
            ' content is whatever the stylesheet produces from it.
            Dim Xml As New XmlDocument
            Dim Declaration = Xml.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            Xml.AppendChild(Declaration)
            ' The single VPData root gets one PokDokl child per receipt, in collection order.
            Dim root As XmlElement = Xml.CreateElement("VPData")
            Xml.AppendChild(root)

            Dim i As Integer = 1
            Dim typ As String = "POK"

            ' The indexes run from 1 to Count, matching how Paragony(i) is addressed below. An
            ' empty collection still produces a VPData root with no children, and the file is
            ' still written.
            For i = 1 To Paragony.Count

                ' StepValue i against StepMax Count lets a listener show per-receipt progress, for
                ' example 3 of 10.
                RaiseEvent OnProgress(3, 2, "Export dokladů", Paragony.Count, i, "Generování exportního souboru")

                ' Children are appended in a fixed order, and the stylesheet sees them in that
                ' order, so moving an append block can change the transformed output.
                Dim TempNode As XmlNode
                TempNode = Xml.CreateElement("PokDokl")
                root.AppendChild(TempNode)

                Dim x As XmlNode

                ' vydej is the constant "0" for every receipt.
                Dim vydej As XmlElement = Xml.CreateElement("vydej")
                Dim vydejTxt As XmlNode = Xml.CreateTextNode("0")
                vydej.AppendChild(vydejTxt)
                TempNode.AppendChild(vydej)

                Dim doklad As XmlElement = Xml.CreateElement("doklad")
                ' doklad prefixes the trimmed number with "CP", so "000123" becomes "CP000123",
                ' while parsym below carries the bare "000123".
                Dim dokladTxt As XmlNode = Xml.CreateTextNode("CP" & Paragony(i).Doklad.Trim)
                doklad.AppendChild(dokladTxt)
                TempNode.AppendChild(doklad)

                Dim parsym As XmlElement = Xml.CreateElement("parsym")
                Dim parsymTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Doklad.Trim)
                parsym.AppendChild(parsymTxt)
                TempNode.AppendChild(parsym)

                Dim varsymElem As XmlElement = Xml.CreateElement("varsym")
                Dim varsymTxt As XmlNode = Xml.CreateTextNode(Paragony(i).VarSymbol.Trim)
                varsymElem.AppendChild(varsymTxt)
                TempNode.AppendChild(varsymElem)

                '<CiselnaRada>XML FV</CiselnaRada>
                Dim drada As XmlElement = Xml.CreateElement("drada")
                ' The number-series code and digit count come from the settings for
                ' MoneyVydaneParagonyXML and are the same for every receipt in the file.
                Dim dradaTxt As XmlNode = Xml.CreateTextNode(Settings.Export.Money.Shared.CiselnaRadaKod(ExportType.MoneyVydaneParagonyXML))
                drada.AppendChild(dradaTxt)
                TempNode.AppendChild(drada)

                '<PocetCiselCiselnaRada>9</PocetCiselCiselnaRada>
                Dim dcislo As XmlElement = Xml.CreateElement("dcislo")
                Dim dcisloTxt As XmlNode = Xml.CreateTextNode(Settings.Export.Money.Shared.PocetCiselCiselnaRada(ExportType.MoneyVydaneParagonyXML))
                dcislo.AppendChild(dcisloTxt)
                TempNode.AppendChild(dcislo)

                Dim popis As XmlElement = Xml.CreateElement("popis")
                ' The description text is fixed and identical on every receipt.
                Dim popisTxt As XmlNode = Xml.CreateTextNode("XML Import - paragon")
                popis.AppendChild(popisTxt)
                TempNode.AppendChild(popis)

                Dim datvyst As XmlElement = Xml.CreateElement("datvyst")
                ' The yyyy-MM-dd custom format always produces the year-month-day layout, whatever
                ' the culture's date order.
                Dim datvystTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Datum.ToString("yyyy-MM-dd").Trim)
                datvyst.AppendChild(datvystTxt)
                TempNode.AppendChild(datvyst)

                '  <DatumDUZP>2012-01-01</DatumDUZP>
                Dim datpln As XmlElement = Xml.CreateElement("datpln")
                Dim datplnTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Plneni.ToString("yyyy-MM-dd").Trim)
                datpln.AppendChild(datplnTxt)
                TempNode.AppendChild(datpln)

                '<DatumUCTovani>2012-01-01</DatumUCTovani>
                Dim datumuctovani As XmlElement = Xml.CreateElement("datucpr")
                Dim datumuctovaniTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DatUct.ToString("yyyy-MM-dd").Trim)
                datumuctovani.AppendChild(datumuctovaniTxt)
                TempNode.AppendChild(datumuctovani)

                '<DatumSplatnost>2012-01-01</DatumSplatnost>
                Dim datplat As XmlElement = Xml.CreateElement("datplat")
                Dim datplatTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Splatnost.ToString("yyyy-MM-dd").Trim)
                datplat.AppendChild(datplatTxt)
                TempNode.AppendChild(datplat)

                '<Pokladna>Pokladna</Pokladna>
                Dim pokl As XmlElement = Xml.CreateElement("pokl")
                ' The cash-desk code comes from the settings for this export type and is shared by
                ' all receipts.
                Dim poklTxt As XmlNode = Xml.CreateTextNode(Settings.Export.Money.Shared.PokladnaKod(ExportType.MoneyVydaneParagonyXML))
                pokl.AppendChild(poklTxt)
                TempNode.AppendChild(pokl)

                '<Predkontace>604001</Predkontace>
                Dim prkont As XmlElement = Xml.CreateElement("prkont")
                ' Predkontace was copied into every Paragon from the setting chosen by
                ' DruhDokladu.
                Dim prkontTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Predkontace.Trim)
                prkont.AppendChild(prkontTxt)
                TempNode.AppendChild(prkont)


                ' The prkont variables are reused for a new cleneni element. Its value is the
                ' domestic VAT classification setting, whatever isZahranicni was.
                prkont = Xml.CreateElement("cleneni")
                prkontTxt = Xml.CreateTextNode(Settings.Export.Money.Shared.CleneniDphTuzemsko(ExportType.MoneyVydaneParagonyXML))
                prkont.AppendChild(prkontTxt)
                TempNode.AppendChild(prkont)


                '<SazbaDPHSnizena>10000</SazbaDPHSnizena>
                Dim sazbadphs As XmlElement = Xml.CreateElement("sazbadphs")
                ' Both VAT rates are written through implicit string conversion, without the
                ' comma-to-dot replacement used for the amounts that follow.
                Dim sazbadphsTxt As XmlNode = Xml.CreateTextNode(Paragony(i).SazbaDphSnizena)
                sazbadphs.AppendChild(sazbadphsTxt)
                TempNode.AppendChild(sazbadphs)

                '<SazbaDPHZakladni>20000</SazbaDPHZakladni>
                Dim sazbadphz As XmlElement = Xml.CreateElement("sazbadphz")
                Dim sazbadphzTxt As XmlNode = Xml.CreateTextNode(Paragony(i).SazbaDphZakladni)
                sazbadphz.AppendChild(sazbadphzTxt)
                TempNode.AppendChild(sazbadphz)

                '<ZakladDPHNulova>0.5</ZakladDPHNulova>
                Dim zaklad0 As XmlElement = Xml.CreateElement("zaklad0")
                ' Amounts are turned into text under the current culture and then have every comma
                ' replaced by a dot. Under a comma-decimal culture, 1234,5 becomes 1234.5.
                Dim zaklad0Txt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphNulova, ",", "."))
                zaklad0.AppendChild(zaklad0Txt)
                TempNode.AppendChild(zaklad0)

                Dim zaklads As XmlElement = Xml.CreateElement("zaklads")
                Dim zakladsTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphSnizena, ",", "."))
                zaklads.AppendChild(zakladsTxt)
                TempNode.AppendChild(zaklads)

                '<ZakladDPHZakladni>1000</ZakladDPHZakladni>
                Dim zakladz As XmlElement = Xml.CreateElement("zakladz")
                Dim zakladzTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphZakladni, ",", "."))
                zakladz.AppendChild(zakladzTxt)
                TempNode.AppendChild(zakladz)

                '<DphSnizena>1000</DphSnizena>
                Dim dph As XmlElement = Xml.CreateElement("dphs")
                Dim dphTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).DphSnizena, ",", "."))
                dph.AppendChild(dphTxt)
                TempNode.AppendChild(dph)

                '<DphZakladni>1000</DphZakladni>
                dph = Xml.CreateElement("dphz")
                dphTxt = Xml.CreateTextNode(Replace(Paragony(i).DphZakladni, ",", "."))
                dph.AppendChild(dphTxt)
                TempNode.AppendChild(dph)

                '<CenaCelkem>1000</CenaCelkem>
                Dim celkem As XmlElement = Xml.CreateElement("celkem")
                Dim celkemTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).CenaCelkem, ",", "."))
                celkem.AppendChild(celkemTxt)
                TempNode.AppendChild(celkem)

                ' typ is the Typ value exposed by each Paragon.
                Dim typelem As XmlElement = Xml.CreateElement("typ")
                Dim typElemTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Typ)
                typelem.AppendChild(typElemTxt)
                TempNode.AppendChild(typelem)


                '<Mena>
                Dim mena As XmlElement = Xml.CreateElement("mena")
                TempNode.AppendChild(mena)

                '  <Mena_Pocet>2</Mena_Pocet>
                Dim menapocet As XmlElement = Xml.CreateElement("mena_pocet")
                Dim menapocetTxt As XmlNode = Xml.CreateTextNode(Paragony(i).MenaPocet)
                menapocet.AppendChild(menapocetTxt)
                TempNode.AppendChild(menapocet)

                '<Kurz>1000000</Kurz>
                Dim kurz As XmlElement = Xml.CreateElement("kurz")
                ' The exchange rate gets the same comma-to-dot replacement as the amounts.
                Dim kurzTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).Kurz, ",", "."))
                kurz.AppendChild(kurzTxt)
                TempNode.AppendChild(kurz)

                '<ZakladDPHNulova>0.5</ZakladDPHNulova>
                zaklad0 = Xml.CreateElement("vzaklad0")
                zaklad0Txt = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphNulovaZ, ",", "."))
                zaklad0.AppendChild(zaklad0Txt)
                TempNode.AppendChild(zaklad0)

                zaklads = Xml.CreateElement("vzaklads")
                zakladsTxt = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphSnizenaZ, ",", "."))
                zaklads.AppendChild(zakladsTxt)
                TempNode.AppendChild(zaklads)

                '<ZakladDPHZakladni>1000</ZakladDPHZakladni>
                zakladz = Xml.CreateElement("vzakladz")
                zakladzTxt = Xml.CreateTextNode(Replace(Paragony(i).ZakladDphZakladniZ, ",", "."))
                zakladz.AppendChild(zakladzTxt)
                TempNode.AppendChild(zakladz)

                '<DphSnizena>1000</DphSnizena>
                dph = Xml.CreateElement("vdphs")
                dphTxt = Xml.CreateTextNode(Replace(Paragony(i).DphSnizenaZ, ",", "."))
                dph.AppendChild(dphTxt)
                TempNode.AppendChild(dph)

                '<DphZakladni>1000</DphZakladni>
                dph = Xml.CreateElement("vdphz")
                dphTxt = Xml.CreateTextNode(Replace(Paragony(i).DphZakladniZ, ",", "."))
                dph.AppendChild(dphTxt)
                TempNode.AppendChild(dph)

                '<CenaCelkem>1000</CenaCelkem>
                x = Xml.CreateElement("vcelkem")
                Dim y As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).CenaCelkemZ, ",", "."))
                x.AppendChild(y)
                TempNode.AppendChild(x)

                x = Xml.CreateElement("vcelkem")
                y = Xml.CreateTextNode(Replace(Paragony(i).CenaCelkemZ, ",", "."))
                x.AppendChild(y)
                TempNode.AppendChild(x)

                ' The customer block, firma through dic, carries the trimmed ODB address columns
                ' passed to the Paragon constructor.
                Dim firma As XmlElement = Xml.CreateElement("firma")
                Dim firmaTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Firma)
                firma.AppendChild(firmaTxt)
                TempNode.AppendChild(firma)

                Dim ulice As XmlElement = Xml.CreateElement("ulice")
                Dim uliceTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Ulice)
                ulice.AppendChild(uliceTxt)
                TempNode.AppendChild(ulice)

                Dim mesto As XmlElement = Xml.CreateElement("mesto")
                Dim mestoTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Mesto)
                mesto.AppendChild(mestoTxt)
                TempNode.AppendChild(mesto)

                Dim psc As XmlElement = Xml.CreateElement("psc")
                Dim pscTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Psc)
                psc.AppendChild(pscTxt)
                TempNode.AppendChild(psc)

                Dim zeme As XmlElement = Xml.CreateElement("zeme")
                Dim zemeTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Zeme)
                zeme.AppendChild(zemeTxt)
                TempNode.AppendChild(zeme)

                '<IC>1234567890</IC>
                Dim ico As XmlElement = Xml.CreateElement("ico")
                Dim icoTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Ico)
                ico.AppendChild(icoTxt)
                TempNode.AppendChild(ico)

                '<DIC>CZ0001</DIC>
                Dim dic As XmlElement = Xml.CreateElement("dic")
                Dim dicTxt As XmlNode = Xml.CreateTextNode(Paragony(i).Dic)
                dic.AppendChild(dicTxt)
                TempNode.AppendChild(dic)

                ' The dod-prefixed block repeats the address structure for the delivery address
                ' taken from the DOD columns.
                Dim dodfirma As XmlElement = Xml.CreateElement("dodfirma")
                Dim dodnazevTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODFirma)
                dodfirma.AppendChild(dodnazevTxt)
                TempNode.AppendChild(dodfirma)

                Dim dodulice As XmlElement = Xml.CreateElement("dodulice")
                Dim dodUliceTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODUlice)
                dodulice.AppendChild(dodUliceTxt)
                TempNode.AppendChild(dodulice)

                Dim dodmesto As XmlElement = Xml.CreateElement("dodmesto")
                Dim dodMestoTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODMesto)
                dodmesto.AppendChild(dodMestoTxt)
                TempNode.AppendChild(dodmesto)

                Dim dodpsc As XmlElement = Xml.CreateElement("dodpsc")
                Dim dodPscTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODPsc)
                dodpsc.AppendChild(dodPscTxt)
                TempNode.AppendChild(dodpsc)

                Dim dodzeme As XmlElement = Xml.CreateElement("dodzeme")
                Dim dodZemeTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODZeme)
                dodzeme.AppendChild(dodZemeTxt)
                TempNode.AppendChild(dodzeme)


                Dim dodico As XmlElement = Xml.CreateElement("dodico")
                Dim dodIcoTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODIco)
                dodico.AppendChild(dodIcoTxt)
                TempNode.AppendChild(dodico)

                Dim doddic As XmlElement = Xml.CreateElement("doddic")
                Dim dodDicTxt As XmlNode = Xml.CreateTextNode(Paragony(i).DODDic)
                doddic.AppendChild(dodDicTxt)
                TempNode.AppendChild(doddic)


                '    <SluzbyBezDPH>0.5</SluzbyBezDPH>
                Dim sluzby_bdph As XmlElement = Xml.CreateElement("sluzby_bdph")
                ' The services and goods amounts without VAT, and their v-prefixed counterparts,
                ' use the same comma-to-dot conversion.
                Dim sluzby_bdphTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).SluzbyBDph, ",", "."))
                sluzby_bdph.AppendChild(sluzby_bdphTxt)
                TempNode.AppendChild(sluzby_bdph)


                '    <SluzbyBezDPH>0.5</SluzbyBezDPH>
                sluzby_bdph = Xml.CreateElement("vsluzby_bdph")
                sluzby_bdphTxt = Xml.CreateTextNode(Replace(Paragony(i).VSluzbyBDph, ",", "."))
                sluzby_bdph.AppendChild(sluzby_bdphTxt)
                TempNode.AppendChild(sluzby_bdph)


                '    <ZboziBezDPH>0.5</ZboziBezDPH>
                Dim zbozi_bez_dph As XmlElement = Xml.CreateElement("zbozi_bdph")
                Dim zbozi_bez_dphTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).ZboziBDph, ",", "."))
                zbozi_bez_dph.AppendChild(zbozi_bez_dphTxt)
                TempNode.AppendChild(zbozi_bez_dph)

                zbozi_bez_dph = Xml.CreateElement("vzbozi_bdph")
                zbozi_bez_dphTxt = Xml.CreateTextNode(Replace(Paragony(i).VZboziBDph, ",", "."))
                zbozi_bez_dph.AppendChild(zbozi_bez_dphTxt)
                TempNode.AppendChild(zbozi_bez_dph)


                '    <ZboziBezDPH>0.5</ZboziBezDPH>
                zbozi_bez_dph = Xml.CreateElement("vzbozi_bdph")
                zbozi_bez_dphTxt = Xml.CreateTextNode(Replace(Paragony(i).VZboziBDph, ",", "."))
                zbozi_bez_dph.AppendChild(zbozi_bez_dphTxt)
                TempNode.AppendChild(zbozi_bez_dph)

                'OdpocetSDPH
                Dim odpocetzalohy As XmlElement = Xml.CreateElement("odpocet_zaloh_sdph")
                ' The deduction amounts are the last children of each PokDokl, after the goods
                ' elements.
                Dim odpocetzalohyTxt As XmlNode = Xml.CreateTextNode(Replace(Paragony(i).OdpocetSDph, ",", "."))
                odpocetzalohy.AppendChild(odpocetzalohyTxt)
                TempNode.AppendChild(odpocetzalohy)

                'vOdpocetSDPH
                odpocetzalohy = Xml.CreateElement("vodpocet_zaloh_sdph")
                odpocetzalohyTxt = Xml.CreateTextNode(Replace(Paragony(i).VOdpocetSDph, ",", "."))
                odpocetzalohy.AppendChild(odpocetzalohyTxt)
                TempNode.AppendChild(odpocetzalohy)

            Next

#End Region

            ' The stylesheet text is read from the XsltPOK setting through an XmlReader over a
            ' string, compiled, and applied to the whole document. Its output goes into an
            ' in-memory StringWriter.
            Dim xNav As XPath.XPathNavigator = Xml.CreateNavigator()
            Dim xTrans As New Xsl.XslCompiledTransform
            'here you are loading your stylesheet
            Dim xReader As XmlReader = XmlReader.Create(New StringReader(Settings.Export.Money.Shared.XsltPOK))
            xTrans.Load(xReader)
            Dim xWrite As New StringWriter
            xTrans.Transform(xNav, Nothing, xWrite)
            Dim data As String
            data = xWrite.ToString()

            ' StringWriter works in UTF-16, so the output declaration can carry encoding="utf-16".
            ' These four replacements remove it for each spacing around "=", which keeps the UTF-8
            ' file from declaring UTF-16. Any other spelling of the attribute stays in the text.
            data = data.Replace("encoding =""utf-16""", "")
            data = data.Replace("encoding = ""utf-16""", "")
            data = data.Replace("encoding=""utf-16""", "")
            data = data.Replace("encoding= ""utf-16""", "")

            ' FileMode.Create creates the file or truncates an existing one. StreamWriter with
            ' Encoding.UTF8 writes a byte-order mark first, and Close flushes the text before the
            ' stream is disposed.
            Using fileStream As New FileStream(File, FileMode.Create)
            Dim writer As New StreamWriter(fileStream, System.Text.Encoding.UTF8)
            writer.Write(data)
            writer.Close()
            End Using
            ' The transformed text now lives in data, so the in-memory writer is no longer needed.
            xWrite.Close()

            ' Reached only when the query, the generation loop, the transform and the file write
            ' have all finished without an exception.
            RaiseEvent WorkCompleted()

            ' The success response carries no message, only the True flag.
            Return New IxleZa.EDI.Export.Export.ExportResponse(True)

        Catch ex As Exception
            ' The failure response carries ex.ToString(), which holds the exception type, message
            ' and stack trace.
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try
    End Function

#End Region

End Class
End Namespace
