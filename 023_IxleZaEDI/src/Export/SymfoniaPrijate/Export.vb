' Exports accounting documents from SQL Server into a pipe-separated text file of ledger entry
' lines with a 34-column header; the method name says XML but the output is plain text.
' ExportToXML runs one query, loads every row into a Faktura inside a Faktury collection, then
' walks that collection to build all lines in a StringBuilder and writes them to the file in one
' go. Documents whose IsWnt is "W" get four entry lines; every other document gets a header line
' plus two detail lines. Progress goes out through OnProgress, and success goes out through
' WorkCompleted and the returned ExportResponse. Any exception becomes a failed response carrying
' the exception text. All database work uses the shared Database.Connection, which the three
' private helpers also read from to sum a document's item prices.
Imports System.Data.SqlClient
Imports System.Text
Imports Core
Imports Core.Utils
Imports Core.NETCore
Namespace Export.SymfoniaPrijate
''' <summary>
''' Declares no fields; all working state lives in locals of ExportToXML, so nothing carries over
''' between calls and progress reaches callers only through the events.
''' </summary>
Public Class Export
    ''' <summary>
    ''' ExportToXML raises this with TotalSteps 3. TotalStepsIndex 1 is raised once before the
    ''' query. TotalStepsIndex 2 is raised once per document, with StepMax set to the document count
    ''' and StepValue running from 1 up to that count.
    ''' </summary>
    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only after the output file has been written and closed, never on the failure path.
    ''' </summary>
    Public Event WorkCompleted()


    ''' <summary>
    ''' Exportuje prijate faktury do textoveho souboru s hodnotami oddelenymi znakem |
    ''' </summary>
    ''' <param name="IDStredisko">id strediska, podle ktereho se doklady filtruji (-1 = vsechna strediska)</param>
    ''' <param name="File">cesta k exportovanemu souboru</param>
    ''' <param name="DruhDokladu">Druh dokladu 1 | 8</param>
    ''' <param name="DatumOd">datum od ktereho se doklady exportuji</param>
    ''' <param name="DatumDo">datum do ktereho se doklady exportuji</param>
    ''' <param name="DokladOd">cislo dokladu od ktereho se exportuje</param>
    ''' <param name="DokladDo">cislo dokladu do ktereho se exportuje</param>
    ''' <returns>Vraci vysledek exportu</returns>
    ''' <remarks>Exportuje i firmy + adresy z tabulky kontaktu</remarks>
    Public Function ExportToXML(ByVal IDStredisko As Integer, ByVal File As String, ByVal DruhDokladu As NETCore.Doklady.Vydane.Enums.Druhy, Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing, Optional ByVal DokladOd As String = "", Optional ByVal DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse

        Dim RaiseError As Boolean = False




        ' Failures in the query, in date and number conversion, or in writing the file all land in
        ' the Catch and come back as a failed ExportResponse; nothing is rethrown to the caller.
        Try
            ' Step 1 of 3, reported before any database work, with a sub-step of 1 out of 2.
            RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")

            Dim SqlCom As SqlCommand

            'Tvorba sql prikazu
            Dim SqlQuery As String

            ' Four VAT rates are read by IDKey 1, 2, 4 and 5 and fall back to 0.00 when a key is
            ' missing; rates 1 and 2 are returned as sazbaDphZ and sazbaDphS. The inner select
            ' keeps ID_TypDokladu 1 with ID_DruhDokladu 1 or 8, skips Je_Storno = 1, and adds an
            ' ID_Stredisko filter only when IDStredisko is above -1. Left joins keep documents
            ' with no contact, currency or transport, leaving those columns NULL. A join that
            ' matches several rows, such as a state listed in several groups, returns the document
            ' once per match.
            SqlQuery = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " & vbLf _
             & "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " & vbLf _
             & "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " & vbLf _
             & "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " & vbLf _
             & "SELECT * FROM ( " & vbLf _
             & "select " & vbLf _
             & "SYSTEM_Kontakty.NazevFirmy as nazevodb, " & vbLf _
             & "SYSTEM_Kontakty.Ulice as uliceodb, " & vbLf _
             & "SYSTEM_Kontakty.Mesto as mestoodb, " & vbLf _
             & "SYSTEM_Kontakty.PSC as pscodb, " & vbLf _
             & "ZkratkaStat.Val_1 as statodb, " & vbLf _
             & "SYSTEM_Kontakty.ICO as icoodb, " & vbLf _
             & "SYSTEM_Kontakty.DIC as dicodb, " & vbLf _
             & "DOKLADY.Kurz as kurzmena, " & vbLf _
             & "DOKLADY.Poznamka as poznamka, " & vbLf _
             & "DOKLADY.Datum as fakturazmena, " & vbLf _
             & "DOKLADY.Datum as datum, " & vbLf _
             & "DOKLADY.Datum_Vytvoreni as vytvorenie, " & vbLf _
             & "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumSplatnosti, " & vbLf _
             & "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumDUZP, " & vbLf _
             & "DOKLADY.VariabilniSymbol as vsymbol, " & vbLf _
             & "DOKLADY.KonstantniSymbol as ksymbol, " & vbLf _
             & "DOKLADY.Cislo_Dokladu as cislo, " & vbLf _
             & " 'FVZT' as typ, " & vbLf _
             & "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' ELSE '--' END as typtext, " & vbLf _
             & "DOKLADY.ID as id, " & vbLf _
             & "DOKLADY.ID_Kontakt as firmaid, " & vbLf _
             & "DOKLADY.Adresa_ODB_Nazev as [text], " & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_DPH,0.000) END as Castka_DPH, " & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_DPH_Cizi,0.000) END as Castka_DPH_Cizi, " & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Zaklad,0.0) END as Castka_Zaklad ," & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Zaklad_Cizi,0.0) END as Castka_Zaklad_Cizi, " & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem,0.0) END as Castka_Celkem, " & vbLf _
             & "CASE WHEN ISNULL(Je_Storno,0)=1 THEN 0.0 ELSE isnull(DOKLADY.Castka_Celkem_Cizi,0.0) END as Castka_Celkem_Cizi, " & vbLf _
             & "mena.Val_2 as mena, " & vbLf _
             & "menacizi.Val_2 as menacizi , " & vbLf _
             & "1 as firucet, " & vbLf _
             & "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as spusobdopravy, " & vbLf _
             & "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Hotově' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Převodním příkazem' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Platební kartou' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Předem' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Poštovní poukázkou' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Dobírkou' ELSE 'Hotově' END as spusobuhrady, " & vbLf _
             & "1 as zmenaid, " & vbLf _
             & "region.ID as cleneniDPH, " & vbLf _
             & "@Sazba1 as sazbaDphZ, " & vbLf _
             & "@Sazba2 as sazbaDphS, " & vbLf _
             & "ZkratkaStat.Val_3, " & vbLf _
             & "SYSTEM_Kontakty.ZaraditJako, " & vbLf _
             & "region.ID as lokace, " & vbLf _
             & "SYSTEM_Kontakty.SpisovaZnackaText as WNT " & vbLf _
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
             & "DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" & vbLf _
             & "Left join " & vbLf _
             & "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & vbLf _
             & "Left join " & vbLf _
             & "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & vbLf _
             & " Left Join " & vbLf _
             & "a_Ciselnik ZkratkaStat on ZkratkaStat.ID = SYSTEM_Kontakty.Stat   " & vbLf _
             & "WHERE ID_TypDokladu=1 AND isnull(Je_Storno,0) <> 1 AND (ID_DruhDokladu = 1 or ID_DruhDokladu = 8 )" & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "

            Dim DB_Query_WHERE As String

            ' A non-empty DokladOd chooses the number range, and DatumOd and DatumDo are then
            ' ignored. This condition works on the outer DTBL, so it uses the aliases cislo and
            ' Datum, and the results are sorted by cislo.
            If DokladOd <> "" Then
                DB_Query_WHERE = "WHERE cislo >= @DokladOd AND (@DokladDo = '' OR cislo <= @DokladDo) order by cislo asc "
            Else
                ' When no number range is given, filtering is by date only. Both days are
                ' inclusive: the bounds run from 00:00:00 on DatumOd to 23:59:59 on DatumDo. A
                ' date left at its default of Nothing leaves that end of the range open. This branch has no ORDER
                ' BY, so invoices come out in whatever order the server returns them.
                DB_Query_WHERE = "WHERE Datum>=@DatumOd AND Datum<=@DatumDo"
            End If


            ' SqlQuery ends with ") DTBL ", so the appended WHERE filters the wrapped select and
            ' can use its column aliases rather than the base table names.
            SqlQuery += DB_Query_WHERE

            ' All rows are loaded into this collection first, so the reader is finished and closed
            ' before any output text is built.
            Dim PrijateFaktury As New Faktury

            ' The command runs on the shared Database.Connection, which must already be open.
            ' While the reader below is open it occupies that connection, so no other command may
            ' run on it until End Using.
            SqlCom = New SqlCommand(SqlQuery, Database.Connection)
            ' The number parameters are added only in the number-range branch and the date
            ' parameters only in the date branch, because each WHERE references only its own.
            ' Both numbers are trimmed, and an empty DokladDo is sent as an empty string, which
            ' leaves the upper bound open.
            If DokladOd <> "" Then
                SqlCom.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
                SqlCom.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            Else
                ' Date.MinValue lies outside the SQL Server datetime range, so an empty bound is
                ' replaced by SqlDateTime's own minimum or maximum. The upper bound adds 86399
                ' seconds (24 × 60 × 60 − 1) to midnight, so a stored time with milliseconds past
                ' 23:59:59 on DatumDo falls outside the range.
                SqlCom.Parameters.AddWithValue("@DatumOd", If(DatumOd = Nothing, System.Data.SqlTypes.SqlDateTime.MinValue.Value, DatumOd.Date))
                SqlCom.Parameters.AddWithValue("@DatumDo", If(DatumDo = Nothing, System.Data.SqlTypes.SqlDateTime.MaxValue.Value, DatumDo.Date.AddSeconds(86399)))
            End If
            ' End Using disposes the reader and frees the connection. An exception inside the loop
            ' also disposes it before control reaches the Catch.
            Using SqlRead As SqlDataReader = SqlCom.ExecuteReader

            ' These are declared outside the loop. When DruhDokladu is neither 1 nor 8, neither
            ' branch assigns them, so each document carries the previous row's dates, or the
            ' default Date on the first row.
            Dim DatumFakturace As New Date
            Dim DatumVystaveni As New Date
            Dim DatumSplatnosti As Date
            Dim DatumZdaniPlneni As Date

            While SqlRead.Read

                ' Both branches read the same columns. DatumVystaveni and DatumZdaniPlneni both
                ' take datumDUZP, which the query already replaced by Datum_Vytvoreni when the tax
                ' date is NULL. datumSplatnosti falls back the same way, but datum has no
                ' fallback.
                If DruhDokladu = 1 Then
                    ' Each date is turned into text and parsed back with CDate under the current
                    ' culture. A NULL becomes an empty string, which makes CDate throw and fails
                    ' the whole export through the Catch.
                    DatumFakturace = CDate(Trim(SqlRead("datum") & ""))
                    DatumVystaveni = CDate(Trim(SqlRead("datumDUZP") & ""))
                    DatumSplatnosti = CDate(Trim(SqlRead("datumSplatnosti") & ""))
                    DatumZdaniPlneni = CDate(Trim(SqlRead("datumDUZP") & ""))
                ElseIf DruhDokladu = 8 Then
                    DatumFakturace = CDate(Trim(SqlRead("datum") & ""))
                    DatumVystaveni = CDate(Trim(SqlRead("datumDUZP") & ""))
                    DatumSplatnosti = CDate(Trim(SqlRead("datumSplatnosti") & ""))
                    DatumZdaniPlneni = CDate(Trim(SqlRead("datumDUZP") & ""))
                End If

                ' Arguments are positional, so their order must match the Faktura constructor
                ' exactly. The base amount and the VAT amount are each passed twice, and sazbaDphS
                ' comes before sazbaDphZ. Several slots get a literal 0 through Database.cSysnum,
                ' and the blank text slots get Trim(""). kurzmena goes through CDbl, so a NULL
                ' rate throws. lokace is passed as the raw column value and may be DBNull.
                PrijateFaktury.Add(New Faktura(Trim(SqlRead("cislo") & ""), _
                                              Trim(SqlRead("poznamka") & ""), _
                                              DatumFakturace, _
                                              DatumVystaveni, _
                                              DatumSplatnosti, _
                                              DatumZdaniPlneni, _
                                              Trim(""), _
                                              Trim(""), _
                                              Trim(SqlRead("vsymbol") & ""), _
                                              Trim(SqlRead("spusobuhrady") & ""), _
                                              Trim(""), _
                                              Database.cSysnum(Trim(SqlRead("sazbaDphS") & "")), _
                                              Database.cSysnum(Trim(SqlRead("sazbaDphZ") & "")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_Zaklad") & "")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_Zaklad") & "")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_DPH") & "")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_DPH") & "")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_Celkem") & "")), _
                                              Trim(SqlRead("typ") & ""), _
                                              Trim(SqlRead("menacizi") & ""), _
                                              CInt(Database.cSysnum(Trim("0"))), _
                                              CDbl(Trim(SqlRead("kurzmena") & "")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_Zaklad_Cizi") & "")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_DPH_Cizi") & "")), _
                                              Database.cSysnum(Trim(SqlRead("Castka_Celkem_Cizi") & "")), _
                                              Trim(SqlRead("nazevodb") & ""), _
                                              Trim(SqlRead("uliceodb") & ""), _
                                              Trim(SqlRead("mestoodb") & ""), _
                                              Trim(SqlRead("pscodb") & ""), _
                                              Trim(SqlRead("statodb") & ""), _
                                              Trim(SqlRead("icoodb") & ""), _
                                              Trim(SqlRead("dicodb") & ""), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              Database.cSysnum(Trim("0")), _
                                              CInt(Val(SqlRead("id") & "")), _
                                              Trim(SqlRead("Val_3") & ""), _
                                              Trim(SqlRead("ZaraditJako") & ""), _
                                              Trim(SqlRead("firmaid") & ""), _
                                              SqlRead("lokace"), _
                                              Trim(SqlRead("WNT") & "")))


            End While
            End Using

            ' The file text is built entirely in memory and written once at the end, so an
            ' exception before the write leaves the target file untouched.
            Dim Retezec As New StringBuilder

            ' Header of 34 column names joined by | and ended by AppendLine. Every data line below
            ' writes these columns in the same order, starting with an empty Firma field.
            Retezec.AppendLine("Firma" _
                    & "|" & "DataDokumentu" _
                    & "|" & "DataOperacjiGospodarczejDokumentu" _
                    & "|" & "DataWplywuDokumentu" _
                    & "|" & "DataOkresuDokumentu" _
                    & "|" & "TerminPlatnosciDokumentu" _
                    & "|" & "NumerDokumentu" _
                    & "|" & "NumerDokumentuKor" _
                    & "|" & "DataDokumentuKor" _
                    & "|" & "TrescDokumentu" _
                    & "|" & "TypDokumentu" _
                    & "|" & "RodzajDokumentu" _
                    & "|" & "TypRejestru" _
                    & "|" & "DataOkresuRejestru" _
                    & "|" & "KwotaPlnZapisu" _
                    & "|" & "KwotaWalZapisu" _
                    & "|" & "WalutaZapisu" _
                    & "|" & "KursWalutyZapisu" _
                    & "|" & "StawkaVAT" _
                    & "|" & "KontoZapisu" _
                    & "|" & "OpisZapisu" _
                    & "|" & "PozycjaZapisu" _
                    & "|" & "StronaZapisu" _
                    & "|" & "RodzajZapisu" _
                    & "|" & "Idkontrahenta" _
                    & "|" & "NazwaSkroconaKontrahenta" _
                    & "|" & "NazwaPelnaKontrahenta" _
                    & "|" & "NipKontrahenta" _
                    & "|" & "UlicaKontrahenta" _
                    & "|" & "NrDomuKontrahenta" _
                    & "|" & "NrMieszkaniaKontrahenta" _
                    & "|" & "KodPocztowyKontrahenta" _
                    & "|" & "MiejscowoscKontrahenta" _
                    & "|" & "KodKrajuKontrahenta")

            Dim PocetPolozek As Integer = 0

            ' Faktury is read by index from 1 to Count. With no rows the loop body never runs, and
            ' the file holds only the header line.
            For FakturyCount As Integer = 1 To PrijateFaktury.Count

                ' Step 2 of 3 is reported once per document, before its lines are written.
                RaiseEvent OnProgress(3, 2, "Export dokladů", PrijateFaktury.Count, FakturyCount, "Generování exportního souboru")

                ' Only an exact "W" in IsWnt selects the four-line WNT posting. Any other value,
                ' including an empty one, gets the FVZT header line plus two detail lines.
                If PrijateFaktury.Item(FakturyCount).IsWnt = "W" Then


                    ' Each pass writes one complete line: first the shared document columns, then
                    ' the amount and account columns picked by the Select Case, then the shared
                    ' contractor columns.
                    For ZvlastniPolozky As Integer = 0 To 3

                        ' Firma is left empty on every data line in all three line layouts.
                        Retezec.Append("")
                        Retezec.Append("|")
                        ' DataDokumentu comes from Datum. The next three date columns all repeat
                        ' Plneni, and TerminPlatnosciDokumentu comes from Splatnost, each
                        ' formatted as yyyy-MM-dd regardless of culture.
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataDokumentu
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Splatnost.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")


                        ' Mid(…, 1, 50) keeps at most the first 50 characters, and shorter numbers
                        ' pass unchanged. The same trimmed number fills NumerDokumentu,
                        ' TrescDokumentu and OpisZapisu.
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50))
                        Retezec.Append("|")

                        ' NumerDokumentuKor and DataDokumentuKor stay empty.
                        Retezec.Append("")
                        Retezec.Append("|")
                        Retezec.Append("")
                        Retezec.Append("|")

                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'TrescDokumentu
                        Retezec.Append("|")
                        Retezec.Append("WNT") 'Typ dokumentu
                        Retezec.Append("|")
                        Retezec.Append("Faktura zakupu towarów") 'rodzaj dokumentu
                        Retezec.Append("|")
                        ' This one field holds two register codes separated by a semicolon, which
                        ' does not clash with the pipe separator.
                        Retezec.Append("aWNT;bWNT") 'TypRejestru
                        Retezec.Append("|")
                        ' DataOkresuRejestru repeats Datum, not Plneni.
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataOkresuRejestru
                        Retezec.Append("|")


                        ' The four cases form two balancing pairs. Cases 0 and 1 post the rounded
                        ' CenaCelkem on the MA and WN sides, and cases 2 and 3 post the VAT
                        ' derived from it on the WN and MA sides. Case 0 leaves StawkaVAT empty,
                        ' while the other three write the rate as a whole number.
                        Select Case ZvlastniPolozky
                            Case 0
                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkem, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkemZ, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append("")
                                Retezec.Append("|")
                                'KontoZapisu
                                Retezec.Append(Settings.Export.Symfonia.Shared.txtWNWntBT)
                                Retezec.Append("|")
                                Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                Retezec.Append("|")
                                ' PozycjaZapisu is 0 for the gross pair and 1 for the VAT pair.
                                Retezec.Append("0") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("MA") 'StronaZapisu

                                Retezec.Append("|")
                            ' Mirror of case 0: the same gross amounts on the WN side, this time
                            ' with the VAT rate filled in.
                            Case 1
                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkem, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkemZ, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append(CInt(PrijateFaktury.Item(FakturyCount).SazbaDphZakladni).ToString)
                                Retezec.Append("|")
                                'KontoZapisu
                                Retezec.Append(Settings.Export.Symfonia.Shared.txtWNWntNT)
                                Retezec.Append("|")
                                Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                Retezec.Append("|")
                                Retezec.Append("0") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("WN") 'StronaZapisu

                                Retezec.Append("|")

                            ' VAT is computed here rather than read from the database.
                            Case 2

                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkem * (PrijateFaktury.Item(FakturyCount).SazbaDphZakladni / 100), Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkemZ * (PrijateFaktury.Item(FakturyCount).SazbaDphZakladni / 100), Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append(CInt(PrijateFaktury.Item(FakturyCount).SazbaDphZakladni).ToString)
                                Retezec.Append("|")
                                Retezec.Append(Settings.Export.Symfonia.Shared.txtWNWntBT) 'KontoZapisu
                                Retezec.Append("|")
                                Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                Retezec.Append("|")
                                Retezec.Append("1") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("WN") 'StronaZapisu

                                Retezec.Append("|")

                            ' Same amounts as case 2 but on the MA side with txtMAWntNT, which
                            ' closes the VAT pair.
                            Case 3

                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkem * (PrijateFaktury.Item(FakturyCount).SazbaDphZakladni / 100), Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkemZ * (PrijateFaktury.Item(FakturyCount).SazbaDphZakladni / 100), Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append(CInt(PrijateFaktury.Item(FakturyCount).SazbaDphZakladni).ToString)
                                Retezec.Append("|")
                                Retezec.Append(Settings.Export.Symfonia.Shared.txtMAWntNT) 'KontoZapisu
                                Retezec.Append("|")
                                Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                Retezec.Append("|")
                                Retezec.Append("1") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("MA") 'StronaZapisu

                                Retezec.Append("|")

                        End Select

                        ' RodzajZapisu stays empty. The contractor block that follows is identical
                        ' in every line of the file.
                        Retezec.Append("")
                        Retezec.Append("|")
                        ' KontaktID is written as it is, with no trimming or truncation.
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).KontaktID) 'IdKontrahenta
                        Retezec.Append("|")
                        ' Zkratkakontakt is cut to 30 characters without a Trim, unlike the other
                        ' name fields. Dic below is written uncut.
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Zkratkakontakt, 1, 30)) 'NazwaSkroconaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Firma.Trim, 1, 100)) 'NazwaPelnaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Dic) 'NipKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Ulice.Trim, 1, 50)) 'UlicaKontrahenta
                        Retezec.Append("|")
                        ' House and flat numbers stay empty, so the whole street text goes into
                        ' UlicaKontrahenta.
                        Retezec.Append("") 'NrDomuKontrahenta
                        Retezec.Append("|")
                        Retezec.Append("") 'NrMieszkaniaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Psc.Trim, 1, 10)) 'KodPocztowyKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Mesto.Trim, 1, 50)) 'MiejscowoscKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).ZkratkaStat.Trim, 1, 10)) 'KodKrajuKontrahenta

                        ' Every data line ends with an extra | after KodKrajuKontrahenta, so data
                        ' lines carry one more separator than the header.
                        Retezec.Append("|")


                        ' vbNewLine writes CR LF, which matches what AppendLine produced for the
                        ' header on Windows.
                        Retezec.Append(vbNewLine)

                    Next
                Else


                    'hlavicka


                    Retezec.Append("")
                    Retezec.Append("|")
                    ' A non-WNT document starts with this header line, which posts the rounded
                    ' CenaCelkem on the MA side. The two lines from the loop below post VAT and
                    ' base on the WN side.
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataDokumentu
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Splatnost.ToString("yyyy-MM-dd").Trim)
                    Retezec.Append("|")

                    'Numer dokladu
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50))
                    Retezec.Append("|")

                    Retezec.Append("")
                    Retezec.Append("|")
                    Retezec.Append("")
                    Retezec.Append("|")


                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'TrescDokumentu
                    Retezec.Append("|")
                    Retezec.Append("FVZT") 'Typ dokumentu
                    Retezec.Append("|")
                    Retezec.Append("Faktura zakupu towarów") 'rodzaj dokumentu
                    Retezec.Append("|")
                    ' RZ is written on all three lines of a non-WNT document.
                    Retezec.Append("RZ") 'TypRejestru
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataOkresuRejestru
                    Retezec.Append("|")


                    'Kwota PLN zapisu
                    Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkem, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                    Retezec.Append("|")
                    'Kwota WAL zapisu
                    Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).CenaCelkemZ, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                    Retezec.Append("|")
                    'WalutaZapisu
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                    Retezec.Append("|")
                    'KursWalutyZapisu
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                    Retezec.Append("|")
                    'StawkaVAT
                    Retezec.Append("")
                    Retezec.Append("|")
                    'KontoZapisu
                    If PrijateFaktury.Item(FakturyCount).Mena = "EUR" Or PrijateFaktury.Item(FakturyCount).Mena = "USD" Then
                        Retezec.Append(Settings.Export.Symfonia.Shared.KontoWNWalutaPrijate)
                    Else
                        Retezec.Append(Settings.Export.Symfonia.Shared.KontoWNPrijate)
                    End If

                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                    Retezec.Append("|")
                    ' PozycjaZapisu 0 is used on all three non-WNT lines.
                    Retezec.Append("0") 'PozycjaZapisu
                    Retezec.Append("|")
                    Retezec.Append("MA") 'StronaZapisu

                    Retezec.Append("|")
                    Retezec.Append("")
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).KontaktID) 'IdKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Zkratkakontakt, 1, 30)) 'NazwaSkroconaKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Firma.Trim, 1, 100)) 'NazwaPelnaKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(PrijateFaktury.Item(FakturyCount).Dic) 'NipKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Ulice.Trim, 1, 50)) 'UlicaKontrahenta
                    Retezec.Append("|")
                    Retezec.Append("") 'NrDomuKontrahenta
                    Retezec.Append("|")
                    Retezec.Append("") 'NrMieszkaniaKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Psc.Trim, 1, 10)) 'KodPocztowyKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Mesto.Trim, 1, 50)) 'MiejscowoscKontrahenta
                    Retezec.Append("|")
                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).ZkratkaStat.Trim, 1, 10)) 'KodKrajuKontrahenta

                    Retezec.Append("|")


                    ' Ends the header line before the two detail lines are appended.
                    Retezec.Append(vbNewLine)


                    ' Two detail lines follow. Case 0 writes the VAT amount DphZakladni and case 1
                    ' writes the base ZakladDphZakladni, both on the WN side. Unlike the WNT
                    ' branch, both amounts come from the stored document values rather than being
                    ' computed.
                    For ZvlastniPolozky As Integer = 0 To 1

                        Retezec.Append("")
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataDokumentu
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Plneni.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Splatnost.ToString("yyyy-MM-dd").Trim)
                        Retezec.Append("|")


                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50))
                        Retezec.Append("|")

                        Retezec.Append("")
                        Retezec.Append("|")
                        Retezec.Append("")
                        Retezec.Append("|")

                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'TrescDokumentu
                        Retezec.Append("|")
                        Retezec.Append("FVZT") 'Typ dokumentu
                        Retezec.Append("|")
                        Retezec.Append("Faktura zakupu towarów") 'rodzaj dokumentu
                        Retezec.Append("|")
                        Retezec.Append("RZ") 'TypRejestru
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Datum.ToString("yyyy-MM-dd").Trim) 'DataOkresuRejestru
                        Retezec.Append("|")


                        Select Case ZvlastniPolozky

                            ' The VAT line posts to KontoMAVatPrijate and carries the whole-number
                            ' rate.
                            Case 0

                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).DphZakladni, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).DphZakladniZ, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append(CInt(PrijateFaktury.Item(FakturyCount).SazbaDphZakladni).ToString)
                                Retezec.Append("|")
                                'KontoZapisu
                                Retezec.Append(Settings.Export.Symfonia.Shared.KontoMAVatPrijate)
                                Retezec.Append("|")
                                Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                Retezec.Append("|")
                                Retezec.Append("0") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("WN") 'StronaZapisu

                                Retezec.Append("|")

                            ' The base line's account depends on both currency and country, and
                            ' its description can be replaced by a configured text.
                            Case 1

                                'Kwota PLN zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).ZakladDphZakladni, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'Kwota WAL zapisu
                                Retezec.Append(UtilsNumeric.Round(PrijateFaktury.Item(FakturyCount).ZakladDphZakladniZ, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene)
                                Retezec.Append("|")
                                'WalutaZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Mena)
                                Retezec.Append("|")
                                'KursWalutyZapisu
                                Retezec.Append(PrijateFaktury.Item(FakturyCount).Kurz)
                                Retezec.Append("|")
                                'StawkaVAT
                                Retezec.Append(CInt(PrijateFaktury.Item(FakturyCount).SazbaDphZakladni).ToString)
                                Retezec.Append("|")
                                'KontoZapisu
                                If PrijateFaktury.Item(FakturyCount).Mena = "EUR" Or PrijateFaktury.Item(FakturyCount).Mena = "USD" Then
                                    If PrijateFaktury.Item(FakturyCount).ZkratkaStat = "PL" Then
                                        Retezec.Append(Settings.Export.Symfonia.Shared.KontoMAPrijate)
                                    Else
                                        Retezec.Append(Settings.Export.Symfonia.Shared.KontoMAZahranicniPrijate)

                                    End If
                                Else
                                    Retezec.Append(Settings.Export.Symfonia.Shared.KontoMAPrijate)

                                End If
                                Retezec.Append("|")
                                'Polozkova Faktura
                                If PrijateFaktury.Item(FakturyCount).TypPolozky = Settings.Export.Symfonia.Shared.KontoMATransportID Or PrijateFaktury.Item(FakturyCount).TypPolozky = Settings.Export.Symfonia.Shared.KontoMALogisticID Or PrijateFaktury.Item(FakturyCount).TypPolozky = Settings.Export.Symfonia.Shared.KontoMASamochodID Then
                                    Retezec.Append(Settings.Export.Symfonia.Shared.TrescOpis) 'OpisZapisu
                                Else
                                    Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Doklad.Trim, 1, 50)) 'OpisZapisu
                                End If
                                Retezec.Append("|")
                                Retezec.Append("0") 'PozycjaZapisu
                                Retezec.Append("|")
                                Retezec.Append("WN") 'StronaZapisu

                                Retezec.Append("|")

                        End Select
                        ' RodzajZapisu stays empty, and the contractor columns repeat so each line
                        ' stands on its own.
                        Retezec.Append("")
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).KontaktID) 'IdKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Zkratkakontakt, 1, 30)) 'NazwaSkroconaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Firma.Trim, 1, 100)) 'NazwaPelnaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(PrijateFaktury.Item(FakturyCount).Dic) 'NipKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Ulice.Trim, 1, 50)) 'UlicaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append("") 'NrDomuKontrahenta
                        Retezec.Append("|")
                        Retezec.Append("") 'NrMieszkaniaKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Psc.Trim, 1, 10)) 'KodPocztowyKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).Mesto.Trim, 1, 50)) 'MiejscowoscKontrahenta
                        Retezec.Append("|")
                        Retezec.Append(Mid(PrijateFaktury.Item(FakturyCount).ZkratkaStat.Trim, 1, 10)) 'KodKrajuKontrahenta
                        Retezec.Append("|")


                        Retezec.Append(vbNewLine)


                    Next

                End If

            Next

            ' StreamWriter(File) creates the file or overwrites an existing one, and writes UTF-8
            ' without a byte-order mark.
            Dim SW As New System.IO.StreamWriter(File)

            SW.Write(Retezec.ToString)

            ' Close flushes the buffered text to disk; until then the file may be empty or
            ' incomplete.
            SW.Close()

            ' Reached only when every step above has succeeded.
            RaiseEvent WorkCompleted()

            ' A successful response carries an empty message.
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")


        Catch ex As Exception

            ' ex.ToString includes the exception type, message and stack trace, so the caller
            ' receives full detail as text. WorkCompleted is not raised on this path.
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)

        End Try


    End Function

    ''' <summary>
    ''' Sums Cena_Celkem_PoSleve_Cizi over all items of document ID, multiplies that sum and VatEur
    ''' each by Kurz, rounds each product separately with UtilsNumeric.Round, and adds the two.
    ''' Example: items 10 and 20 with Kurz 4.5 give 135, and VatEur 6.9 gives 31.05, so the result
    ''' is 166.05 when no further rounding applies.
    ''' </summary>
    Private Function GetHeaderPriceInvoicePLN(ByVal ID As Integer, ByVal Kurz As Double, ByVal VatEur As Double) As Double

        Dim PriceHead As Double

        ' Runs on the shared connection, so no other reader may be open on it. The reader is
        ' closed before the function returns.
        Dim SQLComDok As New SqlCommand
        SQLComDok.Connection = Database.Connection
        ' Only Cena_Celkem_PoSleve_Cizi is read from the five selected columns. ID is an Integer,
        ' so the concatenated text is always a plain number.
        SQLComDok.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim SqlReadDok As SqlDataReader = SQLComDok.ExecuteReader

        While SqlReadDok.Read

            ' PriceHead starts at 0, so a document with no items yields only the VAT part. Each
            ' value passes through Trim and CDbl, so a NULL or non-numeric price throws to the
            ' caller.
            PriceHead += CDbl(Trim(SqlReadDok("Cena_Celkem_PoSleve_Cizi")))

        End While
        SqlReadDok.Close()

        ' Assigning to the function name sets the return value.
        GetHeaderPriceInvoicePLN = UtilsNumeric.Round(PriceHead * Kurz, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene + UtilsNumeric.Round(VatEur * Kurz, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene


    End Function

    ''' <summary>
    ''' Net variant with no VAT part. It rounds the raw item sum first, then multiplies by Kurz and
    ''' rounds again, so the rate applies to the already rounded sum.
    ''' </summary>
    Private Function GetHeaderPriceInvoicePLNNetto(ByVal ID As Integer, ByVal Kurz As Double) As Double

        Dim PriceHead As Double

        Dim SQLComDok As New SqlCommand
        SQLComDok.Connection = Database.Connection
        SQLComDok.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim SqlReadDok As SqlDataReader = SQLComDok.ExecuteReader

        While SqlReadDok.Read

            PriceHead += CDbl(Trim(SqlReadDok("Cena_Celkem_PoSleve_Cizi")))

        End While
        SqlReadDok.Close()

        ' Worked example: a sum of 30 with Kurz 4.5 gives 135 after the second rounding. Two
        ' rounding steps can differ by a cent from rounding the product once.
        GetHeaderPriceInvoicePLNNetto = UtilsNumeric.Round(UtilsNumeric.Round(PriceHead, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene * Kurz, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene


    End Function

    ''' <summary>
    ''' Currency net total with no rate applied. Each item is rounded before it is added and the sum
    ''' is rounded once more, so the result matches the sum of the rounded item prices as the
    ''' invoice shows them.
    ''' </summary>
    Private Function GetHeaderPriceInvoiceEURNetto(ByVal ID As Integer) As Double

        Dim PriceHead As Double

        Dim SQLComDok As New SqlCommand
        SQLComDok.Connection = Database.Connection
        SQLComDok.CommandText = "select Cena_Celkem_PoSleve,Cena_Celkem_PoSleve_Cizi,DPHSazba,Kurz,ID_Typ from DOKLADY_Polozky where id_doklad = " & ID
        Dim SqlReadDok As SqlDataReader = SQLComDok.ExecuteReader

        While SqlReadDok.Read

            ' Rounding per item means, for example, three items of 0.333 add up as three
            ' separately rounded values rather than as 0.999 rounded once.
            PriceHead += UtilsNumeric.Round(CDbl(Trim(SqlReadDok("Cena_Celkem_PoSleve_Cizi"))), Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene

        End While
        SqlReadDok.Close()

        ' The final rounding catches any binary floating-point remainder left by adding the
        ' rounded items.
        GetHeaderPriceInvoiceEURNetto = UtilsNumeric.Round(PriceHead, Utils.Enums.RoundStyle.Cislo, Utils.Enums.RoundType._2des).Cislo_Zaokrouhlene


    End Function

End Class
End Namespace
