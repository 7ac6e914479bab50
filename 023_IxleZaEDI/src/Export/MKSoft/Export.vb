' Builds two XML exports from the document tables: issued invoices and credit notes (document type
' 2, kinds 1 and 8) and received delivery notes (type 1, kind 15). Each export is limited to a
' date range and optionally to one centre. Both methods follow the same path: run SQL on the
' shared NETCore.Database connection, copy each row into FormatDefinition collections, then walk
' those collections by 1-based index to build an XmlDocument declared as WINDOWS-1250, and save it
' to the given path. Each reader is closed in a Finally before the next query runs on that
' connection, and any exception is caught and returned as a failed ExportResponse instead of
' propagating. The file is saved only as the last step, so an exception thrown earlier writes
' nothing; the two helpers reduce a string to letters and digits, or to digits only.
Imports Core
Imports System.Data.SqlClient
Imports System.Xml
Imports IxleZa.EDI.Settings.Export.MKSoft
Imports ExportResponse = IxleZa.EDI.Export.Export.ExportResponse

Namespace Export.MKSoft
    ''' <summary>
    ''' Holds both export methods. Only the instance method raises the events below, because the
    ''' delivery-note export is Shared and has no instance to raise them from.
    ''' </summary>
    Public Class Export


        ''' <summary>
        ''' Arguments are overall steps, overall index, overall text, step maximum, step value and
        ''' step text. The invoice export always passes 3 overall steps. It uses index 1 while
        ''' loading data, with a step maximum of 4, and index 2 while writing, where the maximum is
        ''' the collection size and the value is the 1-based position.
        ''' </summary>
        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        Public Event OnCheckCancel(ByRef Cancel As Boolean)
        ''' <summary>
        ''' Raised only after the invoice file has been saved; a failed export returns without
        ''' raising it.
        ''' </summary>
        Public Event WorkCompleted()

        ''' <summary>
        ''' Exports issued invoices (kind 1, typed FV) and credit notes (kind 8, typed FS) dated
        ''' from the start of DatumOd to 23:59:59 of DatumDo. An IDStredisko of -1 or lower means
        ''' all centres. Four queries run before any XML is built: centre configurations, contacts,
        ''' invoice headers and per-rate splits. The configurations loaded first must cover every
        ''' centre whose invoices appear; otherwise the type lookup later throws and the call
        ''' returns a failure.
        ''' </summary>
        Public Function ExportVydaneDokladyToXML(ByVal IDStredisko As Integer, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal File As String) As ExportResponse
            ' Everything below sits inside this Try, so database, lookup, conversion and file
            ' errors all end in the Catch at the bottom instead of reaching the caller.
            Try
                ' Maps each centre id to its configuration. It is read later to choose the prefix
                ' written in each invoice's typ attribute and the account written on each split
                ' line.
                Dim MKSoftConfigurations As New Dictionary(Of Integer, MKSoftConfiguration)

                ' Only settings rows with SET_ID 999 are read, giving one dictionary entry per
                ' returned IDStredisko.
                Dim sqlSelectForIDStreisko As String = "select IDStredisko from EDI_SETTINGS_MKSOFT where SET_ID = 999"
                Dim sqlCommand As New SqlCommand(sqlSelectForIDStreisko, NETCore.Database.Connection)
                Dim SqlDataReader = sqlCommand.ExecuteReader
                ' Each reader gets its own Try/Finally, so it is closed even when a row fails to
                ' convert. Every query here runs on the same connection, and a reader left open
                ' can block the next command on it.
                Try

                While SqlDataReader.Read


                    Dim tmp As New MKSoftConfiguration

                    ' Dictionary.Add throws on a repeated IDStredisko, so two settings rows for
                    ' one centre fail the whole export through the outer Catch. The reader value
                    ' is passed as Object and converted by late binding to the key type.
                    MKSoftConfigurations.Add(SqlDataReader("IDStredisko"), tmp.getConfig(SqlDataReader("IDStredisko")))
                End While
                Finally

                ' Database.Close receives both reader and command, so the connection is free
                ' before the contact query reuses these variables.
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try

                Dim is20150101Used As Boolean = False

                ' First progress report: overall step 1 of 3, sub-step 1 of 4, loading contacts.
                RaiseEvent OnProgress(3, 1, "Export dokladů", 4, 1, "Inicializace dat (Adresář)")

                ' Contacts of every matching invoice in the range, sorted by name. DOKLADY.Datum
                ' is part of the DISTINCT column list, so a contact invoiced on two different days
                ' returns two rows and therefore two adresar entries. Dates are inserted into the
                ' SQL as dd.MM.yyyy text, so the server must read that day-first order. For
                ' DatumOd of 5 March the lower bound becomes "05.03.<year> 00:00:00", and the
                ' upper bound always ends at 23:59:59. The centre filter is applied inside the
                ' derived table and the date filter outside it.
                Dim sqlAdresar As String = "SELECT * FROM (select distinct id_kontakt, DOKLADY.Datum as datum, v_KONTAKTY_Nazev.Nazev, v_KONTAKTY_Nazev.ADR_Mesto, v_KONTAKTY_Nazev.ADR_Ulice, v_KONTAKTY_Nazev.ADR_PSC, v_KONTAKTY_Nazev.ICO, v_KONTAKTY_Nazev.DIC , SYSTEM_Kontakty.DIC_2 from DOKLADY LEFT JOIN v_KONTAKTY_Nazev on DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID  LEFT JOIN SYSTEM_Kontakty on DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID WHERE ID_TypDokladu=2 AND (ID_DruhDokladu=1 OR ID_DruhDokladu=8) " & _
                                           IIf(IDStredisko > -1, " AND ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL " & _
                                           "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59' ORDER BY Nazev"

                ' Read later as Item(i) for i from 1 to Count, in the order rows were added here.
                Dim Adresar As New FormatDefinition.Adresar
                ' Reassigns the shared variables; the settings command and reader were closed in
                ' the Finally above.
                sqlCommand = New SqlCommand(sqlAdresar, NETCore.Database.Connection)
                SqlDataReader = sqlCommand.ExecuteReader
                Try

                While SqlDataReader.Read

                    ' Each text column is concatenated with "" so that a NULL (DBNull) becomes an
                    ' empty string before Trim. The maturity comes from the partner record rather
                    ' than from the query. Four arguments are always empty strings, the id goes
                    ' through Val, and the last argument is the export time rather than a stored
                    ' date.
                    Adresar.Add(New FormatDefinition.Firma(Trim(SqlDataReader("ADR_Mesto") & ""), _
                                                           Trim(SqlDataReader("ADR_PSC") & ""), _
                                                           Trim(SqlDataReader("ADR_Ulice") & ""), _
                                                           Trim(SqlDataReader("ICO") & ""), _
                                                           Trim(SqlDataReader("DIC") & ""), _
                                                           Trim(SqlDataReader("DIC_2") & ""), _
                                                           Trim(SqlDataReader("Nazev") & ""), _
                                                           NETCore.Partneri.Partner.Maturity(SqlDataReader("id_kontakt")), _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           Val(SqlDataReader("id_kontakt") & ""), _
                                                           Now))

                End While

                Finally
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try

                ' Sub-step 2 of 4: loading invoice headers.
                RaiseEvent OnProgress(3, 1, "Export dokladů", 4, 2, "Inicializace dat (Faktury)")

                ' The two VAT rates are injected as T-SQL variables so that the DPH1 and DPH2
                ' joins pick up the per-document sums at exactly the standard rate and the reduced
                ' rate. Tax lines at any other rate do not reach these six amount columns. A
                ' missing rate join yields 0.0 amounts through isnull but a NULL rate column. Due
                ' and supply dates fall back to the creation date. The typ column maps kind 1 to
                ' FV and kind 8 to FS. Payment forms 1, 2 and 6 map to HOT, PP and DOB, and any
                ' other value maps to HOT.
                Dim sqlFaktury As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = " & NETCore.Accounting.VAT.UI.DPHSazbaZakladni & vbLf & _
                            "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = " & NETCore.Accounting.VAT.UI.DPHSazbaSnizena & vbLf & _
                            "SELECT * FROM ( " & vbLf & _
                            "select " & vbLf & _
                            "DOKLADY.Datum as fakturazmena, " & vbLf & _
                            "DOKLADY.Datum as datum, " & vbLf & _
                            "DOKLADY.Datum_Vytvoreni as vytvorenie, " & vbLf & _
                            "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumsplatnosti, " & vbLf & _
                            "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumdodania, " & vbLf & _
                            "DOKLADY.VariabilniSymbol as vsymbol, " & vbLf & _
                            "DOKLADY.KonstantniSymbol as ksymbol, " & vbLf & _
                            "DOKLADY.Cislo_Dokladu as cislo, " & vbLf & _
                            "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'FV' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'FS' ELSE '--' END as typ, " & vbLf & _
                            "DOKLADY.ID as id, " & vbLf & _
                            "DOKLADY.ID_Kontakt as firmaid, " & vbLf & _
                            "DOKLADY.Adresa_ODB_Nazev as [text], " & vbLf & _
                            "'P'  as pz, " & vbLf & _
                            "'A' as zauctovana, " & vbLf & _
                            "isnull(DOKLADY.Castka_Celkem_Cizi,0.000) as kuhradecm, " & vbLf & _
                            "isnull(DOKLADY.Castka_Celkem,0.000) as kuhrade, " & vbLf & _
                            "isnull(DOKLADY.Castka,0.000) as cena, " & vbLf & _
                            "isnull(DPH1.Sdani,0.0) as cenasdph1," & vbLf & _
                            "isnull(DPH1.Dan,0.0) as cenadph1, " & vbLf & _
                            "isnull(DPH1.Zaklad,0.0) as cenabezdph1, " & vbLf & _
                            "DPH1.Sazba as pdph1, " & vbLf & _
                            "isnull(DPH2.Sdani,0.0) as cenasdph2, " & vbLf & _
                            "isnull(DPH2.Dan,0.0) as cenadph2, " & vbLf & _
                            "isnull(DPH2.Zaklad,0.0) as cenabezdph2, " & vbLf & _
                            "DPH2.Sazba as pdph2, " & vbLf & _
                            "mena.Val_2 as mena, " & vbLf & _
                            "menacizi.Val_2 as menacizi, " & vbLf & _
                            "1 as firucet, " & vbLf & _
                            "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " & vbLf & _
                            "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'HOT' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'PP' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'DOB' ELSE 'HOT' END as sposobuhrady, " & vbLf & _
                            "1 as zmenaid, " & vbLf & _
                            "DOKLADY.Je_Zahranicni, " & vbLf & _
                            "Doklady.ID_Stredisko " & vbLf & _
                            "FROM Doklady " & vbLf & _
                            "Left Join " & vbLf & _
                            "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " & vbLf & _
                            "Left Join " & vbLf & _
                            "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " & vbLf & _
                            "Left Join " & vbLf & _
                            "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & vbLf & _
                            "Left Join " & vbLf & _
                            "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & vbLf & _
                            "Left Join " & vbLf & _
                            "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & vbLf & _
                            "Left Join " & vbLf & _
                            "DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID" & vbTab & vbLf & _
                            "WHERE ID_TypDokladu=2 AND (ID_DruhDokladu=1 OR ID_DruhDokladu=8) " & _
                            IIf(IDStredisko > -1, " AND ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL " & vbLf & _
                            "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"

                ' Must be complete before the split query runs, because each split row is attached
                ' to an invoice already held here, found by its id as a string key.
                Dim Faktury As New FormatDefinition.Faktury
                sqlCommand = New SqlCommand(sqlFaktury, NETCore.Database.Connection)
                SqlDataReader = sqlCommand.ExecuteReader
                Try

                While SqlDataReader.Read

                    ' Raised once per invoice row with identical values, so progress stays at
                    ' sub-step 3 of 4 however many rows there are.
                    RaiseEvent OnProgress(3, 1, "Export dokladů", 4, 3, "Inicializace dat (Plneni struktury)")

                    ' Columns are passed positionally, so this order must match the Faktura
                    ' constructor. CDate is applied to the date columns with no NULL guard. The
                    ' fallbacks in the query keep datumsplatnosti and datumdodania non-NULL
                    ' whenever the creation date is set. Je_Zahranicni becomes True only when Val
                    ' of its text equals 1, and a NULL gives "" and so False. The centre id is
                    ' passed as trimmed text.
                    Faktury.Add(New FormatDefinition.Faktura(CDate(SqlDataReader("fakturazmena")), _
                                                             Val(SqlDataReader("ID") & ""), _
                                                             Trim(SqlDataReader("text") & ""), _
                                                             Trim(SqlDataReader("pz") & ""), _
                                                             Trim(SqlDataReader("zauctovana") & ""), _
                                                             SqlDataReader("kuhradecm"), _
                                                             SqlDataReader("kuhrade"), _
                                                             SqlDataReader("cena"), _
                                                             SqlDataReader("cenasdph1"), _
                                                             SqlDataReader("cenadph1"), _
                                                             SqlDataReader("cenabezdph1"), _
                                                             SqlDataReader("cenasdph2"), _
                                                             SqlDataReader("cenadph2"), _
                                                             SqlDataReader("cenabezdph2"), _
                                                             Val(SqlDataReader("pdph1") & ""), _
                                                             Val(SqlDataReader("pdph2") & ""), _
                                                             Trim(SqlDataReader("menacizi") & ""), _
                                                             Val(SqlDataReader("firmaid") & ""), _
                                                             Val(SqlDataReader("firucet") & ""), _
                                                             Trim(SqlDataReader("sposobdopravy") & ""), _
                                                             Trim(SqlDataReader("sposobuhrady") & ""), _
                                                             CDate(SqlDataReader("datumsplatnosti")), _
                                                             CDate(SqlDataReader("datumdodania")), _
                                                             CDate(SqlDataReader("datum")), _
                                                             Trim(SqlDataReader("ksymbol") & ""), _
                                                             Trim(SqlDataReader("vsymbol") & ""), _
                                                             Trim(SqlDataReader("cislo") & ""), _
                                                             Trim(SqlDataReader("typ") & ""), _
                                                             CDate(SqlDataReader("vytvorenie")), _
                                                             IIf(Val(SqlDataReader("Je_Zahranicni") & "") = 1.0, True, False), _
                                                             Trim(SqlDataReader("ID_Stredisko") & "")))

                End While
                Finally
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try

                ' Sales account preset for goods items on FV documents. The side is configured for
                ' the current session's centre, not for the IDStredisko argument.
                Dim UcetFV As String = NETCore.Accounting.Presets.Polozka_Prodej(NETCore.Doklady.Vydane.Enums.Druhy.FV, NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi, NETCore.Accounting.Presets.FakturyVydaneStrana(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
                ' The preset is a dash-separated string, and the first segment after segment 0
                ' that is exactly six characters long becomes the account. For "P-604001-01" the
                ' segments are P, 604001 and 01, so CisloUctu becomes 604001.
                Dim ArrTemp() As String = UcetFV.Split("-")
                Dim CisloUctu As String = ""
                Dim cUCTU As Integer = 1
                ' The loop starts at 1, so segment 0 is never taken even when it has six
                ' characters. A preset with no dash gives the range 1 To 0, and the loop does not
                ' run.
                For cUCTU = 1 To ArrTemp.Length - 1
                    If ArrTemp(cUCTU).Length = 6 Then
                        CisloUctu = ArrTemp(cUCTU)
                        Exit For
                    End If
                Next
                ' Without a six-character segment the account falls back to "000000", so the
                ' varchar(6) SQL variable still receives six characters.
                If Trim(CisloUctu).Length = 0 Then
                    CisloUctu = "000000"
                End If

                ' Same preset lookup and segment rule as above, for credit notes (FS); the result
                ' goes into @UcetFS.
                Dim UcetFS As String = NETCore.Accounting.Presets.Polozka_Prodej(NETCore.Doklady.Vydane.Enums.Druhy.FS, NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi, NETCore.Accounting.Presets.FakturyVydaneStrana(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
                ArrTemp = UcetFS.Split("-")
                Dim CisloUctuFS As String = ""
                Dim cUCTUFS As Integer = 1
                For cUCTUFS = 1 To ArrTemp.Length - 1
                    If ArrTemp(cUCTUFS).Length = 6 Then
                        CisloUctuFS = ArrTemp(cUCTUFS)
                        Exit For
                    End If
                Next
                If Trim(CisloUctuFS).Length = 0 Then
                    CisloUctuFS = "000000"
                End If

                ' Returns one row per document and VAT rate, because DOKLADY_DPH is summed per
                ' (ID_Doklad, Sazba). Each row carries the FS account for kind 8 and the FV
                ' account otherwise. This query has no centre filter, so rows for other centres'
                ' documents also return and are left to the lookup test below. A document without
                ' any tax lines still returns one row through the LEFT JOIN, with NULL cena, pdph
                ' and fakturaid.
                Dim SqlSelect As String = "DECLARE @UcetFV varchar(6); " & _
                                          "SET @UcetFV='" & CisloUctu & "'" & _
                                          "DECLARE @UcetFS varchar(6); " & _
                                          "SET @UcetFS='" & CisloUctuFS & "'" & _
                                          "SELECT * " & _
                                          "FROM ( SELECT" & vbTab & "DPH.Zaklad as cena, DPH.Sazba as pdph, CASE WHEN DOKLADY.ID_DruhDokladu = 8 THEN @UcetFS ELSE @UcetFV END as ucet, DPH.ID_Doklad as fakturaid,  DOKLADY.Datum as datum " & _
                                          "FROM" & vbTab & "DOKLADY LEFT JOIN (SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH GROUP BY ID_Doklad,Sazba) DPH " & _
                                          "ON DOKLADY.ID=DPH.ID_Doklad WHERE ID_TypDokladu=2 AND (ID_DruhDokladu=1 OR ID_DruhDokladu=8) ) DTBL " & _
                                          "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"


                ' Third query on the shared connection, opened only after the invoice reader was
                ' closed.
                sqlCommand = New SqlCommand(SqlSelect, NETCore.Database.Connection)
                SqlDataReader = sqlCommand.ExecuteReader
                Try
                While SqlDataReader.Read

                    ' Faktury is indexed by the trimmed document id as a string. Only rows whose
                    ' lookup evaluates to True are used, which ties each split row to an invoice
                    ' loaded by the header query.
                    If Faktury(Trim(SqlDataReader("fakturaid") & "")) Then
                        Dim cena As Double = 0
                        Dim pdph As Integer = 0
                        Dim ucet As String = ""
                        Dim fakturaid As Integer = -1

                        ' CDbl and CInt have no NULL guard, so a row that reaches here with a NULL
                        ' amount or rate throws and fails the whole export.
                        cena = CDbl(SqlDataReader("cena"))

                        ' CInt rounds half to even, so a rate stored as 10.5 becomes 10 and one
                        ' stored as 11.5 becomes 12.
                        pdph = CInt(SqlDataReader("pdph"))

                        ' Keeps at most the first five characters, so "604001" becomes "60400";
                        ' Mid on a shorter string returns all of it.
                        ucet = Mid(Trim(SqlDataReader("ucet") & ""), 1, 5)

                        fakturaid = CInt(SqlDataReader("fakturaid"))

                        ' A zero rate replaces the account with the fixed code "64810", whatever
                        ' the document kind.
                        If pdph = 0 Then
                            ucet = "64810"
                        End If

                        ' Appends to the Rozuctovani list of the invoice found by the same string
                        ' key. A document with several rates gets several split lines, in the
                        ' order the server returns them, since the query has no ORDER BY.
                        Faktury.Item(Trim(SqlDataReader("fakturaid") & "")).Rozuctovani.Add(New FormatDefinition.Ucet(cena, pdph, ucet, fakturaid))

                    End If
                End While
                Finally
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try

                ' The whole document is built in memory, and nothing touches the target file until
                ' Save at the end.
                Dim XMLdoc As New XmlDocument
                ' The header company data is the head-office address for the current session and
                ' does not depend on the IDStredisko argument.
                Dim Adresa As Core.Shared.Setting.Structures.Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(CurrentConnection.mdCurrent.GetCurrentSessionInfo)

                ' Because this declaration names WINDOWS-1250, XmlDocument.Save(path) writes the
                ' file in that code page.
                Dim XMLDeclaration As XmlDeclaration = XMLdoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
                XMLdoc.AppendChild(XMLDeclaration)

                ' Root element. Its firma attribute repeats the company name that also appears as
                ' nazov1 under udajefirmy.
                Dim Data As XmlElement = XMLdoc.CreateElement("data")
                Dim att As XmlAttribute = XMLdoc.CreateAttribute("firma")
                att.Value = Adresa.Nazev
                Data.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("datumcas")
                ' Now is assigned to a String property, so the timestamp text follows the current
                ' culture's default date-time format. The delivery-note export instead fixes the
                ' pattern explicitly.
                att.Value = Now
                Data.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("popis")
                att.Value = "Vystavené faktúry"
                Data.Attributes.Append(att)

                XMLdoc.AppendChild(Data)

                ' Own-company block. psc, icdph, dic and ico have every space removed, while town,
                ' street and name are written as stored.
                Dim udajefirmy As XmlNode = XMLdoc.CreateElement("udajefirmy")
                Dim firma As XmlNode = XMLdoc.CreateElement("firma")

                att = XMLdoc.CreateAttribute("obec")
                att.Value = Adresa.AdrMesto
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("psc")
                att.Value = Replace(Adresa.AdrPSC, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("ulica")
                att.Value = Adresa.AdrUlice
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("icdph")
                att.Value = Replace(Adresa.DIC2, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("dic")
                att.Value = Replace(Adresa.DIC, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("ico")
                att.Value = Replace(Adresa.ICO, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("nazov1")
                att.Value = Adresa.Nazev
                firma.Attributes.Append(att)

                udajefirmy.AppendChild(firma)
                Data.AppendChild(udajefirmy)

                ' One firma element per Adresar entry, in the name order of the contact query.
                Dim AdresarElement As XmlElement = XMLdoc.CreateElement("adresar")
                Dim i As Integer = 1
                ' A 1-based loop. With an empty Adresar it does not run, and an empty adresar
                ' element is still written.
                For i = 1 To Adresar.Count
                    ' Overall step 2 of 3, with the contact count as the maximum and the current
                    ' position as the value.
                    RaiseEvent OnProgress(3, 2, "Export dokladů", Adresar.Count, i, "Generování exportního souboru (Adresar)")

                    Dim firmaelement As XmlElement = XMLdoc.CreateElement("firma")

                    att = XMLdoc.CreateAttribute("obec")
                    att.Value = Adresar.Item(i).Obec
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("psc")
                    att.Value = Adresar.Item(i).PSC
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ulica")
                    att.Value = Adresar.Item(i).Ulice
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("icdph")
                    ' A contact whose second tax id holds exactly the text "není plátcem DP" gets
                    ' an empty icdph instead of that text; any other value is written unchanged.
                    att.Value = IIf(Adresar.Item(i).ICDPH = "není plátcem DP", "", Adresar.Item(i).ICDPH)
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("dic")
                    att.Value = Adresar.Item(i).DIC
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ico")
                    att.Value = Adresar.Item(i).ICO
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("nazov1")
                    att.Value = Adresar.Item(i).Nazev
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("splatnost")
                    att.Value = Adresar.Item(i).Splastnost
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("www")
                    att.Value = Adresar.Item(i).WWW
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("email")
                    att.Value = Adresar.Item(i).Email
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("fax")
                    att.Value = Adresar.Item(i).Fax
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("telefon")
                    att.Value = Adresar.Item(i).Telefon
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("zmena")
                    att.Value = Adresar.Item(i).DatumZmena
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("id")
                    att.Value = Adresar.Item(i).ID
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("postnazov1")
                    ' Every contact gets the constant postnazov1 value "adr".
                    att.Value = "adr"
                    firmaelement.Attributes.Append(att)

                    AdresarElement.AppendChild(firmaelement)

                Next
                ' Appended after udajefirmy, so adresar follows the own-company block in the
                ' output.
                Data.AppendChild(AdresarElement)

                ' Container for one faktura element per loaded invoice, in the order the header
                ' query returned them.
                Dim Faktury2 As XmlNode = XMLdoc.CreateElement("faktury")

                i = 1
                ' Overall step 2 again, now counting invoices instead of contacts.
                For i = 1 To Faktury.Count
                    RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, i, "Generování exportního souboru (Faktury)")

                    Dim Faktura As XmlElement = XMLdoc.CreateElement("faktura")

                    att = XMLdoc.CreateAttribute("zmena")
                    att.Value = Faktury.Item(i).DatumZmena
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("id")
                    att.Value = Faktury.Item(i).FakturaID
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("text")
                    att.Value = Faktury.Item(i).Text
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("pz")
                    att.Value = Faktury.Item(i).PZ
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("zauctovana")
                    att.Value = Faktury.Item(i).Zauctovana
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("kuhradecm")
                    att.Value = Faktury.Item(i).kUhradeCM
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("kuhrade")
                    att.Value = Faktury.Item(i).kUhrade
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cena")
                    att.Value = Faktury.Item(i).CenaCelkem
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cenasdph1")
                    att.Value = Faktury.Item(i).CenasDPHZakladni
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cenadph1")
                    att.Value = Faktury.Item(i).CenaDPHZakladni
                    Faktura.Attributes.Append(att)

                    ' AppendChild on a node that is already a child moves it rather than copying
                    ' it. The repeated calls here and further down therefore leave a single
                    ' faktura element, and attributes appended afterwards still land on it.
                    Faktury2.AppendChild(Faktura)

                    att = XMLdoc.CreateAttribute("cenabezdph1")
                    att.Value = Faktury.Item(i).CenabezDPHZakladni
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cenasdph2")
                    att.Value = Faktury.Item(i).CenasDPHSnizena
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cenadph2")
                    att.Value = Faktury.Item(i).CenaDPHSnizena
                    Faktura.Attributes.Append(att)

                    Faktury2.AppendChild(Faktura)

                    att = XMLdoc.CreateAttribute("cenabezdph2")
                    att.Value = Faktury.Item(i).CenabezDPHSnizena
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("pdph1")
                    att.Value = Faktury.Item(i).SazbaDPHZakladni
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("pdph2")
                    att.Value = Faktury.Item(i).SazbaDPHSnizena
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("mena")
                    att.Value = Faktury.Item(i).Mena
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("firmaid")
                    att.Value = Faktury.Item(i).KontaktID
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("firucet")
                    att.Value = Faktury.Item(i).KontaktUcet
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("sposobdopravy")
                    att.Value = Faktury.Item(i).ZpusobDopravy
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("sposobuhrady")
                    att.Value = Faktury.Item(i).ZpusobUhrady
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datumsplatnosti")
                    att.Value = Faktury.Item(i).DatumSplatnost
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datumdodania")
                    att.Value = Faktury.Item(i).DUZP
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datum")
                    att.Value = Faktury.Item(i).DatumVystaveni
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ksymbol")
                    att.Value = Faktury.Item(i).KonstantniSymbol
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("vsymbol")
                    att.Value = Faktury.Item(i).VariabilniSymbol
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cislo")
                    att.Value = Faktury.Item(i).CisloFA
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("typ")
                    ' The typ value is not the FV or FS code itself but the centre's configured
                    ' prefix. FV takes PrefixVydaneFaktury and FS takes PrefixVydaneDobropisy from
                    ' the configuration keyed by the invoice's centre. Any other code leaves the
                    ' value empty, and a centre missing from the dictionary throws, failing the
                    ' whole export.
                    Select Case Faktury.Item(i).TypFaktury
                        Case "FV"
                            att.Value = MKSoftConfigurations(Faktury.Item(i).IDStrediska).iActiveConfig.PrefixVydaneFaktury
                        Case "FS"
                            att.Value = MKSoftConfigurations(Faktury.Item(i).IDStrediska).iActiveConfig.PrefixVydaneDobropisy
                    End Select

                    ' Appended even when neither case matched, so every faktura has a typ
                    ' attribute.
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("zmenaid")
                    att.Value = Faktury.Item(i).ZmenaID
                    Faktura.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("vytvorenie")
                    att.Value = Faktury.Item(i).DatumVytvoreni
                    Faktura.Attributes.Append(att)

                    ' Holds the split lines gathered by the per-rate query. An invoice that
                    ' received none still gets an empty rozuctovanie element.
                    Dim rozuctovanie As XmlNode = XMLdoc.CreateElement("rozuctovanie")
                    Dim iRozuctovani As Integer = 1
                    For iRozuctovani = 1 To Faktury.Item(i).Rozuctovani.Count
                        Dim ucet As XmlNode = XMLdoc.CreateElement("ucet")

                        att = XMLdoc.CreateAttribute("cena")
                        att.Value = Faktury.Item(i).Rozuctovani(iRozuctovani).Cena
                        ucet.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("pdph")
                        att.Value = Faktury.Item(i).Rozuctovani(iRozuctovani).PDHP
                        ucet.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("ucet")
                        ' The account on each split line comes from the centre's configuration by
                        ' document type: VydaneFaktury for FV and VydaneDobropisy for FS. Every
                        ' line of one invoice therefore carries the same account.
                        Select Case Faktury.Item(i).TypFaktury
                            Case "FV"
                                att.Value = MKSoftConfigurations(Faktury.Item(i).IDStrediska).iActiveConfig.VydaneFaktury
                            Case "FS"
                                att.Value = MKSoftConfigurations(Faktury.Item(i).IDStrediska).iActiveConfig.VydaneDobropisy
                        End Select
                        ucet.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("fakturaid")
                        att.Value = Faktury.Item(i).Rozuctovani(iRozuctovani).FakturaID
                        ucet.Attributes.Append(att)

                        rozuctovanie.AppendChild(ucet)
                    Next

                    ' Added as the only child of faktura, after all of its attributes.
                    Faktura.AppendChild(rozuctovanie)

                Next
                ' faktury follows adresar as the last section under the root.
                Data.AppendChild(Faktury2)


                ' Overwrites any existing file at this path, and runs only after every section has
                ' been built without an exception.
                XMLdoc.Save(File)
                RaiseEvent WorkCompleted()
                ' An empty message together with True signals success.
                Return (New ExportResponse(True, ""))
            Catch ex As Exception
                ' The full exception text, including the stack trace, becomes the message. Nothing
                ' is rethrown, so callers must check the response to detect failure.
                Return (New ExportResponse(False, ex.ToString))
            End Try
        End Function

        ''' <summary>
        ''' Exports received delivery notes (document type 1, kind 15) with the same date-range and
        ''' centre filtering as the invoice export, but as accounting documents with movement lines.
        ''' Being Shared, it raises no progress or completion events. It reads no per-centre
        ''' configuration; accounts, constant symbols and document types come from the
        ''' PrijateDoklady settings instead.
        ''' </summary>
        Public Shared Function ExportPrijateDodaciListyToXML(ByVal IDStredisko As Integer, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal File As String) As ExportResponse
            Try

                ' Same contact query as the invoice export, but for type 1, kind 15, with the
                ' centre column qualified as DOKLADY.ID_Stredisko. Datum is still part of the
                ' DISTINCT list, so a contact with notes on several days appears several times.
                Dim sqlAdresar As String = "SELECT * FROM (select distinct id_kontakt, DOKLADY.Datum as datum, v_KONTAKTY_Nazev.Nazev, v_KONTAKTY_Nazev.ADR_Mesto, v_KONTAKTY_Nazev.ADR_Ulice, v_KONTAKTY_Nazev.ADR_PSC, v_KONTAKTY_Nazev.ICO, v_KONTAKTY_Nazev.DIC , SYSTEM_Kontakty.DIC_2 from DOKLADY LEFT JOIN v_KONTAKTY_Nazev on DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID  LEFT JOIN SYSTEM_Kontakty on DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID WHERE ID_TypDokladu=1 AND ID_DruhDokladu=15 " & _
                                             IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & ") DTBL " & _
                                             "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59' ORDER BY Nazev"

                Dim Adresar As New FormatDefinition.Adresar
                ' Declared with inferred types here and reused for the header query below.
                Dim sqlCommand = New SqlCommand(sqlAdresar, NETCore.Database.Connection)
                Dim SqlDataReader = sqlCommand.ExecuteReader
                Try

                While SqlDataReader.Read

                    ' Identical mapping to the invoice export: NULL text becomes empty through the
                    ' & "" concatenation, the maturity comes from the partner record, four
                    ' arguments are empty strings, and the change date is the export time.
                    Adresar.Add(New FormatDefinition.Firma(Trim(SqlDataReader("ADR_Mesto") & ""), _
                                                           Trim(SqlDataReader("ADR_PSC") & ""), _
                                                           Trim(SqlDataReader("ADR_Ulice") & ""), _
                                                           Trim(SqlDataReader("ICO") & ""), _
                                                           Trim(SqlDataReader("DIC") & ""), _
                                                           Trim(SqlDataReader("DIC_2") & ""), _
                                                           Trim(SqlDataReader("Nazev") & ""), _
                                                           NETCore.Partneri.Partner.Maturity(SqlDataReader("id_kontakt")), _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           Val(SqlDataReader("id_kontakt") & ""), _
                                                           Now))

                End While
                Finally
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try


                ' Delivery-note headers with foreign-currency base, VAT and total, the foreign
                ' currency code, and the contact's ICO and name. The centre filter is applied
                ' inside the derived table and the date filter outside it.
                Dim sqlDoklady As String = "SELECT * FROM ( " _
                               & " SELECT DOKLADY.ID ,  V_Kontakty_Nazev.ICO as ICO, DOKLADY.Datum , " _
                               & "DOKLADY.Cislo_Interni as Cislo, DOKLADY.Castka_Zaklad_Cizi , DOKLADY.Castka_DPH_Cizi , " _
                               & "DOKLADY.Castka_Celkem_Cizi , DOKLADY.ID_Mena_Cizi, menacizi.Val_2 as menacizi, " _
                               & "DOKLADY.ID_Kontakt, DOKLADY.Cislo_Dokladu, V_Kontakty_Nazev.Nazev as Nazev , DOKLADY.Je_Zahranicni " _
                               & "FROM DOKLADY LEFT JOIN V_Kontakty_Nazev ON DOKLADY.ID_Kontakt = V_Kontakty_Nazev.ID LEFT JOIN a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " _
                               & "WHERE ID_TypDokladu=1 AND ID_DruhDokladu=15 " _
                               & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") _
                               & " ) DTBL " _
                               & "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"

                ' Each row becomes one DokladSaldo, and its movement lines are attached before it
                ' is added here.
                Dim DokladySaldo As New FormatDefinition.DokladySaldo
                sqlCommand = New SqlCommand(sqlDoklady, NETCore.Database.Connection)
                SqlDataReader = sqlCommand.ExecuteReader
                Try
                While SqlDataReader.Read

                    ' A value that Val reads as 1 marks a foreign note. NULL becomes "", which Val
                    ' reads as 0, so the note counts as domestic.
                    Dim jeZahranicni As Boolean = IIf(Val(SqlDataReader("Je_Zahranicni") & "") = 1.0,
                                                         True,
                                                         False)

                    ' Implicit conversion of the reader value, so a NULL Datum throws here. The
                    ' same date is reused below as the due, VAT, delivery and registration date.
                    Dim Datum_Vytvoreni As Date = SqlDataReader("Datum")

                    ' Complete account text of the contact's bank account for the note's foreign
                    ' currency, looked up per note.
                    Dim Ucet As String = NETCore.Partneri.Partner.BankovniUcet(Val(SqlDataReader("ID_Kontakt")), Val(SqlDataReader("ID_Mena_Cizi"))).Ucet_Kompletni

                    Dim ICO As String = Trim(SqlDataReader("ICO") & "")

                    Dim DatumZmeny = Now()

                    ' The changed-by id is the constant 1, while the current user's ID is stored
                    ' as SaldoTyp further down.
                    Dim IDZmenil = 1

                    Dim ID As Integer = Val(SqlDataReader("ID"))

                    ' Base account chosen by origin: the domestic preset, or the foreign preset
                    ' resolved for this contact.
                    Dim UcetDL As String = ""
                    Select Case jeZahranicni
                        Case False
                            UcetDL = PrijateDoklady.PredkontaceTuzemskoZakladDane_DL
                        Case True
                            UcetDL = PrijateDoklady.PredkontaceZahranicniZakladDane_DL(Val(SqlDataReader("ID_Kontakt")))
                    End Select


                    Dim Cislo As String = Trim(SqlDataReader("Cislo") & "")

                    ' Every note is written with pz "Z" and zauctovana "A".
                    Dim PZ As String = "Z"

                    Dim DatumCas As Date = Now

                    Dim SaldoTyp As Integer = CurrentConnection.mdCurrent.User.ID

                    Dim Zauctovana As String = "A"

                    ' Castka, CastkaD and CastkaM all hold the same foreign-currency total. The
                    ' value returned by cSysnum is formatted with "# ### ##0.00", so the amounts
                    ' reach the document and its movements as formatted strings rather than
                    ' numbers.
                    Dim Castka As String = Format(NETCore.Database.cSysnum(SqlDataReader("Castka_Celkem_Cizi") & ""), "# ### ##0.00")
                    Dim CastkaD As String = Format(NETCore.Database.cSysnum(SqlDataReader("Castka_Celkem_Cizi") & ""), "# ### ##0.00")
                    Dim CastkaM As String = Format(NETCore.Database.cSysnum(SqlDataReader("Castka_Celkem_Cizi") & ""), "# ### ##0.00")

                    ' Cenasdph is filled from the VAT amount column Castka_DPH_Cizi and Cenabezdph
                    ' from the base column Castka_Zaklad_Cizi, both formatted with the same
                    ' pattern.
                    Dim Cenasdph As String = Format(NETCore.Database.cSysnum(SqlDataReader("Castka_DPH_Cizi") & ""), "# ### ##0.00")
                    Dim Cenabezdph As String = Format(NETCore.Database.cSysnum(SqlDataReader("Castka_Zaklad_Cizi") & ""), "# ### ##0.00")

                    ' Both rates are the system's current reduced and standard rates, not values
                    ' read from the note.
                    Dim PDPH2 As String = NETCore.Accounting.VAT.UI.DPHSazbaSnizena
                    Dim PDPH1 As String = NETCore.Accounting.VAT.UI.DPHSazbaZakladni

                    Dim Mena As String = Trim(SqlDataReader("menacizi") & "")

                    Dim Objednavka As String = ""

                    ' Due, VAT, delivery and registration dates are all the note's Datum.
                    Dim DatumSplatnosti As Date = Datum_Vytvoreni

                    Dim DatumDPH As Date = Datum_Vytvoreni

                    Dim DatumDodania As Date = Datum_Vytvoreni

                    Dim DatumEvidence As Date = Datum_Vytvoreni

                    Dim FirmaID As Integer = Val(SqlDataReader("ID_Kontakt") & "")

                    Dim FirmaNazev As String = Trim(SqlDataReader("Nazev") & "")
                    ' Constant symbol and document type both switch between the foreign and
                    ' domestic settings according to jeZahranicni.
                    Dim KonstSymbol As String = IIf(jeZahranicni, PrijateDoklady.KonstSymbolZahranicni, PrijateDoklady.KonstSymbolTuzemsko)

                    ' Comes from Cislo_Dokladu, while Cislo above comes from Cislo_Interni.
                    Dim VP As String = Trim(SqlDataReader("Cislo_Dokladu") & "")

                    Dim Typ As String = IIf(jeZahranicni, PrijateDoklady.TypDokladuZahranicni, PrijateDoklady.TypDokladuTuzemsko)


                    Dim DatumSysDate As Date = Now

                    Dim IDZmenyID As Integer = 1

                    ' Arguments are positional, so their order must match the DokladSaldo
                    ' constructor exactly.
                    Dim doklad As New FormatDefinition.DokladSaldo(Ucet, _
                                                               ICO, _
                                                               DatumZmeny, _
                                                               IDZmenil, _
                                                               ID, _
                                                               UcetDL, _
                                                               Cislo, _
                                                               PZ, _
                                                               DatumCas, _
                                                               SaldoTyp, _
                                                               Zauctovana, _
                                                               Castka, _
                                                               CastkaD, _
                                                               CastkaM, _
                                                               Cenasdph, _
                                                               Cenabezdph, _
                                                               PDPH2, _
                                                               PDPH1, _
                                                               Mena, _
                                                               Objednavka, _
                                                               DatumSplatnosti, _
                                                               DatumDPH, _
                                                               DatumDodania, _
                                                               DatumEvidence, _
                                                               FirmaID, _
                                                               FirmaNazev, _
                                                               KonstSymbol, _
                                                               VP, _
                                                               Typ, _
                                                               DatumSysDate, _
                                                               IDZmenyID, _
                                                               jeZahranicni)


                    ' Domestic notes get two movements and foreign notes get one. Movement ids are
                    ' the note id plus 1 and plus 2, so note 100 yields movements 101 and 102. The
                    ' first domestic movement carries the formatted total and the base amount,
                    ' with the domestic base accounts, 1 and an empty description. The second
                    ' carries 0, the VAT amount, the domestic VAT accounts, 2 and the description
                    ' "DPH".
                    If doklad.JeZahranicni = False Then
                        'Pridaj pohyby 
                        doklad.Pohyby.Add(New FormatDefinition.Pohyb(doklad.ID + 1, _
                                                                            1, _
                                                                PrijateDoklady.PredkontaceTuzemskoDPH_Typ, _
                                                                            doklad.Castka, _
                                                                            doklad.CenabezDPH, _
                                                                            doklad.CenabezDPH, _
                                                                PrijateDoklady.PredkontaceTuzemskoZakladDane_DL, _
                                                                PrijateDoklady.PredkontaceTuzemskoZakladDane_MD, _
                                                                            1, _
                                                                            -1, _
                                                                            doklad.ID, ""))


                        ' Uses the same domestic type preset as the first movement but the DPH
                        ' account pair.
                        doklad.Pohyby.Add(New FormatDefinition.Pohyb(doklad.ID + 2, _
                                                                            1, _
                                                                            PrijateDoklady.PredkontaceTuzemskoDPH_Typ, _
                                                                            0, _
                                                                            doklad.CenaDPH, _
                                                                            doklad.CenaDPH, _
                                                                PrijateDoklady.PredkontaceTuzemskoDPH_DL, _
                                                                PrijateDoklady.PredkontaceTuzemskoDPH_MD, _
                                                                            2, _
                                                                            -1, _
                                                                            doklad.ID, "DPH"))
                    ElseIf doklad.JeZahranicni = True Then

                        ' Foreign notes put the total in all three amount arguments and take both
                        ' accounts from presets resolved for the note's firm, so no separate VAT
                        ' movement is created.
                        doklad.Pohyby.Add(New FormatDefinition.Pohyb(doklad.ID + 1, _
                                                                            1, _
                                                                PrijateDoklady.PredkontaceZahranicniDPH_Typ, _
                                                                            doklad.Castka, _
                                                                            doklad.Castka, _
                                                                            doklad.Castka, _
                                                                 PrijateDoklady.PredkontaceZahranicniZakladDane_DL(doklad.FirmaID), _
                                                                 PrijateDoklady.PredkontaceZahranicniZakladDane_MD(doklad.FirmaID), _
                                                                            1, _
                                                                            -1, _
                                                                            doklad.ID, ""))

                    End If

                    ' Added only after its movements have been attached, so each collected
                    ' DokladSaldo is complete.
                    DokladySaldo.Add(doklad)

                End While

                Finally
                NETCore.Database.Close(SqlDataReader, sqlCommand)
                End Try

                Dim XMLdoc As New XmlDocument
                ' As in the invoice export, the header uses the current session's head-office
                ' address.
                Dim Adresa As Core.Shared.Setting.Structures.Adresa = Core.Setting.SettingForProvozovnyStrediskaSklady.AdresaSidla(CurrentConnection.mdCurrent.GetCurrentSessionInfo)

                Dim XMLDeclaration As XmlDeclaration = XMLdoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
                XMLdoc.AppendChild(XMLDeclaration)

                Dim Data As XmlElement = XMLdoc.CreateElement("data")
                Dim att As XmlAttribute = XMLdoc.CreateAttribute("firma")
                att.Value = Adresa.Nazev
                Data.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("datumcas")
                ' Here "HH" is the 24-hour hour, so 14:05 is written as 14:05.
                att.Value = Format(Now, "dd.MM.yyyy HH:mm")
                Data.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("popis")
                att.Value = "Dodací listy"
                Data.Attributes.Append(att)

                XMLdoc.AppendChild(Data)

                ' Own-company block built exactly as in the invoice export, with every space
                ' removed from psc, icdph, dic and ico.
                Dim udajefirmy As XmlNode = XMLdoc.CreateElement("udajefirmy")

                Dim firma As XmlNode = XMLdoc.CreateElement("firma")

                att = XMLdoc.CreateAttribute("obec")
                att.Value = Adresa.AdrMesto
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("psc")
                att.Value = Replace(Adresa.AdrPSC, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("ulica")
                att.Value = Adresa.AdrUlice
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("icdph")
                att.Value = Replace(Adresa.DIC2, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("dic")
                att.Value = Replace(Adresa.DIC, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("ico")
                att.Value = Replace(Adresa.ICO, " ", "")
                firma.Attributes.Append(att)

                att = XMLdoc.CreateAttribute("nazov1")
                att.Value = Adresa.Nazev
                firma.Attributes.Append(att)

                udajefirmy.AppendChild(firma)
                Data.AppendChild(udajefirmy)

                ' Contact list as in the invoice export, but without the zmena and postnazov1
                ' attributes and without progress reports.
                Dim AdresarElement As XmlElement = XMLdoc.CreateElement("adresar")

                Dim i As Integer = 1
                For i = 1 To Adresar.Count

                    Dim firmaelement As XmlElement = XMLdoc.CreateElement("firma")

                    att = XMLdoc.CreateAttribute("obec")
                    att.Value = Adresar.Item(i).Obec
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("psc")
                    att.Value = Adresar.Item(i).PSC
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ulica")
                    att.Value = Adresar.Item(i).Ulice
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("icdph")
                    ' Same exact-text check: "není plátcem DP" is written as an empty icdph.
                    att.Value = IIf(Adresar.Item(i).ICDPH = "není plátcem DP", "", Adresar.Item(i).ICDPH)
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("dic")
                    att.Value = Adresar.Item(i).DIC
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ico")
                    att.Value = Adresar.Item(i).ICO
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("nazov1")
                    att.Value = Adresar.Item(i).Nazev
                    firmaelement.Attributes.Append(att)


                    att = XMLdoc.CreateAttribute("splatnost")
                    att.Value = Adresar.Item(i).Splastnost
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("www")
                    att.Value = Adresar.Item(i).WWW
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("email")
                    att.Value = Adresar.Item(i).Email
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("fax")
                    att.Value = Adresar.Item(i).Fax
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("telefon")
                    att.Value = Adresar.Item(i).Telefon
                    firmaelement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("id")
                    att.Value = Adresar.Item(i).ID
                    firmaelement.Attributes.Append(att)

                    AdresarElement.AppendChild(firmaelement)

                Next
                Data.AppendChild(AdresarElement)

                ' From here through kodyobratov the code writes fixed sections, each an empty
                ' container holding one empty child element. The order is danurady, vodici,
                ' rozvozlinky, typydokladov, uctrozvrh, strediska, zakazky, kodyobratov, and none
                ' of them carries data from the queries.
                Dim dnelement As XmlElement = XMLdoc.CreateElement("danurady")
                Dim DanURat As XmlElement = XMLdoc.CreateElement("danurad")
                dnelement.AppendChild(DanURat)

                Data.AppendChild(dnelement)


                Dim vodiciElement As XmlElement = XMLdoc.CreateElement("vodici")
                Dim vodiciVodic As XmlElement = XMLdoc.CreateElement("vodic")
                vodiciElement.AppendChild(vodiciVodic)

                Data.AppendChild(vodiciElement)


                Dim rozvozlinkyElement As XmlElement = XMLdoc.CreateElement("rozvozlinky")
                Dim rozvozlinkyVodiLinka As XmlElement = XMLdoc.CreateElement("linka")
                rozvozlinkyElement.AppendChild(rozvozlinkyVodiLinka)

                Data.AppendChild(rozvozlinkyElement)

                Dim typyElement As XmlElement = XMLdoc.CreateElement("typydokladov")
                Dim typyTypDokladu As XmlElement = XMLdoc.CreateElement("typdokladu")
                typyElement.AppendChild(typyTypDokladu)

                Data.AppendChild(typyElement)

                Dim ucetrozvrighElement As XmlElement = XMLdoc.CreateElement("uctrozvrh")
                Dim ucetrozvrighElementUcet As XmlElement = XMLdoc.CreateElement("ucet")
                ucetrozvrighElement.AppendChild(ucetrozvrighElementUcet)

                Data.AppendChild(ucetrozvrighElement)

                Dim strediskaElement As XmlElement = XMLdoc.CreateElement("strediska")
                Dim StrediskoElementStredisko As XmlElement = XMLdoc.CreateElement("stredisko")
                strediskaElement.AppendChild(StrediskoElementStredisko)

                Data.AppendChild(strediskaElement)


                Dim zakazkyElement As XmlElement = XMLdoc.CreateElement("zakazky")
                Dim zakazkyZakazka As XmlElement = XMLdoc.CreateElement("zakazka")
                zakazkyElement.AppendChild(zakazkyZakazka)

                Data.AppendChild(zakazkyElement)

                Dim kodyobratovElement As XmlElement = XMLdoc.CreateElement("kodyobratov")
                Dim kodyobratovElementKod As XmlElement = XMLdoc.CreateElement("kod")
                kodyobratovElement.AppendChild(kodyobratovElementKod)

                Data.AppendChild(kodyobratovElement)

                ' One doklad element per DokladSaldo, in the order the header query returned the
                ' notes.
                Dim dokladyElement As XmlElement = XMLdoc.CreateElement("doklady")

                Dim i2 As Integer = 1
                For i2 = 1 To DokladySaldo.Count

                    Dim dokladElement As XmlElement = XMLdoc.CreateElement("doklad")

                    att = XMLdoc.CreateAttribute("cislocutu")
                    att.Value = DokladySaldo.Item(i2).CisloUctu
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ico")
                    att.Value = DokladySaldo.Item(i2).ICO
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("id")
                    att.Value = DokladySaldo.Item(i2).ID
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ucet")
                    att.Value = DokladySaldo.Item(i2).Ucet
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("cislo")
                    att.Value = DokladySaldo.Item(i2).Cislo
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("pz")
                    att.Value = DokladySaldo.Item(i2).PZ
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ciastka")
                    att.Value = DokladySaldo.Item(i2).Castka
                    dokladElement.Attributes.Append(att)

                    ' Domestic notes get the three level-1 VAT attributes. Foreign notes get only
                    ' cenabezdph0, filled from CenasDPH.
                    Select Case DokladySaldo.Item(i2).JeZahranicni

                        Case False
                            att = XMLdoc.CreateAttribute("cenasdph1")
                            att.Value = DokladySaldo.Item(i2).CenasDPH
                            dokladElement.Attributes.Append(att)

                            att = XMLdoc.CreateAttribute("cenadph1")
                            att.Value = DokladySaldo.Item(i2).CenaDPH
                            dokladElement.Attributes.Append(att)

                            att = XMLdoc.CreateAttribute("cenabezdph1")
                            att.Value = DokladySaldo.Item(i2).CenabezDPH
                            dokladElement.Attributes.Append(att)
                        Case True
                            att = XMLdoc.CreateAttribute("cenabezdph0")
                            att.Value = DokladySaldo.Item(i2).CenasDPH
                            dokladElement.Attributes.Append(att)

                    End Select

                    ' Both rate attributes are written for every note, whatever its origin.
                    att = XMLdoc.CreateAttribute("pdph2")
                    att.Value = DokladySaldo.Item(i2).PDPH2
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("pdph1")
                    att.Value = DokladySaldo.Item(i2).PDPH1
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("mena")
                    att.Value = DokladySaldo.Item(i2).Mena
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("objednavka")
                    att.Value = DokladySaldo.Item(i2).Objednavka
                    dokladElement.Attributes.Append(att)

                    ' Dates are fixed to dd.MM.yyyy with literal dots, so 5 March is written as
                    ' 05.03.<year> whatever the culture.
                    att = XMLdoc.CreateAttribute("datumsplatnosti")
                    att.Value = Format(DokladySaldo.Item(i2).DatumSplatnosti, "dd.MM.yyyy")
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datumdph")
                    att.Value = Format(DokladySaldo.Item(i2).DatumDPH, "dd.MM.yyyy")
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datumdodania")
                    att.Value = Format(DokladySaldo.Item(i2).DatumDodania, "dd.MM.yyyy")
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("datumevidencie")
                    att.Value = Format(DokladySaldo.Item(i2).DatumEvidence, "dd.MM.yyyy")
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("firmaid")
                    att.Value = DokladySaldo.Item(i2).FirmaID
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("text")
                    att.Value = DokladySaldo.Item(i2).Text
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("ksymbol")
                    att.Value = DokladySaldo.Item(i2).Ksymbol
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("vsymbol")
                    ' Only digits are kept: a symbol "DL-17/0042" is written as "170042", and one
                    ' without digits becomes an empty value.
                    att.Value = GetOnlyNumbers(DokladySaldo.Item(i2).Vsymbol)
                    dokladElement.Attributes.Append(att)

                    att = XMLdoc.CreateAttribute("typ")
                    att.Value = DokladySaldo.Item(i2).Typ
                    dokladElement.Attributes.Append(att)

                    ' Movement lines of this note: two for a domestic note and one for a foreign
                    ' note, as built above.
                    Dim pohybyElement As XmlElement = XMLdoc.CreateElement("pohyby")

                    Dim i3 As Integer = 1
                    For i3 = 1 To DokladySaldo.Item(i2).Pohyby.Count
                        Dim pohybElement As XmlElement = XMLdoc.CreateElement("pohyb")

                        att = XMLdoc.CreateAttribute("hladinadphm")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).HladinaPDHM
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("koddphm")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).KodDPHM
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("ciastkad")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).CastkaD
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("ciastkam")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).CastkaM
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("ciastka1m")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).Castka1M
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("ucetm")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).UcetM
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("pc")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).PC
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("saldoid")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).SaldoID
                        pohybElement.Attributes.Append(att)

                        att = XMLdoc.CreateAttribute("popis")
                        att.Value = DokladySaldo.Item(i2).Pohyby.Item(i3).Popis
                        pohybElement.Attributes.Append(att)

                        pohybyElement.AppendChild(pohybElement)

                    Next

                    ' pohyby is appended after all attributes, as the only child of doklad.
                    dokladElement.AppendChild(pohybyElement)

                    dokladyElement.AppendChild(dokladElement)

                Next
                Data.AppendChild(dokladyElement)

                ' Saved with the WINDOWS-1250 declaration as its encoding, overwriting any
                ' existing file.
                XMLdoc.Save(File)
                Return (New ExportResponse(True, ""))
            Catch ex As Exception
                ' As in the invoice export, the exception text is returned instead of thrown.
                Return (New ExportResponse(False, ex.ToString))
            End Try
        End Function

        ''' <summary>
        ''' Returns the trimmed input reduced to the characters that match [0-9A-Za-z], tested one
        ''' by one; for example " AB-12 c " gives "AB12c". The Like range test follows the project's
        ''' Option Compare setting, and under the default binary comparison accented letters such as
        ''' č are dropped.
        ''' </summary>
        Public Shared Function GetAlfanumericChars(ByVal input As String) As String
            ' Trim of Nothing gives an empty string, so a null input returns an empty result.
            input = Trim(input)

            Dim i As Integer = 0
            Dim ouput As String = ""
            Dim tmp As String = ""
            ' Mid is 1-based, so positions run from 1 to Length, and the result grows by
            ' concatenation one character at a time.
            For i = 1 To input.Length
                tmp = Mid(input, i, 1)
                If tmp Like "[0-9A-Za-z]" Then
                    ouput = ouput & tmp
                End If
            Next

            Return ouput
        End Function

        ''' <summary>
        ''' Same scan as GetAlfanumericChars but keeps only characters that match [0-9]. "VS 12/34"
        ''' gives "1234", and input without digits, or Nothing, gives an empty string.
        ''' </summary>
        Public Shared Function GetOnlyNumbers(ByVal input As String) As String
            input = Trim(input)

            Dim i As Integer = 0
            Dim ouput As String = ""
            Dim tmp As String = ""
            For i = 1 To input.Length
                tmp = Mid(input, i, 1)
                If tmp Like "[0-9]" Then
                    ouput = ouput & tmp
                End If
            Next

            Return ouput
        End Function


    End Class

End Namespace
