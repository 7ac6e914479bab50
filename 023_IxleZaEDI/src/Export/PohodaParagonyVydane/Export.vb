' Reads document rows with ID_TypDokladu 2 and ID_DruhDokladu 6 from SQL Server for a date range
' and an optional centre, and writes them to one XML dataPack file with one prodejka entry per
' row. The single shared method has two phases. First, one query sums each document's tax lines
' into two rate groups. Each row becomes a Paragon whose amounts are rounded with the export's
' configured settings, and the Paragons are collected in a Paragony list. Second, the whole XML
' tree is built in memory from that list and saved to the given path only at the very end. Any
' exception in either phase is caught and returned as a failed ExportResponse instead of being
' thrown.
Imports System.Globalization
Imports System.Xml
Imports Core

Namespace Export.PohodaParagonyVydane
Public Class Export

    ''' <summary>
    ''' IDStredisko filters by centre only when it is above -1, so -1 or any lower value exports
    ''' every centre; for example, 3 adds " AND DOKLADY.ID_Stredisko=3 " inside the inner query.
    ''' Predkontace is written unchanged into every entry's accounting element. UcetniJednotka
    ''' becomes the root's ico attribute. File is the output path.
    ''' </summary>
    Public Shared Function ExportToXML(IDStredisko As Integer, DatumOd As Date, DatumDo As Date, File As String, Predkontace As String, UcetniJednotka As String) As IxleZa.EDI.Export.Export.ExportResponse
        ' Everything up to the final Save sits inside this Try. A database error, a failed
        ' conversion or a failed write therefore ends in the Catch, and no partial result is
        ' returned.
        Try
            ' Each rate reads its value from GLOBAL_DPH_Sazby by IDKey, and a missing row gives
            ' 0.00. DPH1 sums the lines taxed at IDKey 1 or 4, and DPH2 sums those at IDKey 2 or
            ' 5. Cancelled receipts (Je_Storno = 1) stay in the result, but every amount on them
            ' is 0.0. A receipt with no lines at a rate gets 0.0 for that rate's amounts.
            ' cleneniDPH is 'UD' only when the contact's state is in group 1; a state in another
            ' group, or in no group, gives 'UDdodEU'. The date filter runs on the outer query and
            ' covers whole days, from 00:00:00 on DatumOd to 23:59:59 on DatumDo. The dates go
            ' into the SQL text as yyyyMMdd literals, which the server reads the same way
            ' whatever its date format settings are.
            Dim sSQL As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " &
                                 "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " &
                                 "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " &
                                 "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " &
                                 "SELECT * FROM ( " &
                                 "select " &
                                 "DOKLADY.Adresa_ODB_Nazev as nazevodb, " &
                                 "DOKLADY.Adresa_ODB_Ulice as uliceodb, " &
                                 "DOKLADY.Adresa_ODB_Mesto as mestoodb, " &
                                 "DOKLADY.Adresa_ODB_PSC as pscodb, " &
                                 "DOKLADY.Adresa_ODB_Stat as statodb, " &
                                 "DOKLADY.Adresa_ODB_ICO as icoodb, " &
                                 "DOKLADY.Adresa_ODB_DIC as dicodb, " &
                                 "DOKLADY.Adresa_PRJ_Nazev as nazevprj, " &
                                 "DOKLADY.Adresa_PRJ_Ulice as uliceprj, " &
                                 "DOKLADY.Adresa_PRJ_Mesto as mestoprj, " &
                                 "DOKLADY.Adresa_PRJ_PSC as pscprj, " &
                                 "DOKLADY.Kurz2 as kurzmena, " &
                                 "DOKLADY.Poznamka as poznamka, " &
                                 "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " &
                                 "DOKLADY.Castka_Cizi as castkacizi, " &
                                 "DOKLADY.Datum as fakturazmena, " &
                                 "DOKLADY.Datum as datum, " &
                                 "DOKLADY.Datum_Vytvoreni as vytvorenie, " &
                                 "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumsplatnosti, " &
                                 "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumdodania, " &
                                 "DOKLADY.VariabilniSymbol as vsymbol, " &
                                 "DOKLADY.KonstantniSymbol as ksymbol, " &
                                 "DOKLADY.Cislo_Dokladu as cislo, " &
                                 "CASE WHEN DOKLADY.ID_DruhDokladu = 1 AND DOKLADY.StornoDoklad = 0 THEN 'issuedInvoice' " &
                                 "WHEN DOKLADY.ID_DruhDokladu = 1 AND DOKLADY.StornoDoklad = 1 THEN 'issuedCorrectiveTax' " &
                                 "WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'issuedCorrectiveTax' " &
                                 "ELSE '--' " &
                                 "END as typ, " &
                                 "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " &
                                 "WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " &
                                 "WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' " &
                                 "ELSE '--' " &
                                 "END as typtext, " &
                                 "DOKLADY.ID as id, " &
                                 "DOKLADY.ID_Kontakt as firmaid, " &
                                 "DOKLADY.Adresa_ODB_Nazev as [text], " &
                                 "'P'  as pz, " &
                                 "'A' as zauctovana, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DOKLADY.Castka_Celkem_Cizi,0.000) END as kuhradecm, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DOKLADY.Castka_Celkem,0.000) END as kuhrade, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DOKLADY.Castka,0.000) END as cena, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH1.Sdani,0.0) END as cenasdph1," &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH1.Dan,0.0) END as cenadph1, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH1.Zaklad,0.0) END as cenabezdph1, " &
                                 "DPH1.Sazba as pdph1, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH2.Sdani,0.0) END as cenasdph2, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH2.Dan,0.0) END as cenadph2, " &
                                 "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 " &
                                 "ELSE isnull(DPH2.Zaklad,0.0) END as cenabezdph2, " &
                                 "DPH2.Sazba as pdph2, " &
                                 "mena.Val_2 as mena, " &
                                 "CASE WHEN ISNULL(Je_Zahranicni,0)=1 THEN menacizi.Val_2 " &
                                 "ELSE mena.Val_2 END as menacizi, " &
                                 "1 as firucet, " &
                                 "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " &
                                 "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Hotově' " &
                                 "WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Příkazem' " &
                                 "WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Plat.kartou' " &
                                 "WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Zálohová faktura' " &
                                 "WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Složenkou' " &
                                 "WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Dobírkou' " &
                                 "ELSE 'Hotově' " &
                                 "END as spusobUhrady, " &
                                 "1 as zmenaid, " &
                                 "CASE WHEN region.ID = 1 THEN 'UD' " &
                                 "ELSE 'UDdodEU' " &
                                 "END as cleneniDPH " &
                                 "FROM Doklady " &
                                 "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 or Sazba=@Sazba1B  GROUP BY ID_Doklad) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " &
                                 "Left Join (SELECT ID_Doklad,MAX(Sazba) as Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 or Sazba=@Sazba2B GROUP BY ID_Doklad) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " &
                                 "Left Join a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " &
                                 "Left Join a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " &
                                 "Left Join DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " &
                                 "Left Join DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" &
                                 "Left join SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID" &
                                 " Left join (SELECT DISTINCT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat" &
                                 " FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny" &
                                 " ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina WHERE a_Ciselnik_CIS_SkupinyStatu.ID = 1) region ON SYSTEM_Kontakty.Stat = region.ID_Stat" &
                                 " WHERE ID_TypDokladu=2 AND ID_DruhDokladu = 6 " & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL " &
                                 "WHERE Datum>='" & DatumOd.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & " 00:00:00' AND Datum<='" & DatumDo.ToString("yyyyMMdd", CultureInfo.InvariantCulture) & " 23:59:59'"


            ' The rounding style and type are looked up once for this export type. The same pair
            ' is then applied to every amount and to the exchange rate of every row, so changing
            ' the setting changes all of them together.
            Dim PermittedRoundStyle As Utils.Enums.RoundStyle = Settings.Export.Pohoda.Shared.StylZaokrouhleni(EDI.Export.ExportType.PohodaVydaneParagonyXML)
            Dim PermittedRoundType As Utils.Enums.RoundType = Settings.Export.Pohoda.Shared.TypZaokrouhleni(EDI.Export.ExportType.PohodaVydaneParagonyXML)

            ' Entries are added in the order the reader returns rows. The query has no ORDER BY,
            ' so that order is whatever the server produces, and it also sets the dataPackItem ids
            ' assigned later.
            Dim Paragony As Paragony = New Paragony
            ' The command runs on the shared NETCore.Database.Connection, which is not opened or
            ' closed here. ExecuteReader needs it to be open already; if it is not, the call
            ' throws and the Catch returns a failure. The Using blocks dispose only the command
            ' and the reader.
            Using Cmd As New System.Data.SqlClient.SqlCommand(sSQL, NETCore.Database.Connection)
            ' Rows are consumed forward only, and each one is fully turned into a Paragon before
            ' the next Read. If there are no matching rows, the loop never runs and the file is
            ' still written with an empty dataPack root.
            Using oRd As SqlClient.SqlDataReader = Cmd.ExecuteReader
            While oRd.Read

                Dim tmpVal As Double = 0.0
                tmpVal = Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenasdph1") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene

                ' The arguments are positional and must match Paragon's constructor order. Note
                ' that the three second-rate amounts (cenabezdph2, cenasdph2, cenadph2) come
                ' before the three first-rate ones, so reordering either group swaps the rates in
                ' the file. Appending "" before Trim turns DBNull and Nothing into empty strings.
                ' Datum cannot be null here, because the outer WHERE drops rows without it. CDate
                ' parses the date text with the current culture, and a value it cannot parse
                ' throws into the Catch.
                Paragony.Add(New Paragon(
                             Trim(oRd("cislo") & ""),
                             Trim(oRd("nazevodb") & ""),
                             Trim(oRd("uliceodb") & ""),
                             Trim(oRd("mestoodb") & ""),
                             Trim(oRd("pscodb") & ""),
                             Trim(oRd("statodb") & ""),
                             Trim(oRd("icoodb") & ""),
                             Trim(oRd("dicodb") & ""),
                             Trim(Predkontace & ""),
                             CDate(Trim(oRd("datum") & "")),
                             Trim(oRd("text") & ""),
                             Trim(oRd("spusobUhrady") & ""),
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenabezdph2") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenasdph2") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenadph2") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenabezdph1") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenasdph1") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("cenadph1") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("castkazaokrouhleni") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene,
                             Trim(oRd("poznamka") & ""),
                             Trim(oRd("cleneniDPH") & ""),
                             Trim(oRd("mena") & ""),
                             Utils.UtilsNumeric.Round(NETCore.Database.cSysnum(Trim(oRd("kurzmena") & "")), PermittedRoundStyle, PermittedRoundType).Cislo_Zaokrouhlene
                            )
                )

            End While
            End Using
            End Using

            ' The whole document is built in memory and written only by Save at the end. An
            ' exception while building the tree therefore leaves no new file at the path.
            Dim eksport As XmlDocument = New XmlDocument

            'Vytvoření root nodu v dokumentu XML-stromu
            Dim Deklarace As XmlDeclaration = eksport.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            ' The declaration must be the first child, before the root element.
            ' XmlDocument.Save(path) writes with the encoding named in the declaration, so Czech
            ' text such as the payment names is stored as windows-1250 bytes.
            eksport.AppendChild(Deklarace)

            ' The xmlns attributes below declare the typ, pro and dat prefixes once on the root,
            ' with the same URIs that the child elements are created with further down.
            Dim elemDP As XmlElement = eksport.CreateElement("dat:dataPack", "ns1")
            elemDP.SetAttribute("xmlns:xsd", "http://www.w3.org/2001/XMLSchema")
            elemDP.SetAttribute("xmlns:typ", "http://www.stormware.cz/schema/version_2/type.xsd")
            elemDP.SetAttribute("xmlns:pro", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
            elemDP.SetAttribute("xmlns:dat", "http://www.stormware.cz/schema/version_2/data.xsd")

            Dim attrDPNote As XmlAttribute = eksport.CreateAttribute("note")
            attrDPNote.Value = "Import paragonů z IxleZa.7"
            ' The note, version, application and id attributes are fixed text and are the same in
            ' every export. Only ico depends on a parameter.
            elemDP.Attributes.Append(attrDPNote)

            Dim attrDPVersion As XmlAttribute = eksport.CreateAttribute("version")
            attrDPVersion.Value = "2.0"
            elemDP.Attributes.Append(attrDPVersion)

            Dim attrDPApplication As XmlAttribute = eksport.CreateAttribute("application")
            attrDPApplication.Value = "IxleZa.7"
            elemDP.Attributes.Append(attrDPApplication)

            Dim attrDPIco As XmlAttribute = eksport.CreateAttribute("ico")
            ' UcetniJednotka is used as given, without trimming or checking, so an empty value
            ' produces an empty ico attribute.
            attrDPIco.Value = UcetniJednotka
            elemDP.Attributes.Append(attrDPIco)

            Dim attrDPid As XmlAttribute = eksport.CreateAttribute("id")
            attrDPid.Value = "IxleZa.7.PV"
            elemDP.Attributes.Append(attrDPid)

            ' An XmlDocument accepts only one document element. Every dataPackItem is appended
            ' under this root, not under the document.
            eksport.AppendChild(elemDP)

            ' The counter gives each dataPackItem a 1-based id that is unique within the file: the
            ' first entry gets "1", the second "2", and so on.
            Dim iCount As Integer = 0

            ' Entries are written in the order they were added to Paragony.Col, which is the
            ' reader's row order.
            For Each doklad As Paragon In Paragony.Col

                iCount = iCount + 1

                'Vytvoření elementu <dat:dataPackItem version="">
                Dim elemDPI As XmlNode
                elemDPI = eksport.CreateElement("dat:dataPackItem", "http://www.stormware.cz/schema/version_2/data.xsd")
                Dim attrDPIid As XmlAttribute = eksport.CreateAttribute("id")
                ' CStr of the running counter becomes the id. It restarts at 1 in every export, so
                ' ids are unique only inside one file.
                attrDPIid.Value = CStr(iCount)
                elemDPI.Attributes.Append(attrDPIid)

                Dim attrDPIver As XmlAttribute = eksport.CreateAttribute("version")
                attrDPIver.Value = "2.0"
                elemDPI.Attributes.Append(attrDPIver)

                ' Attaching the item to the root before its children are filled is harmless. The
                ' DOM keeps the reference, so children added later still appear under it when the
                ' document is saved.
                elemDP.AppendChild(elemDPI)

                'Vytvoření elementu <pro:prodejka version="">
                Dim elemProdejka As XmlElement = eksport.CreateElement("pro:prodejka", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                Dim attrProdejkaVer As XmlAttribute = eksport.CreateAttribute("version")
                attrProdejkaVer.Value = "2.0"
                elemProdejka.Attributes.Append(attrProdejkaVer)

                ' Each item holds exactly one prodejka. That prodejka gets a header and a summary,
                ' and they appear in the order they are appended.
                elemDPI.AppendChild(elemProdejka)

                Dim elemProdejkaHeader As XmlElement = eksport.CreateElement("pro:prodejkaHeader", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                ' The header's children are written in append order: date, number, accounting,
                ' text, partnerIdentity, then paymentType.
                elemProdejka.AppendChild(elemProdejkaHeader)

                Dim elemDate As XmlElement = eksport.CreateElement("pro:date", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                ' Only the calendar date is written, in year-month-day form; the time of day from
                ' the document's Datum is dropped.
                Dim date_node As XmlNode = eksport.CreateTextNode(doklad.DatumVystaveni.ToString("yyyy-MM-dd").Trim)
                elemDate.AppendChild(date_node)
                elemProdejkaHeader.AppendChild(elemDate)

                Dim elem_pro_number As XmlElement = eksport.CreateElement("pro:number", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                Dim elemType_numberRequested As XmlElement = eksport.CreateElement("typ:numberRequested", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' The receipt number comes from the query's cislo column, which is the document's
                ' Cislo_Dokladu, trimmed.
                Dim number_node As XmlNode = eksport.CreateTextNode(doklad.ParagonID.Trim)
                elemType_numberRequested.AppendChild(number_node)
                elem_pro_number.AppendChild(elemType_numberRequested)
                elemProdejkaHeader.AppendChild(elem_pro_number)

                Dim elemAccounting As XmlElement = eksport.CreateElement("pro:accounting", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                Dim elemType_ids As XmlElement = eksport.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' Predkontace is the method parameter, not a per-row value, so every entry in one
                ' file gets the same accounting code.
                Dim ids_node As XmlNode = eksport.CreateTextNode(Predkontace.ToString.Trim)
                elemType_ids.AppendChild(ids_node)
                elemAccounting.AppendChild(elemType_ids)
                elemProdejkaHeader.AppendChild(elemAccounting)

                Dim elemDescriptionRec As XmlElement = eksport.CreateElement("pro:text", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                ' The description is a fixed sentence for every entry. The row's text column,
                ' which holds the buyer name, is not used here.
                Dim elemDescriptionRec_node As XmlNode = eksport.CreateTextNode("Paragon za vydane zbozi nebo sluzby.")
                elemDescriptionRec.AppendChild(elemDescriptionRec_node)
                elemProdejkaHeader.AppendChild(elemDescriptionRec)

                ' The partner address comes from the document's own ODB address fields, not from
                ' the contact record. A null column becomes an empty string, so all six address
                ' elements are always written, even when they are empty.
                Dim elemPartnerIdentity As XmlElement = eksport.CreateElement("pro:partnerIdentity", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                elemProdejkaHeader.AppendChild(elemPartnerIdentity)

                Dim elemAddress As XmlElement = eksport.CreateElement("typ:address", "http://www.stormware.cz/schema/version_2/type.xsd")
                elemPartnerIdentity.AppendChild(elemAddress)

                Dim elemType_company As XmlElement = eksport.CreateElement("typ:company", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_company_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbNazev.Trim)
                elemType_company.AppendChild(type_company_node)
                elemAddress.AppendChild(elemType_company)

                Dim elemType_city As XmlElement = eksport.CreateElement("typ:city", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_city_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbMesto.Trim)
                elemType_city.AppendChild(type_city_node)
                elemAddress.AppendChild(elemType_city)

                Dim elemType_street As XmlElement = eksport.CreateElement("typ:street", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_street_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbUlice.Trim)
                elemType_street.AppendChild(type_street_node)
                elemAddress.AppendChild(elemType_street)

                Dim elemType_zip As XmlElement = eksport.CreateElement("typ:zip", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_zip_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbPsc.Trim)
                elemType_zip.AppendChild(type_zip_node)
                elemAddress.AppendChild(elemType_zip)

                Dim elemType_ico As XmlElement = eksport.CreateElement("typ:ico", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_ico_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbIco.Trim)
                elemType_ico.AppendChild(type_ico_node)
                elemAddress.AppendChild(elemType_ico)

                Dim elemType_dic As XmlElement = eksport.CreateElement("typ:dic", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim type_dic_node As XmlNode = eksport.CreateTextNode(doklad.AdresaOdbDic.Trim)
                elemType_dic.AppendChild(type_dic_node)
                elemAddress.AppendChild(elemType_dic)

                Dim enumPayment As XmlElement = eksport.CreateElement("pro:paymentType", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                Dim elemPayment As XmlElement = eksport.CreateElement("typ:ids", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' The payment text comes from the query's CASE over ID_FormaUhrady. Values 1 to 6
                ' map to their own names, and any other value, including null, gives 'Hotově'.
                Dim payment_node As XmlNode = eksport.CreateTextNode(doklad.ZpusobUhrady.Trim)
                elemPayment.AppendChild(payment_node)
                enumPayment.AppendChild(elemPayment)
                elemProdejkaHeader.AppendChild(enumPayment)

                Dim elemProdejkaSummary As XmlElement = eksport.CreateElement("pro:prodejkaSummary", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                ' The summary holds only a homeCurrency block. The currency code and exchange rate
                ' read into each Paragon are not written into it.
                elemProdejka.AppendChild(elemProdejkaSummary)
                Dim elemHomeCur As XmlElement = eksport.CreateElement("pro:homeCurrency", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
                elemProdejkaSummary.AppendChild(elemHomeCur)

                Dim elemPriceNone As XmlElement = eksport.CreateElement("typ:priceNone", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' priceNone is always the literal 0, whatever the document contains, because the
                ' query builds totals only for the two rate groups.
                Dim pricenone_node As XmlNode = eksport.CreateTextNode("0")
                elemPriceNone.AppendChild(pricenone_node)
                elemHomeCur.AppendChild(elemPriceNone)

                Dim elemPriceLow As XmlElement = eksport.CreateElement("typ:priceLow", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' InvariantCulture makes the decimal separator a point whatever the machine's
                ' culture is. For example, a rounded base of 1234.5 is written as "1234.5", where
                ' a Czech culture would give "1234,5". A cancelled document, whose amounts the
                ' query sets to 0.0, is written as "0".
                Dim pricelow_node As XmlNode = eksport.CreateTextNode(doklad.CenabezDPHZakladni.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceLow.AppendChild(pricelow_node)
                elemHomeCur.AppendChild(elemPriceLow)

                Dim elemPriceLowVAT As XmlElement = eksport.CreateElement("typ:priceLowVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim pricelowvat_node As XmlNode = eksport.CreateTextNode(doklad.CenaDPHZakladni.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceLowVAT.AppendChild(pricelowvat_node)
                elemHomeCur.AppendChild(elemPriceLowVAT)

                Dim elemPriceLowSum As XmlElement = eksport.CreateElement("typ:priceLowSum", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim pricelowsum_node As XmlNode = eksport.CreateTextNode(doklad.CenasDPHZakladni.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceLowSum.AppendChild(pricelowsum_node)
                elemHomeCur.AppendChild(elemPriceLowSum)

                ' The priceHigh trio is filled from the Zvysena properties, and the priceLow trio
                ' above from the Zakladni properties. Which query rate group ends up in each
                ' depends on how Paragon's constructor assigns its positional arguments.
                Dim elemPriceHigh As XmlElement = eksport.CreateElement("typ:priceHigh", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim pricehigh_node As XmlNode = eksport.CreateTextNode(doklad.CenabezDPHZvysena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceHigh.AppendChild(pricehigh_node)
                elemHomeCur.AppendChild(elemPriceHigh)

                Dim elemPriceHighVAT As XmlElement = eksport.CreateElement("typ:priceHighVAT", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim pricehighvat_node As XmlNode = eksport.CreateTextNode(doklad.CenaDPHZvysena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceHighVAT.AppendChild(pricehighvat_node)
                elemHomeCur.AppendChild(elemPriceHighVAT)

                Dim elemPriceHighSum As XmlElement = eksport.CreateElement("typ:priceHighSum", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim pricehighsum_node As XmlNode = eksport.CreateTextNode(doklad.CenasDPHZvysena.ToString(System.Globalization.CultureInfo.InvariantCulture))
                elemPriceHighSum.AppendChild(pricehighsum_node)
                elemHomeCur.AppendChild(elemPriceHighSum)

                Dim elemRound As XmlElement = eksport.CreateElement("typ:round", "http://www.stormware.cz/schema/version_2/type.xsd")
                Dim elmType_priceRound As XmlElement = eksport.CreateElement("typ:priceRound", "http://www.stormware.cz/schema/version_2/type.xsd")
                ' The rounding amount is Castka_Zaokrouhleni from the document, after being
                ' rounded again by the configured style. A null value in the column reaches this
                ' point only after passing through cSysnum.
                Dim elmType_priceRound_node As XmlNode = eksport.CreateTextNode(doklad.Zaokrouhleni.ToString(System.Globalization.CultureInfo.InvariantCulture))

                elmType_priceRound.AppendChild(elmType_priceRound_node)
                elemRound.AppendChild(elmType_priceRound)
                ' The round element is placed inside homeCurrency, after the six price elements,
                ' not directly inside the summary.
                elemHomeCur.AppendChild(elemRound)
            Next

            ' Save creates the file or overwrites an existing one at the path. A bad path or
            ' missing rights throw here and are reported through the Catch.
            eksport.Save(File)

            ' Success carries an empty message. Callers tell the two outcomes apart by the
            ' response's flag, because the method never throws.
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")

        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace. Database,
            ' conversion, XML and file errors all arrive here as one failed response.
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try
    End Function

End Class
End Namespace
