' Exports issued documents from the DOKLADY tables as a pipe-delimited text file whose 34 columns
' are named in its header line. ExportToXML runs one main query for document headers and builds a
' Faktura per row in a Faktury collection. It then queries each document again: once for its
' DOKLADY_DPH rows, which become Polozka items, and once for its first product ID; FKW documents
' also get their referenced original document. The output has one WN line per document and, for
' each Polozka, two MA lines: one for the VAT amount and one for the base. All queries share the
' Connection object, the class events report progress and completion, and the three private
' helpers each total a document's foreign-currency item prices in their own rounding order.
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.Utils.Enums
Imports Core.Utils.UtilsNumeric
Imports Core.NETCore.Database

Namespace Export.SymfoniaVydane
Public Class Export

#Region " Properties "
    ''' <summary>
    ''' Raised with TotalSteps 3. It fires once at the start with TotalStepsIndex 1 and StepValue 1
    ''' of StepMax 2. It then fires once per document with TotalStepsIndex 2, StepMax equal to the
    ''' document count and StepValue running from 1 to that count.
    ''' </summary>
    Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only after the output file has been written and closed. A failed export returns its
    ''' error inside the response and does not raise this event.
    ''' </summary>
    Event WorkCompleted()

#End Region

#Region " Export VŠECHNY STŘEDISKA "

#Region " Structures "
#End Region

#Region " Methods "
#Region " Export Funcions "
    ''' <summary>
    ''' Queries documents of ID_TypDokladu 2 and druh 1 or 8, filtered by document-number range when
    ''' DokladOd is not empty and by date range otherwise, and writes them to File. An IDStredisko
    ''' of -1 or less takes every centre. DruhDokladu does not filter the SQL; it picks the
    ''' rounding, predkontace, constant-symbol and VAT-code settings and decides whether the four
    ''' dates are read. Errors inside the Try are not thrown; they come back as an ExportResponse
    ''' with False and the exception text.
    ''' </summary>
    Public Function ExportToXML(IDStredisko As Integer, File As String, DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy, Optional DatumOd As Date = Nothing, Optional DatumDo As Date = Nothing, Optional DokladOd As String = "", Optional DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse
        Dim FilterClear As Boolean = False
        RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
        ' The four readers are declared before the Try so the Catch block can close whichever of
        ' them is still open.
        Dim Drw As SqlClient.SqlDataReader = Nothing
        Dim Drw2 As SqlClient.SqlDataReader = Nothing
        Dim Drw3 As SqlClient.SqlDataReader = Nothing
        Dim Drw3p As SqlClient.SqlDataReader = Nothing
        Try
            ' The four variables read keys 1, 2, 4 and 5 of GLOBAL_DPH_Sazby and fall back to 0.00
            ' when a key is missing. DPH1 sums base, VAT and gross of DOKLADY_DPH rows at rate 1
            ' or 4, per document and rate; DPH2 does the same for rate 2 or 5. The typ column maps
            ' druh 1 or 6 without storno to FW, druh 1 with storno to 'Opravný daňový doklad' and
            ' druh 8 to FKW, and later code branches on these strings. The inner query is wrapped
            ' as DTBL so the WHERE appended below can use its aliases.
            Dim Query As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " & vbLf _
                                  & "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " & vbLf _
                                  & "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " & vbLf _
                                  & "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " & vbLf _
                                  & "SELECT * FROM ( " & vbLf _
                                  & "select " & vbLf _
                                  & "DOKLADY.Adresa_ODB_Nazev as nazevodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_Ulice as uliceodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_Mesto as mestoodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_PSC as pscodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_Stat as statodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_ICO as icoodb, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_DIC as dicodb, " & vbLf _
                                  & "DOKLADY.Kurz2 as kurzmena, " & vbLf _
                                  & "DOKLADY.Poznamka as poznamka, " & vbLf _
                                  & "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " & vbLf _
                                  & "DOKLADY.Castka_Cizi as castkacizi, " & vbLf _
                                  & "DOKLADY.Datum as fakturazmena, " & vbLf _
                                  & "DOKLADY.Datum as datum, " & vbLf _
                                  & "DOKLADY.Datum_Vytvoreni as vytvorenie, " & vbLf _
                                  & "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumSplatnosti, " & vbLf _
                                  & "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumDUZP, " & vbLf _
                                  & "DOKLADY.VariabilniSymbol as vsymbol, " & vbLf _
                                  & "DOKLADY.KonstantniSymbol as ksymbol, " & vbLf _
                                  & "DOKLADY.Cislo_Dokladu as cislo, " & vbLf _
                                  & "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) AND DOKLADY.StornoDoklad = 0 THEN 'FW' WHEN DOKLADY.ID_DruhDokladu = 1 AND DOKLADY.StornoDoklad = 1 THEN 'Opravný daňový doklad' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'FKW' ELSE '--' END as typ, " & vbLf _
                                  & "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' ELSE '--' END as typtext, " & vbLf _
                                  & "DOKLADY.ID as id, " & vbLf _
                                  & "DOKLADY.ID_Kontakt as firmaid, " & vbLf _
                                  & "DOKLADY.Adresa_ODB_Nazev as [text], " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem_Cizi,0.000) END as kuhradecm, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem,0.000) END as kuhrade, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka,0.000) END as cena, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_DPH_Cizi,0.000) END as Castka_DPH_Cizi, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_DPH,0.000) END as Castka_DPH, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Sdani,0.0) END as cenasdph1," & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Dan,0.0) END as cenadph1, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH1.Zaklad,0.0) END as cenabezdph1, " & vbLf _
                                  & "DPH1.Sazba as pdph1, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Sdani,0.0) END as cenasdph2, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Dan,0.0) END as cenadph2, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DPH2.Zaklad,0.0) END as cenabezdph2, " & vbLf _
                                  & "DPH2.Sazba as pdph2, " & vbLf _
                                  & "mena.Val_2 as mena, " & vbLf _
                                  & "CASE WHEN ISNULL(Je_Zahranicni,0)=1 THEN menacizi.Val_2 ELSE mena.Val_2 END as menacizi, " & vbLf _
                                  & "1 as firucet, " & vbLf _
                                  & "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as spusobdopravy, " & vbLf _
                                  & "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Hotově' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Převodním příkazem' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Platební kartou' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Předem' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Poštovní poukázkou' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Dobírkou' ELSE 'Hotově' END as spusobuhrady, " & vbLf _
                                  & "1 as zmenaid, " & vbLf _
                                  & "region.ID as cleneniDPH, " & vbLf _
                                  & "@Sazba1 as sazbDphZ, " & vbLf _
                                  & "@Sazba2 as sazbaDphS, " & vbLf _
                                  & "ZkratkaStat.Val_3, " & vbLf _
                                  & "SYSTEM_Kontakty.ZaraditJako, " & vbLf _
                                  & "region.ID as lokace " & vbLf _
                                  & "FROM Doklady " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 OR Sazba=@Sazba1B GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 OR Sazba=@Sazba2B GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & vbLf _
                                  & "Left Join " & vbLf _
                                  & "DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID" & vbTab & vbLf _
                                  & "Left join " & vbLf _
                                  & "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & vbLf _
                                  & "Left join " & vbLf _
                                  & "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & vbLf _
                                  & " Left Join " & vbLf _
                                  & "a_Ciselnik ZkratkaStat on ZkratkaStat.Val_1 = DOKLADY.Adresa_ODB_Stat  " & vbLf _
                                  & "WHERE ID_TypDokladu=2 AND isnull(Je_Storno,0) <> 1 AND (ID_DruhDokladu = 1 or ID_DruhDokladu = 8 )" & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & CStr(IDStredisko) & " ", "") & " ) DTBL "
            ' Filters the derived table DTBL, so cislo and Datum refer to its aliases for
            ' Cislo_Dokladu and the document date.
            Dim WhereSQL As String
            ' A non-empty DokladOd selects the number range, and DatumOd and DatumDo are then
            ' ignored. Only this branch sorts, so in the date branch the rows arrive in whatever
            ' order the server returns.
            If DokladOd <> "" Then
                WhereSQL = "WHERE cislo >= @DokladOd AND cislo <= @DokladDo order by cislo asc "
            Else
                ' Covers whole days, from midnight of DatumOd to 23:59:59 of DatumDo. Both dates
                ' are written into the SQL text as dd.MM.yyyy.
                WhereSQL = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
            End If
            Query = Query & WhereSQL
            ' A DruhDokladu equal to 1 picks the invoice settings, and any other value picks the
            ' DP variants. IIf evaluates both of its arguments, so both settings are read every
            ' time.
            Dim StylZaokr As RoundStyle = CShort(IIf(DruhDokladu = 1, Settings.Export.Money.Shared.StylZaokrouhleni(ExportType.MoneyVydaneFakturyXML), Settings.Export.Money.Shared.StylZaokrouhleniDP(ExportType.MoneyVydaneFakturyXML)))
            Dim TypZaokr As RoundType = IIf(DruhDokladu = 1, Settings.Export.Money.Shared.TypZaokrouhleni(ExportType.MoneyVydaneFakturyXML), Settings.Export.Money.Shared.TypZaokrouhleniDP(ExportType.MoneyVydaneFakturyXML))


            '-- Obecné parametry pro všechny firmy
            Dim Predkontace As String = IIf(DruhDokladu = 1, Settings.Export.Money.Shared.Predkontace(ExportType.MoneyVydaneFakturyXML), Settings.Export.Money.Shared.PredkontaceDP(ExportType.MoneyVydaneFakturyXML))
            ' Predkontace, KSYMBOL and KODDPH follow the same rule as the rounding settings, and
            ' each holds one value for every document in this export.
            Dim KSYMBOL As String = IIf(DruhDokladu = 1, Settings.Export.Money.Shared.KonstatniSymbol(ExportType.MoneyVydaneFakturyXML), Settings.Export.Money.Shared.KonstatniSymbolDP(ExportType.MoneyVydaneFakturyXML))
            Dim KODDPH As String = IIf(DruhDokladu = 1, Settings.Export.Money.Shared.KodDPH(ExportType.MoneyVydaneFakturyXML), Settings.Export.Money.Shared.KodDPHDP(ExportType.MoneyVydaneFakturyXML))

            Dim Faktury As New Faktury

            Dim SqlDbConn As New SqlClient.SqlCommand(Query, Connection)
            ' Both parameters are always bound, trimmed, even when the date branch of WhereSQL
            ' does not reference them.
            SqlDbConn.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
            SqlDbConn.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            Drw = SqlDbConn.ExecuteReader
            ' The four dates are declared outside the loop. For a DruhDokladu that matches neither
            ' case they are never assigned and keep the Date default.
            Dim Datum As Date
            Dim DatumDuzp As Date
            Dim Splatnost As Date
            Dim Plneni As Date
            ' Each row becomes one Faktura, added in reader order; that order is also the output
            ' order.
            While Drw.Read
                Select Case DruhDokladu
                    Case CType(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, Druhy)
                        ' The SQL isnull already replaces missing DUZP and due dates with
                        ' Datum_Vytvoreni. Only a NULL datum reaches CDate as an empty string,
                        ' which throws and ends the export in the Catch.
                        Datum = CDate(Trim(Drw("datum") & ""))
                        DatumDuzp = CDate(Trim(Drw("datumDUZP") & ""))
                        Splatnost = CDate(Trim(Drw("datumSplatnosti") & ""))
                        ' Plneni is read from the same DUZP column as DatumDuzp, and the output
                        ' writes it into columns 3, 4 and 5.
                        Plneni = CDate(Trim(Drw("datumDUZP") & ""))
                    ' The credit case reads the same columns in the same way as the invoice case.
                    Case CType(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaKreditni, Druhy)
                        Datum = CDate(Trim(Drw("datum") & ""))
                        DatumDuzp = CDate(Trim(Drw("datumDUZP") & ""))
                        Splatnost = CDate(Trim(Drw("datumSplatnosti") & ""))
                        Plneni = CDate(Trim(Drw("datumDUZP") & ""))
                End Select
                ' Arguments are positional. KSYMBOL, KODDPH and Predkontace come from settings,
                ' and the literal zeros fill amounts not taken from the row. pdph1, pdph2 and cena
                ' are also passed rounded with the chosen style and type. kurzmena goes through
                ' CDbl, and firmaid and lokace (the country-group ID of the contact's state) go
                ' through CType to Integer, so a NULL in any of them throws.
                Faktury.Add(New Faktura(Trim(Drw("cislo") & ""), Trim(Drw("poznamka") & ""), Datum, DatumDuzp, Splatnost, Plneni, Trim(KSYMBOL & ""), Trim(KODDPH & ""), Trim(Drw("vsymbol") & ""), Trim(Drw("spusobuhrady") & ""), Trim(Predkontace & ""), cSysnum(Trim(Drw("pdph2") & "")), cSysnum(Trim(Drw("pdph1") & "")), cSysnum(Trim(Drw("cenabezdph2") & "")), cSysnum(Trim(Drw("cenabezdph1") & "")), Round(cSysnum(Trim(Drw("pdph1") & "")), StylZaokr, TypZaokr).Cislo_Zaokrouhlene, Round(cSysnum(Trim(Drw("pdph2") & "")), StylZaokr, TypZaokr).Cislo_Zaokrouhlene, cSysnum(Trim(Drw("cenadph1") & "")), cSysnum(Trim(Drw("kuhrade") & "")), Trim(Drw("typ") & ""), Trim(Drw("menacizi") & ""), cSysnum(Trim("0")), CDbl(Trim(Drw("kurzmena") & "")), cSysnum(Trim(Drw("kuhradecm") & "")), cSysnum(Trim(Drw("kuhrade") & "")), cSysnum(Trim("0")), cSysnum(Trim("0")), cSysnum(Trim(Drw("Castka_DPH_Cizi") & "")), cSysnum(Trim(Drw("kuhradecm") & "")), Trim(Drw("nazevodb") & ""), Trim(Drw("uliceodb") & ""), Trim(Drw("mestoodb") & ""), Trim(Drw("pscodb") & ""), Trim(Drw("statodb") & ""), Trim(Drw("icoodb") & ""), Trim(Drw("dicodb") & ""), cSysnum(Trim("0")), cSysnum(Trim("0")), Round(cSysnum(Trim(Drw("cena") & "")), StylZaokr, TypZaokr).Cislo_Zaokrouhlene, cSysnum(Trim("0")), cSysnum(Trim("0")), cSysnum(Trim("0")), CType(Val(Drw("id") & ""), Int32), Trim(Drw("Val_3") & ""), Trim(Drw("ZaraditJako") & ""), CType(Trim(Drw("firmaid") & ""), Integer), CType(Drw("lokace"), Integer)))
            End While

            ' One command object serves every document; only its CommandText changes per
            ' iteration.
            Dim SqlDbConn2 As New SqlClient.SqlCommand
            SqlDbConn2.Connection = Connection
            For Each Fak As Faktura In Faktury.Colection
                ' This adds one Polozka per DOKLADY_DPH row of the document, for every rate, not
                ' only the two summed in the main query. A NULL ID_Mena_Cizi is passed as 0.
                SqlDbConn2.CommandText = "select Doklady_Dph.*, DOKLADY.Kurz2 as Kurz2 , DOKLADY.Mena, DOKLADY.ID_Mena_Cizi as IDMenaCizi, Mena.Val_2 as MenaCizi  from DOKLADY_DPH left join DOKLADY on Doklady.ID = DOKLADY_DPH.ID_Doklad left join a_Ciselnik Mena on Mena.ID = DOKLADY.ID_Mena_Cizi where DOKLADY_DPH.ID_Doklad = " & Fak.FakturaID
                Drw2 = SqlDbConn2.ExecuteReader
                While Drw2.Read
                    ' Each DOKLADY_DPH row becomes one Polozka, and every Polozka later yields two
                    ' output lines. A document with three rows therefore gives one WN line plus
                    ' six MA lines.
                    Fak.Polozky.Add(New Polozka(cSysnum(Trim(Drw2("Sazba") & "")), cSysnum(Trim(Drw2("Zaklad") & "")), cSysnum(Trim(Drw2("Dan") & "")), cSysnum(Trim(Drw2("SDani") & "")), cSysnum(Trim(Drw2("Zaklad_Cizi") & "")), cSysnum(Trim(Drw2("Dan_Cizi") & "")), cSysnum(Trim(Drw2("SDani_Cizi") & "")), cSysnum(Trim(Drw2("Kurz2") & "")), CInt(Val(Drw2("IDMenaCizi") & "")), Trim(Drw2("MenaCizi") & "")))
                End While
                ' Closing the reader here lets the same command execute again for the next
                ' document.
                Drw2.Close()
            Next

            '16 - název původního dokladu
            Dim SqlDbConn3 As New SqlClient.SqlCommand
            SqlDbConn3.Connection = Connection
            For Each Fak As Faktura In Faktury.Colection
                ' Only FKW documents look up an original document. For FW and the corrective type,
                ' PuvodniDoklad keeps whatever the Faktura was given.
                If Fak.Typ = "FKW" Then
                    ' Items point to other documents through ID_Doklad_2. Rows without a document
                    ' number are dropped, and the grouping collapses items that point to the same
                    ' document.
                    SqlDbConn3.CommandText = "select DOKLADY.Cislo_Dokladu as Cislo_Dokladu,DOKLADY.Datum as datum from DOKLADY_Polozky  left join DOKLADY on DOKLADY.ID = DOKLADY_Polozky.ID_Doklad_2  where not DOKLADY.Cislo_Dokladu is null  and  DOKLADY_Polozky.id_doklad = " & Fak.FakturaID & " group by DOKLADY.Cislo_Dokladu,DOKLADY.Datum "
                    Drw3 = SqlDbConn3.ExecuteReader
                    ' When several original documents are found, only the first row returned is
                    ' used. When none is found, both fields keep their earlier values.
                    If Drw3.Read Then
                        ' A trailing space is appended here; the output trims PuvodniDoklad before
                        ' cutting it to 50 characters.
                        Fak.PuvodniDoklad = Trim(Drw3("Cislo_Dokladu")) & " "
                        Fak.PuvodniDokladDatum = Trim(Drw3("datum")) & " "
                    End If
                    Drw3.Close()
                End If
                ' Runs for every document. TOP 1 without ORDER BY takes whichever item the server
                ' returns first, and that product ID drives the description text, the register
                ' suffix and the base-line account below.
                SqlDbConn3.CommandText = "select top 1 id_Produkt from DOKLADY_Polozky where id_doklad = " & Fak.FakturaID
                Drw3p = SqlDbConn3.ExecuteReader
                ' A document without items leaves TypPolozky unchanged.
                If Drw3p.Read Then
                    Fak.TypPolozky = Trim(Drw3p("id_Produkt")) & " "
                End If
                Drw3p.Close()
            Next
            ' The main reader Drw is handed to Close only now, after all per-document queries have
            ' run.
            Close(Drw, SqlDbConn)
            '-- Nachystam hlavicku
            Dim Response As New System.Text.StringBuilder
            ' The header names 34 columns. Data lines append a pipe after every field, the last
            ' one included, so each data line holds 34 pipes and ends with one, unlike this
            ' header.
            Response.AppendLine("Firma|DataDokumentu|DataOperacjiGospodarczejDokumentu|DataWplywuDokumentu|DataOkresuDokumentu|TerminPlatnosciDokumentu|NumerDokumentu|NumerDokumentuKor|DataDokumentuKor|TrescDokumentu|TypDokumentu|RodzajDokumentu|TypRejestru|DataOkresuRejestru|KwotaPlnZapisu|KwotaWalZapisu|WalutaZapisu|KursWalutyZapisu|StawkaVAT|KontoZapisu|OpisZapisu|PozycjaZapisu|StronaZapisu|RodzajZapisu|Idkontrahenta|NazwaSkroconaKontrahenta|NazwaPelnaKontrahenta|NipKontrahenta|UlicaKontrahenta|NrDomuKontrahenta|NrMieszkaniaKontrahenta|KodPocztowyKontrahenta|MiejscowoscKontrahenta|KodKrajuKontrahenta")

            ' Faktury.Item is read with indexes 1 through Count here, while the query loops above
            ' walk Colection.
            For I As Int32 = 1 To Faktury.Count
                RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, I, "Generování exportního souboru")

                '1
                Response.Append("")
                ' Column 1, Firma, is always empty.
                Response.Append("|")

                '2
                Response.Append(Faktury.Item(I).Datum.ToString("yyyy-MM-dd").Trim)
                ' Every date is written as yyyy-MM-dd. Column 2 is the document date; column 6
                ' below is the due date.
                Response.Append("|")

                '3
                Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                Response.Append("|")

                '4
                Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                Response.Append("|")

                '5
                Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                Response.Append("|")

                '6
                Response.Append(Faktury.Item(I).Splatnost.ToString("yyyy-MM-dd").Trim)
                Response.Append("|")

                '7
                Response.Append(Mid(Faktury.Item(I).Doklad.Trim, 1, 50))
                ' Mid is 1-based and returns the whole string when it is shorter than the length.
                ' A 60-character number keeps its first 50 characters, and a 12-character one
                ' stays whole.
                Response.Append("|")

                '8
                Select Case Faktury.Item(I).Typ.Trim
                    ' Both FW and the corrective type leave columns 8 and 9 empty. Only FKW fills
                    ' them with the original document's number and date.
                    Case "FW", "Opravný daňový doklad"
                        Response.Append("")      '8
                        Response.Append("|")
                        Response.Append("")  '9
                        Response.Append("|")
                    Case "FKW"
                        Response.Append(Mid(Faktury.Item(I).PuvodniDoklad.Trim, 1, 50))  '8
                        Response.Append("|")
                        Response.Append(Faktury.Item(I).PuvodniDokladDatum.ToString("yyyy-MM-dd").Trim)  '9
                        Response.Append("|")
                End Select

                '10
                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                    ' Column 10 uses the configured TrescOpis text only when the first item's
                    ' product ID equals the transport, logistic or car product ID from settings;
                    ' otherwise it gets the fixed import text. Column 21 on every line uses the
                    ' same test.
                    Response.Append(Settings.Export.Symfonia.Shared.TrescOpis)
                Else
                    Response.Append("Import IxleZa")
                End If
                Response.Append("|")  '10

                '11
                Select Case Faktury.Item(I).Lokace
                    ' Column 11 maps the contact's country group: S gives FW, WDT gives WDT and
                    ' DEX gives DEX. Any other group writes an empty field.
                    Case Settings.Export.Symfonia.Shared.Location.S
                        Response.Append("FW")
                    Case Settings.Export.Symfonia.Shared.Location.WDT
                        Response.Append("WDT")
                    Case Settings.Export.Symfonia.Shared.Location.DEX
                        Response.Append("DEX")
                End Select
                Response.Append("|")
                '12
                Select Case Faktury.Item(I).Typ.Trim
                    ' Column 12 is Faktura for FW and Korekta wyst. for FKW; the corrective type
                    ' gets an empty field.
                    Case "FW"
                        Response.Append("Faktura")  '12
                    Case "FKW"
                        Response.Append("Korekta wyst.")  '12
                End Select
                Response.Append("|")

                '13
                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                    ' Column 13 picks the register from the group. For the three special product
                    ' IDs, WDT and DEX gain a PTK suffix while S stays RS. For example, a WDT
                    ' contact whose first item is the transport product gets RWDT PTK, and
                    ' otherwise RWDT.
                    Select Case Faktury.Item(I).Lokace
                        Case Settings.Export.Symfonia.Shared.Location.S
                            Response.Append("RS")
                        Case Settings.Export.Symfonia.Shared.Location.WDT
                            Response.Append("RWDT PTK")
                        Case Settings.Export.Symfonia.Shared.Location.DEX
                            Response.Append("RDEX PTK")
                    End Select
                Else
                    Select Case Faktury.Item(I).Lokace
                        Case Settings.Export.Symfonia.Shared.Location.S
                            Response.Append("RS")
                        Case Settings.Export.Symfonia.Shared.Location.WDT
                            Response.Append("RWDT")
                        Case Settings.Export.Symfonia.Shared.Location.DEX
                            Response.Append("RDEX")
                    End Select
                End If
                Response.Append("|")

                '14
                Response.Append(Faktury.Item(I).Datum.ToString("yyyy-MM-dd").Trim)
                ' Column 14 repeats the document date as the register period.
                Response.Append("|")
                '15
                Response.Append(Round(Faktury.Item(I).CenaCelkem).Cislo_Zaokrouhlene)
                ' Columns 15 and 16 carry CenaCelkem and CenaCelkemZ. They are rounded with
                ' Round's defaults, not with the StylZaokr and TypZaokr read from settings.
                Response.Append("|")

                '16
                Response.Append(Round(Faktury.Item(I).CenaCelkemZ).Cislo_Zaokrouhlene)
                Response.Append("|")

                '17
                Response.Append(Faktury.Item(I).Mena)
                ' Column 17 is the currency code and column 18 the exchange rate, both as stored
                ' on the Faktura.
                Response.Append("|")
                '18
                Response.Append(Faktury.Item(I).Kurz)
                Response.Append("|")
                '19
                Response.Append("")
                ' Column 19, the VAT rate, is empty on the WN line; only the MA lines fill it.
                Response.Append("|")

                '20
                If Faktury.Item(I).Mena = "EUR" Or Faktury.Item(I).Mena = "USD" Then
                    ' The WN account is KontoWNWaluta for EUR and USD documents and KontoWN for
                    ' every other currency.
                    Response.Append(Settings.Export.Symfonia.Shared.KontoWNWaluta)
                Else
                    Response.Append(Settings.Export.Symfonia.Shared.KontoWN)
                End If
                Response.Append("|") '20
                '21
                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                    Response.Append(Settings.Export.Symfonia.Shared.TrescOpis)
                Else
                    Response.Append("Import IxleZa")
                End If
                Response.Append("|") '21
                '22
                Response.Append("0")
                ' Columns 22 to 24 are fixed: position 0, side WN and an empty entry kind.
                Response.Append("|")
                '23
                Response.Append("WN")
                Response.Append("|")
                '24
                Response.Append("")
                Response.Append("|")
                '25
                Response.Append(Faktury.Item(I).KontaktID)
                ' Columns 25 to 34 describe the customer. They hold the contact ID, the short name
                ' cut to 30 characters, the full name cut to 100, the tax ID uncut and the street
                ' cut to 50. Empty house and flat numbers follow, then the postcode cut to 10, the
                ' town cut to 50 and the country code cut to 10.
                Response.Append("|")
                '26
                Response.Append(Mid(Faktury.Item(I).Zkratkakontakt, 1, 30))
                Response.Append("|")
                '27 NazwaPelnaKontrahenta
                Response.Append(Mid(Faktury.Item(I).Firma.Trim, 1, 100))
                Response.Append("|")
                '28 Nip
                Response.Append(Faktury.Item(I).Dic)
                Response.Append("|")

                '29 Ulica
                Response.Append(Mid(Faktury.Item(I).Ulice.Trim, 1, 50))
                Response.Append("|")
                '30  Domu
                Response.Append("")
                Response.Append("|")
                '31 Mieszkania
                Response.Append("")
                Response.Append("|")
                '32  Psc
                Response.Append(Mid(Faktury.Item(I).Psc.Trim, 1, 10))
                Response.Append("|")
                '33  Miejscowosc
                Response.Append(Mid(Faktury.Item(I).Mesto.Trim, 1, 50))
                Response.Append("|")
                '34  KodKraju
                Response.Append(Mid(Faktury.Item(I).ZkratkaStat.Trim, 1, 10))
                Response.Append("|")

                ' Ends the WN line; the document's MA lines follow directly under it.
                Response.Append(vbNewLine)

                ' Each VAT row of the document is written twice: pass d = 0 gives the VAT-amount
                ' line and pass d = 1 the base line. Both passes copy columns 1 to 14 and 24 to 34
                ' from the WN line.
                For Each Item As Polozka In Faktury.Item(I).Polozky
                    For d As Integer = 0 To 1
                        '1
                        Response.Append("")
                        Response.Append("|")

                        '2
                        Response.Append(Faktury.Item(I).Datum.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        '3
                        Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        '4
                        Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        '5
                        Response.Append(Faktury.Item(I).Plneni.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        '6
                        Response.Append(Faktury.Item(I).Splatnost.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        '7
                        Response.Append(Mid(Faktury.Item(I).Doklad.Trim, 1, 50))
                        Response.Append("|")

                        '8
                        Select Case Faktury.Item(I).Typ.Trim
                            Case "FW", "Opravný daňový doklad"
                                Response.Append("")      '8
                                Response.Append("|")
                                Response.Append("")  '9
                                Response.Append("|")
                            Case "FKW"
                                Response.Append(Mid(Faktury.Item(I).PuvodniDoklad.Trim, 1, 50))  '8
                                Response.Append("|")
                                Response.Append(Faktury.Item(I).PuvodniDokladDatum.ToString("yyyy-MM-dd").Trim)  '9
                                Response.Append("|")
                        End Select

                        '10
                        If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                            Response.Append(Settings.Export.Symfonia.Shared.TrescOpis)
                        Else
                            Response.Append("Import IxleZa")
                        End If
                        Response.Append("|")  '10

                        '11
                        Select Case Faktury.Item(I).Lokace
                            Case Settings.Export.Symfonia.Shared.Location.S
                                Response.Append("FW")
                            Case Settings.Export.Symfonia.Shared.Location.WDT
                                Response.Append("WDT")
                            Case Settings.Export.Symfonia.Shared.Location.DEX
                                Response.Append("DEX")
                        End Select
                        Response.Append("|")
                        '12
                        Select Case Faktury.Item(I).Typ.Trim
                            Case "FW"
                                Response.Append("Faktura")  '12
                            Case "FKW"
                                Response.Append("Korekta wyst.")  '12
                        End Select
                        Response.Append("|")

                        '13
                        If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                            Select Case Faktury.Item(I).Lokace
                                Case Settings.Export.Symfonia.Shared.Location.S
                                    Response.Append("RS")
                                Case Settings.Export.Symfonia.Shared.Location.WDT
                                    Response.Append("RWDT PTK")
                                Case Settings.Export.Symfonia.Shared.Location.DEX
                                    Response.Append("RDEX PTK")
                            End Select
                        Else
                            Select Case Faktury.Item(I).Lokace
                                Case Settings.Export.Symfonia.Shared.Location.S
                                    Response.Append("RS")
                                Case Settings.Export.Symfonia.Shared.Location.WDT
                                    Response.Append("RWDT")
                                Case Settings.Export.Symfonia.Shared.Location.DEX
                                    Response.Append("RDEX")
                            End Select
                        End If
                        Response.Append("|")

                        '14
                        Response.Append(Faktury.Item(I).Datum.ToString("yyyy-MM-dd").Trim)
                        Response.Append("|")

                        ' Only columns 15 to 23 differ between the two passes.
                        Select Case d
                            Case 0
                                '15
                                Response.Append(Round(Item.Dan).Cislo_Zaokrouhlene)
                                ' In the VAT pass, column 15 is the VAT in home currency and
                                ' column 16 in foreign currency. Column 19 carries the row's rate,
                                ' and column 20 the fixed VAT account KontoMAVat.
                                Response.Append("|")
                                '16
                                Response.Append(Round(Item.DanCizi).Cislo_Zaokrouhlene)
                                Response.Append("|")

                                '17
                                Response.Append(Faktury.Item(I).Mena)
                                Response.Append("|")

                                '18
                                Response.Append(Faktury.Item(I).Kurz)
                                Response.Append("|")
                                '19
                                Response.Append(Item.Sazba.ToString)
                                Response.Append("|")

                                '20
                                Response.Append(Settings.Export.Symfonia.Shared.KontoMAVat)
                                Response.Append("|") '20

                                '21
                                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                                    Response.Append(Settings.Export.Symfonia.Shared.TrescOpis)
                                Else
                                    Response.Append("Import IxleZa")
                                End If
                                Response.Append("|") '21

                                '22
                                Response.Append("0")
                                Response.Append("|")

                                '23
                                Response.Append("MA")  '23
                                Response.Append("|")

                            Case 1

                                '-- ID.14
                                Response.Append(Round(Item.Zaklad).Cislo_Zaokrouhlene)
                                ' In the base pass the inline numbers run one lower than the
                                ' header. This value fills column 15, KwotaPlnZapisu, and the
                                ' foreign base fills column 16.
                                Response.Append("|") '14

                                '-- ID.15
                                Response.Append(Round(Item.ZakladCizi).Cislo_Zaokrouhlene)
                                Response.Append("|")

                                '-- ID.16
                                Response.Append(Faktury.Item(I).Mena)
                                Response.Append("|")

                                '-- ID.17
                                Response.Append(Faktury.Item(I).Kurz)  '16
                                Response.Append("|") '16

                                '-- ID.18 Stawka
                                Response.Append(Item.Sazba.ToString)
                                Response.Append("|") '18

                                '-- ID.19 Konto
                                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                                    ' The base account follows the first item's product: the
                                    ' transport, logistic and car product IDs each map to their
                                    ' own configured account.
                                    Select Case Faktury.Item(I).TypPolozky
                                        Case Settings.Export.Symfonia.Shared.KontoMATransportID
                                            Response.Append(Settings.Export.Symfonia.Shared.KontoMATransport)
                                        Case Settings.Export.Symfonia.Shared.KontoMALogisticID
                                            Response.Append(Settings.Export.Symfonia.Shared.KontoMALogistic)
                                        Case Settings.Export.Symfonia.Shared.KontoMASamochodID
                                            Response.Append(Settings.Export.Symfonia.Shared.KontoMASamochod)
                                    End Select
                                Else
                                    ' For other products, EUR or USD documents use KontoMA when
                                    ' the customer's country code is PL and KontoMAZahranicni
                                    ' otherwise. All other currencies use KontoMA whatever the
                                    ' country.
                                    If Faktury.Item(I).Mena = "EUR" Or Faktury.Item(I).Mena = "USD" Then
                                        If Faktury.Item(I).ZkratkaStat = "PL" Then
                                            Response.Append(Settings.Export.Symfonia.Shared.KontoMA)
                                        Else
                                            Response.Append(Settings.Export.Symfonia.Shared.KontoMAZahranicni)
                                        End If
                                    Else
                                        Response.Append(Settings.Export.Symfonia.Shared.KontoMA)
                                    End If
                                End If
                                Response.Append("|")

                                '-- ID.20 Opis
                                If Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or Faktury.Item(I).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                                    Response.Append(Settings.Export.Symfonia.Shared.TrescOpis)
                                Else
                                    Response.Append("Import IxleZa")
                                End If
                                Response.Append("|")

                                '-- ID.21
                                Response.Append("0")
                                Response.Append("|")

                                '22
                                Response.Append("MA")
                                ' Both passes write side MA into column 23.
                                Response.Append("|")
                        End Select

                        '--23 PozycjaKontrahenta
                        Response.Append("")
                        ' This empty value fills column 24, RodzajZapisu. The inline numbers from
                        ' here on are one lower than the header positions, and the customer fields
                        ' match the WN line's columns 25 to 34.
                        Response.Append("|")

                        '24 
                        Response.Append(Faktury.Item(I).KontaktID)
                        Response.Append("|")
                        '25 NazwaSkroconaKontrahenta
                        Response.Append(Mid(Faktury.Item(I).Zkratkakontakt, 1, 30))
                        Response.Append("|")
                        '26 NazwaPelnaKontrahenta
                        Response.Append(Mid(Faktury.Item(I).Firma.Trim, 1, 100))
                        Response.Append("|")
                        '27 Nip
                        Response.Append(Faktury.Item(I).Dic)
                        Response.Append("|")

                        '28 Ulica
                        Response.Append(Mid(Faktury.Item(I).Ulice.Trim, 1, 50))
                        Response.Append("|")
                        '29  Domu
                        Response.Append("")
                        Response.Append("|")
                        '30 Mieszkania
                        Response.Append("")
                        Response.Append("|")
                        '31  Psc
                        Response.Append(Mid(Faktury.Item(I).Psc.Trim, 1, 10))
                        Response.Append("|")
                        '32  Miejscowosc
                        Response.Append(Mid(Faktury.Item(I).Mesto.Trim, 1, 50))
                        Response.Append("|")
                        '33  KodKraju
                        Response.Append(Mid(Faktury.Item(I).ZkratkaStat.Trim, 1, 10))
                        Response.Append("|")

                        Response.Append(vbNewLine)
                    Next
                Next
            Next

            ' StreamWriter given a path creates or overwrites File and writes UTF-8 without a
            ' byte-order mark. The whole text is built in memory first and written in one call.
            Dim SW As New IO.StreamWriter(File)
            SW.Write(Response.ToString)
            SW.Close()
            RaiseEvent WorkCompleted()
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")

        Catch ex As Exception
            ' Each reader is closed only if it was created and is still open. The failure message
            ' is the full exception string.
            If Drw3p IsNot Nothing AndAlso Not Drw3p.IsClosed Then Drw3p.Close()
            If Drw3 IsNot Nothing AndAlso Not Drw3.IsClosed Then Drw3.Close()
            If Drw2 IsNot Nothing AndAlso Not Drw2.IsClosed Then Drw2.Close()
            If Drw IsNot Nothing AndAlso Not Drw.IsClosed Then Drw.Close()
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try
    End Function


   ''' <summary>
   ''' This sums the foreign-currency line totals after discount for document ID and converts the
   ''' sum and VatEur at Kurz. A NULL Cena_Celkem_PoSleve_Cizi fails the conversion and throws.
   ''' </summary>
   Private Function GetHeaderPriceInvoicePLN(ByVal ID As Integer, ByVal Kurz As Double, ByVal VatEur As Double) As Double
        Dim SqlDbConn As New SqlClient.SqlCommand
        SqlDbConn.Connection = Connection
        SqlDbConn.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim Drw As SqlClient.SqlDataReader = SqlDbConn.ExecuteReader
        Dim Total As Double
        While Drw.Read
            ' Trim returns a String, which is converted to Double implicitly using the current
            ' culture before it is added.
            Total += Trim(Drw("Cena_Celkem_PoSleve_Cizi"))
        End While
        Drw.Close()

        ' The item total and VatEur are converted and rounded separately, then added. With Total
        ' 100, Kurz 4 and VatEur 23 this gives 400 + 92 = 492.
        Return Round(Total * Kurz).Cislo_Zaokrouhlene + Round(VatEur * Kurz).Cislo_Zaokrouhlene
    End Function

    ''' <summary>
    ''' Returns the converted net total with no VAT added. The foreign item sum is rounded first,
    ''' then multiplied by Kurz and rounded again. Items of 100 and 50 at Kurz 4 give Round(150) * 4
    ''' = 600.
    ''' </summary>
    Private Function GetHeaderPriceInvoicePLNNetto(ByVal ID As Integer, ByVal Kurz As Double) As Double
        Dim SqlDbConn As New SqlClient.SqlCommand
        SqlDbConn.Connection = Connection
        SqlDbConn.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim Drw As SqlClient.SqlDataReader = SqlDbConn.ExecuteReader
        Dim Total As Double
        While Drw.Read
            Total += Trim(Drw("Cena_Celkem_PoSleve_Cizi"))
        End While
        Drw.Close()

        Return Round(Round(Total).Cislo_Zaokrouhlene * Kurz).Cislo_Zaokrouhlene
    End Function

    ''' <summary>
    ''' Returns the foreign net total without conversion. Unlike the two helpers above, each item is
    ''' rounded before it is summed, and the sum is then rounded again; a document without items
    ''' gives Round(0).
    ''' </summary>
    Private Function GetHeaderPriceInvoiceEURNetto(ByVal ID As Integer) As Double
        Dim SqlDbConn As New SqlClient.SqlCommand
        SqlDbConn.Connection = Connection
        SqlDbConn.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim Drw As SqlClient.SqlDataReader = SqlDbConn.ExecuteReader
        Dim Total As Double
        While Drw.Read
            ' Rounding each item can give a different total from rounding the sum once, whenever
            ' items carry more decimals than Round keeps.
            Total += Round(Trim(Drw("Cena_Celkem_PoSleve_Cizi"))).Cislo_Zaokrouhlene
        End While
        Drw.Close()

        Return Round(Total).Cislo_Zaokrouhlene
    End Function

#End Region

#End Region
#End Region

End Class
End Namespace
