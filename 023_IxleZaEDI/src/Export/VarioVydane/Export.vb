' Exports issued documents of kinds 1, 6 and 8 with ID_TypDokladu 2 from the SQL Server database
' into a newly created Access (Jet) database file. ExportToMDB works in three passes that it
' reports through OnProgress. It first reads one header row per document into a Faktury
' collection, then loads each document's VAT breakdown rows from DOKLADY_DPH into that document's
' Polozky, and finally creates the MDB with four tables and writes one header row per document and
' one item row per VAT row. Invoices go to Doklady and Polozky_dokladu, and corrective documents
' go to Doklady_Dobropisy and Polozky_dokladu_Dobropisy. The caller can stop the work through
' OnCheckCancel, and exceptions raised inside the Try come back in an ExportResponse instead of
' being thrown.
Imports IxleZa.EDI.Export.Export
Imports System.Text
Imports ADOX
Imports System.Data.OleDb
Imports Class_Logic_Tier
Imports Core.Utils.Utils
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Database
Imports System.IO
Imports Core.Utils.UtilsNumeric

Namespace Export.VarioVydane
''' <summary>
''' Holds no state between calls: every collection, builder and connection lives in ExportToMDB's
''' locals, and the class only adds the three events that let a caller watch and steer a running
''' export.
''' </summary>
Public Class Export
    ''' <summary>
    ''' ExportToMDB always passes 4 as TotalSteps and 1, 2 or 3 as TotalStepsIndex for its phases.
    ''' StepMax and StepValue describe progress inside a phase, for example docs.Count and the
    ''' one-based position of the current document.
    ''' </summary>
    Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    ''' <summary>
    ''' Raised with the local cancel variable by reference. A handler that sets it True makes the
    ''' method return at its next check, which comes after each document header is read and after
    ''' each item row is inserted.
    ''' </summary>
    Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised at the normal end and in the Catch block, but not on either cancel return. A caller
    ''' waiting for it must also handle the response that is returned after a cancel.
    ''' </summary>
    Event WorkCompleted()

    ''' <summary>
    ''' IDStredisko values above -1 restrict the export to that centre, and -1 or lower exports
    ''' every centre. File is the path of the MDB to create. DokladOd, when it is not empty,
    ''' switches the filter from the date range to a document-number range.
    ''' </summary>
    Public Function ExportToMDB(ByVal IDStredisko As Integer, ByVal File As String, ByVal DruhDokladu As Enums.Druhy, Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing, Optional ByVal DokladOd As String = "", Optional ByVal DokladDo As String = "") As ExportResponse

        ' Raised before the Try block, so an exception thrown by a handler here leaves the method
        ' instead of becoming a failed ExportResponse.
        RaiseEvent OnProgress(4, 1, "Export dokladů", 2, 1, "Inicializace dat")
        ' Stays empty and is passed unchanged into every Faktura, the same as datumDokladuString
        ' below.
        Dim balancecurrencyKurz As String = ""
        '----------------------------
        'Pokus na utvareni SQL dotazu
        '-------------------------------
        Dim dobropis As Boolean = False

        ' One flag serves every OnCheckCancel raise. Once a handler sets it True, the very next
        ' check returns.
        Dim cancel As Boolean = False

        '----------------------------------------------------------
        'Lokalni promenne vyuzivane pro export dat do metadatabaze
        '-------------------------------------------------------
        Dim AdoCat As ADOX.Catalog
        ' dr and connOle start as Nothing so the Finally block can tell whether they were ever
        ' opened before it closes them.
        Dim connOle As System.Data.OleDb.OleDbConnection = Nothing
        Dim sqlCmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim sqlCmdPol As SqlClient.SqlCommand

        Dim ppol As Integer
        ' Relies on the Integer default of 0 for the first document and is reset to 0 after each
        ' document, so item numbers restart at 1 in every document.
        Dim cisloPolozky As Integer
        Dim SqlWhere As String
        Dim SqlSelect As String
        Dim MdbDabase As String
        Dim MdbTableFakturyName As String
        Dim MdbTableFakturyDoDobropisyName As String
        Dim MdbTableFakturyPolozkyName As String
        Dim MdbTableFakturyPolozkyDoDobropisyName As String
        Dim tableDokladyPol As DataTable

        Dim docs As Faktury
        Dim datumString As String
        Dim cestaString As String
        Dim datumDokladuString As String

        Dim DokladExportBuilder As StringBuilder
        Dim DokladDobropisBuilder As StringBuilder

        Dim mJedenRadekString As StringBuilder


        ' The Banker style with two decimals is requested for the header amounts and the exchange
        ' rate. The VAT rates pdph1 and pdph2, and the breakdown values stored in Polozka, are
        ' converted without this rounding.
        Dim Rounding As Core.Utils.Enums.RoundStyle = Core.Utils.Enums.RoundStyle.Banker
        Dim RoundType As Core.Utils.Enums.RoundType = Core.Utils.Enums.RoundType.Zaokrouhleni2Decimal

        ' Everything from the query to the last insert runs inside this block, so a failure at any
        ' step becomes ExportResponse(False, ...) and the Finally block still closes the reader
        ' and the MDB connection.
        Try

            '/////////////////////////////////
            'nacteni dat z databaze
            '//////////////////////////////////////////
            'POZNAMKA: nezapominat ze v ADO.NET neni desetinnej oddelovac podle culture info..proto replace

            SqlSelect = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=1),0.00) " & _
                        "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=2),0.00) " & _
                        "DECLARE @Sazba1B decimal(18,2) ; SET @Sazba1B =  isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=4),0.00) " & _
                        "DECLARE @Sazba2B decimal(18,2) ; SET @Sazba2B = isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=5),0.00) " & _
                        "SELECT * FROM ( " & _
                        "select " & _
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
                        "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) AND DOKLADY.StornoDoklad = 0 THEN 'issuedInvoice' WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) AND DOKLADY.StornoDoklad = 1 THEN " & IIf(dobropis = True, "'issuedCreditNotice'", "'issuedCorrectiveTax'") & " WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(dobropis = True, "'issuedCreditNotice'", "'issuedCorrectiveTax'") & " ELSE '--' END as typ, " & _
                        "CASE WHEN (DOKLADY.ID_DruhDokladu = 1 OR DOKLADY.ID_DruhDokladu = 6) THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.StornoDoklad = 1 THEN 'Fakturujeme Vám zboží a služby dle Vaší objednávky' WHEN DOKLADY.ID_DruhDokladu = 8 THEN " & IIf(dobropis = True, "'Dobropis k daňovému dokladu'", "'Fakturujeme Vám zboží a služby dle Vaší objednávky'") & " ELSE '--' END as typtext, " & _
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
                        "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'cash' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'draft' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'creditcard' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'advance' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'postal' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'delivery' ELSE 'cash' END as sposobuhrady, " & _
                        "1 as zmenaid, " & _
                        "isnull(region.ID,0) as cleneniDPH, " & _
                        "isnull(SYSTEM_Kontakty.DIC_2,'') as icDph " & _
                        "FROM Doklady " & _
                        "Left Join " & _
                        "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 OR Sazba=@Sazba1B GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " & _
                        "Left Join " & _
                        "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2 OR Sazba=@Sazba2B GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " & _
                        "Left Join " & _
                        "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " & _
                        "Left Join " & _
                        "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & _
                        "Left Join " & _
                        "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " & _
                        "Left Join " & _
                        "DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID	" & _
                        "Left join " & _
                        "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                        "Left join " & _
                        "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " & _
                        "WHERE ID_TypDokladu=2 AND (ID_DruhDokladu = 1 OR ID_DruhDokladu = 8 OR ID_DruhDokladu= 6 ) " & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & _
                        " ) DTBL "

            ' DokladOd alone chooses the mode. When it holds text, DatumOd and DatumDo are
            ' ignored. Both WHERE variants filter the derived table DTBL, so they use its column
            ' aliases instead of the DOKLADY column names.
            If DokladOd <> "" Then
                ' Compares cislo with the two string parameters bound further down. Only this mode
                ' adds an ORDER BY, so the date mode returns rows in whatever order the server
                ' produces.
                SqlWhere = "WHERE cislo >= @DokladOd AND cislo <=@DokladDo " & "order by cislo asc "
            Else
                ' The dates are formatted as dd.MM.yyyy, with 00:00:00 added to the start and
                ' 23:59:59 to the end, so both boundary days are included in full. If the optional
                ' dates are omitted, Nothing becomes Date's minimum value, and that value is what
                ' gets formatted into the text.
                SqlWhere = "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
            End If
            ' The filter is appended after the closing " ) DTBL ", which is why it can refer to
            ' computed columns such as cislo and datum.
            SqlSelect &= SqlWhere

            '//////////////////////////////////
            'Nastaveni vzhledu exportnich dat
            '///////////////////////////////////////////           

            ppol = 0
            ' These values are never filled in later; they reach each Faktura as empty strings.
            datumDokladuString = ""
            cestaString = ""
            datumString = ""

            '//////////////////////////////////////////////////
            'nacteni dokladu
            '/////////////////////////////////////////////////////////////////////
            docs = New Faktury()
            ' Connection is not declared in this file and is never opened here, so it must already
            ' be open when the method is called, or ExecuteReader throws and the export ends in
            ' the Catch block.
            sqlCmd = New SqlClient.SqlCommand(SqlSelect, Connection)
            ' The parameters are bound only in number-range mode, because only that WHERE variant
            ' refers to them. Both values are trimmed before they are bound.
            If DokladOd <> "" Then
                sqlCmd.Parameters.AddWithValue("@DokladOd", Trim(DokladOd))
                sqlCmd.Parameters.AddWithValue("@DokladDo", Trim(DokladDo))
            End If
            ' The reader stays open for the rest of the method and is closed only in the Finally
            ' block.
            dr = sqlCmd.ExecuteReader()

            ' Each row becomes one Faktura, with arguments in the constructor's positional order.
            ' Text columns are joined with "" so that DBNull becomes an empty string before Trim.
            ' IDs pass through Val and CInt, so an empty value gives 0. Amounts pass through
            ' cSysnum and then Round.
            While dr.Read
                ' CDate is applied directly to fakturazmena, datum and vytvorenie, so a NULL Datum
                ' or Datum_Vytvoreni raises an exception that ends the export. datumsplatnosti and
                ' datumdodania are safe from NULL only because the query falls back to
                ' Datum_Vytvoreni for them.
                docs.Add(New Faktura(Trim(dr.Item("nazevodb") & ""),
                                     Trim(dr.Item("uliceodb") & ""),
                                     Trim(dr.Item("mestoodb") & ""),
                                     Trim(dr.Item("pscodb") & ""),
                                     Trim(dr.Item("statodb") & ""),
                                     Trim(dr.Item("icoodb") & ""),
                                     Trim(dr.Item("dicodb") & ""),
                                     Trim(dr.Item("nazevprj") & ""),
                                     Trim(dr.Item("uliceprj") & ""),
                                     Trim(dr.Item("mestoprj") & ""),
                                     Trim(dr.Item("pscprj") & ""),
                                     Round(cSysnum(Trim(dr.Item("kurzmena") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Trim(dr.Item("poznamka") & ""),
                                     Round(cSysnum(Trim(dr.Item("castkazaokrouhleni") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("castkacizi") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     CDate(dr.Item("fakturazmena")),
                                     CInt(Val(dr.Item("ID") & "")),
                                     Trim(dr.Item("text") & ""),
                                     Trim(dr.Item("pz") & ""),
                                     Trim(dr.Item("zauctovana") & ""),
                                     Round(cSysnum(Trim(dr.Item("kuhradecm") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("kuhrade") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cena") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenasdph1") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenadph1") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenabezdph1") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenasdph2") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenadph2") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     Round(cSysnum(Trim(dr.Item("cenabezdph2") & "")), Rounding, RoundType).Cislo_Zaokrouhlene,
                                     cSysnum(Trim(dr.Item("pdph1") & "")),
                                     cSysnum(Trim(dr.Item("pdph2") & "")),
                                     Trim(dr.Item("menacizi") & ""),
                                     CInt(Val(dr.Item("firmaid") & "")),
                                     CInt(Val(dr.Item("firucet") & "")),
                                     Trim(dr.Item("sposobdopravy") & ""),
                                     Trim(dr.Item("sposobuhrady") & ""),
                                     CDate(dr.Item("datumsplatnosti")),
                                     CDate(dr.Item("datumdodania")),
                                     CDate(Trim(dr.Item("datum") & "")),
                                     Trim(dr.Item("ksymbol") & ""),
                                     Trim(dr.Item("vsymbol") & ""),
                                     Trim(dr.Item("cislo") & ""),
                                     Trim(dr.Item("typ") & ""),
                                     Trim(dr.Item("typtext") & ""),
                                     CDate(Trim(dr.Item("vytvorenie") & "")),
                                     Trim(datumDokladuString & ""),
                                     Trim(balancecurrencyKurz & ""),
                                     Trim(dr.Item("cleneniDPH") & ""),
                                     Trim(dr.Item("icDph") & "")))

                ' Checked once per document read, before the MDB file exists. A cancel here
                ' therefore leaves nothing on disk.
                RaiseEvent OnCheckCancel(cancel)
                If cancel Then
                    ' The response carries True, just as on success, so callers tell a cancel
                    ' apart only by this message text. The Finally block still closes dr.
                    Return New ExportResponse(True, "Export přerušen uživatelem.")
                End If
            End While

            '---------------------------------------------------------------------------
            '-------- Doklady --------------------------------------
            '----------------------------------------------------------------------
            'nacteni rozpisu DPH k dokladum
            sqlCmdPol = New SqlClient.SqlCommand()
            ' One command object is reused for every per-document query; only its CommandText
            ' changes on each pass.
            sqlCmdPol.Connection = Connection
            ppol = 0

            ' Phase two: attaches the VAT breakdown rows to each Faktura already held in memory
            ' before any MDB work starts.
            For Each val As Faktura In docs.Colection
                ppol += 1
                ' StepMax is docs.Count and StepValue is ppol, which is reset to 0 above, so the
                ' values shown run from 1 to the number of documents.
                RaiseEvent OnProgress(4, 2, "Export dokladů", docs.Count, ppol, "Inicializace dat")

                ' FakturaID is an Integer, so it is concatenated without quotes. The a_Ciselnik
                ' join is keyed on ID_Mena_Cizi and aliased Mena, so MenaCizi holds the
                ' foreign-currency code. A document without DOKLADY_DPH rows gets an empty Polozky
                ' and later has no item rows.
                sqlCmdPol.CommandText = "select Doklady_Dph.*, DOKLADY.Kurz2 as Kurz2 , DOKLADY.Mena, DOKLADY.ID_Mena_Cizi as IDMenaCizi, Mena.Val_2 as MenaCizi  from DOKLADY_DPH left join DOKLADY on Doklady.ID = DOKLADY_DPH.ID_Doklad left join a_Ciselnik Mena on Mena.ID = DOKLADY.ID_Mena_Cizi where DOKLADY_DPH.ID_Doklad = " & val.FakturaID
                ' A new reader opens on the shared Connection for each document. It must be closed
                ' before the next ExecuteReader runs.
                Dim dr3 As SqlClient.SqlDataReader = sqlCmdPol.ExecuteReader()

                While dr3.Read
                    ' CInt turns the rate into an Integer, for example 21.00 into 21, which is
                    ' what the later Select Case on pol.Sazba compares. CInt rounds halves to the
                    ' even number, so a rate of 12.5 would become 12.
                    val.Polozky.Add(New Polozka(CInt(cSysnum(Trim(dr3.Item("Sazba") & ""))), _
                                   cSysnum(Trim(dr3.Item("Zaklad") & "")),
                                   cSysnum(Trim(dr3.Item("Dan") & "")),
                                   cSysnum(Trim(dr3.Item("SDani") & "")),
                                   cSysnum(Trim(dr3.Item("Zaklad_Cizi") & "")),
                                   cSysnum(Trim(dr3.Item("Dan_Cizi") & "")),
                                   cSysnum(Trim(dr3.Item("SDani_Cizi") & "")),
                                   cSysnum(Trim(dr3.Item("Kurz2") & "")),
                                   Trim(dr3.Item("IDMenaCizi") & ""),
                                   Trim(dr3.Item("MenaCizi") & "")
                                   ))

                End While
                ' Closing the reader here frees the connection for the next document's query.
                dr3.Close()

            Next


            ' File is used as is for both the ADOX catalog and the OLE DB connection, so it must
            ' be a full path to a file that does not exist yet.
            MdbDabase = File
            MdbTableFakturyName = "Doklady"
            MdbTableFakturyDoDobropisyName = "Doklady_Dobropisy"
            MdbTableFakturyPolozkyName = "Doklady_polozky"
            MdbTableFakturyPolozkyDoDobropisyName = "Doklady_polozky_Dobropisy"

            '////////////////////////////////////////////////////
            'vytvoreni metadatabaze + tabulky
            '/////////////////////////////////////////////////////////////////////
            AdoCat = New ADOX.Catalog
            ' Creates a new, empty Jet database at the path. If a file already exists there, ADOX
            ' raises an error and the export ends in the Catch block before any table is written.
            AdoCat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MdbDabase & ";Jet OLEDB:Engine Type=5")
            ' Closes the catalog's own connection so the file can be opened separately through
            ' OleDbConnection below.
            AdoCat.ActiveConnection.Close()


            '///////////////////////////
            'kontrola vytvoreni databaze
            '///////////////////////////////////////////////////////////////

            connOle = New OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & MdbDabase)
            ' This connection carries every CREATE TABLE and INSERT that follows, and the Finally
            ' block closes it.
            connOle.Open()

            tableDokladyPol = connOle.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, MdbTableFakturyName, "TABLE"})


            '///////////////////////////////////////////////////////////////
            'Vytvareni tabulky v metadatabazi pro doklady a polozky faktur
            '///////////////////////////////////////////////////////////////


            Dim cmd As OleDbCommand

            ' The header table for invoices. Its column names must match the column list of the
            ' INSERT statements below, because each statement names every column explicitly.
            cmd = New OleDbCommand("CREATE TABLE Doklady ( Cislo_dokladu text(30), Doklad text(30), Typ_dokladu text(2), Variabilni_symbol text(30), Kniha text(30), Komentar text(100), [Text] text(255), Datum datetime, Rok numeric, Datum_zdanitelneho_plneni datetime, Datum_splatnosti datetime, Datum_ucetniho_pripadu datetime, Zpusob_uhrady text(30), Konstatni_symbol text(10), PV numeric, Celkem_bez_DPH money, Celkem_s_DPH money, Zaokrouhleni money, Pozadovana_zaloha money, Uhrazena_zaloha money, Celkem money, Uhrazeno money, Zbyva_uhradit money, Celkem_bez_DPH_m money, Celkem_s_DPH_m money, Zaokrouhleni_m money, Pozadovana_zaloha_m money, Uhrazena_zaloha_m money, Celkem_m money, Uhrazeno_m money, Zbyva_uhradit_m money, Kurs numeric, Mnozstvi_meny numeric, Mena text(10), Zadano_v_Kc numeric, Konto_dokladu text(20), Stredisko_dokladu text(30), Zaokrouhlovat_DPH numeric, Zaokrouhlovat_soucet numeric, Urok numeric, Vyvoz numeric, Firma text(30), Nazev_firmy text(100), Jmeno text(60), Adresa text(200), Adresa_2 text(200), ICO text(20), DIC text(20), Banka text(50), Pobocka text(50), Cislo_uctu text(20), Kod_banky text(4), Specificky_symbol text(20), IBAN text(34), Referent text(30), Zobrazit text(20), Cislo_celniho_pripadu text(30), Udaj_1 text(100), Udaj_2 text(100), Prilohy numeric, Splatnost_dni numeric, Cenik text(30), Sleva text(30), Doprava text(30), Objednavky text(120), Dodat_najednou numeric, Sablona text(30), Kategorie text(255), Skladovy_doklad text(30), Text_dokladu text(30), Poznamky text(255), Datum_aktualizace datetime, Stav_dokladu text(20), Misto_plneni text(10), Telefon text(40), E_mail text(50), Hotovost money, Hotovost_m money, Kurs_pohledavky money, Adresa_sidlo text(200), Adresa_zbozi_dorucit text(200), ZXID_doklad numeric  )", connOle)
            cmd.ExecuteNonQuery()

            ' Uses the same schema as Doklady, so corrective documents can be written with the
            ' same column list and only a different table name.
            cmd.CommandText = "CREATE TABLE Doklady_Dobropisy ( Cislo_dokladu text(30), Doklad text(30), Typ_dokladu text(2), Variabilni_symbol text(30), Kniha text(30), Komentar text(100), [Text] text(255), Datum datetime, Rok numeric, Datum_zdanitelneho_plneni datetime, Datum_splatnosti datetime, Datum_ucetniho_pripadu datetime, Zpusob_uhrady text(30), Konstatni_symbol text(10), PV numeric, Celkem_bez_DPH money, Celkem_s_DPH money, Zaokrouhleni money, Pozadovana_zaloha money, Uhrazena_zaloha money, Celkem money, Uhrazeno money, Zbyva_uhradit money, Celkem_bez_DPH_m money, Celkem_s_DPH_m money, Zaokrouhleni_m money, Pozadovana_zaloha_m money, Uhrazena_zaloha_m money, Celkem_m money, Uhrazeno_m money, Zbyva_uhradit_m money, Kurs numeric, Mnozstvi_meny numeric, Mena text(10), Zadano_v_Kc numeric, Konto_dokladu text(20), Stredisko_dokladu text(30), Zaokrouhlovat_DPH numeric, Zaokrouhlovat_soucet numeric, Urok numeric, Vyvoz numeric, Firma text(30), Nazev_firmy text(100), Jmeno text(60), Adresa text(200), Adresa_2 text(200), ICO text(20), DIC text(20), Banka text(50), Pobocka text(50), Cislo_uctu text(20), Kod_banky text(4), Specificky_symbol text(20), IBAN text(34), Referent text(30), Zobrazit text(20), Cislo_celniho_pripadu text(30), Udaj_1 text(100), Udaj_2 text(100), Prilohy numeric, Splatnost_dni numeric, Cenik text(30), Sleva text(30), Doprava text(30), Objednavky text(120), Dodat_najednou numeric, Sablona text(30), Kategorie text(255), Skladovy_doklad text(30), Text_dokladu text(30), Poznamky text(255), Datum_aktualizace datetime, Stav_dokladu text(20), Misto_plneni text(10), Telefon text(40), E_mail text(50), Hotovost money, Hotovost_m money, Kurs_pohledavky money, Adresa_sidlo text(200), Adresa_zbozi_dorucit text(200), ZXID_doklad numeric  )"
            cmd.ExecuteNonQuery()

            ' The item table for invoices. Each row written here stands for one VAT breakdown row,
            ' not a goods line.
            cmd.CommandText = "CREATE TABLE [Polozky_dokladu] ( Polozka_dokladu numeric, Cislo_dokladu text(30), Popis text(125), Cislo text(30), Mnozstvi numeric, Jednotky text(10), Cena_za_jednotku money, Cena_bez_DPH money, DPH_celkem money, Spotrebni_dan_celkem money, Srazkova_dan_celkem money, Cena_s_DPH money, Kursovy_rozdil money, Cena_za_jednotku_m money, Cena_bez_DPH_m money, DPH_celkem_m  money, Spotrebni_dan_celkem_m  money, Srazkova_dan_celkem_m  money, Cena_s_DPH_m  money, Kursovy_rozdil_m  money, Sazba_DPH numeric, Sazba_SD money, Sazba_SRD numeric, Sleva_polozky numeric, Zdanitelne_plneni text(20), CisloUctu text(34), KodBanky text(4), VariabilniSymbol text(30), KonstantniSymbol text(10), Poznamka_polozky text(255), Sklad text(30), Cilovy_sklad text(30), Produkt text(30), Stav text(30), Zakazka text(30), Souvisejici_doklad text(30), SkladovyDoklad text(30), Polozka_SD numeric, Predkontace text(30), Stredisko text(61), Datum_dodani datetime, Skupina text(30), Cena_zakladni money, Cena_zakladni_m money, Predpoklad_porizovaci_cena money, Predpoklad_porizovaci_cena_m money, Datum_aktualizace datetime, Druh_kursoveho_rozdilu numeric, Mena_polozky text(5), Polozka_zakazky numeric, ZXID_polozka_dokladu numeric ) "
            cmd.ExecuteNonQuery()

            ' Has the same schema as Polozky_dokladu and receives the items of issuedCorrectiveTax
            ' documents.
            cmd.CommandText = "CREATE TABLE [Polozky_dokladu_Dobropisy] ( Polozka_dokladu numeric, Cislo_dokladu text(30), Popis text(125), Cislo text(30), Mnozstvi numeric, Jednotky text(10), Cena_za_jednotku money, Cena_bez_DPH money, DPH_celkem money, Spotrebni_dan_celkem money, Srazkova_dan_celkem money, Cena_s_DPH money, Kursovy_rozdil money, Cena_za_jednotku_m money, Cena_bez_DPH_m money, DPH_celkem_m  money, Spotrebni_dan_celkem_m  money, Srazkova_dan_celkem_m  money, Cena_s_DPH_m  money, Kursovy_rozdil_m  money, Sazba_DPH numeric, Sazba_SD money, Sazba_SRD numeric, Sleva_polozky numeric, Zdanitelne_plneni text(20), CisloUctu text(34), KodBanky text(4), VariabilniSymbol text(30), KonstantniSymbol text(10), Poznamka_polozky text(255), Sklad text(30), Cilovy_sklad text(30), Produkt text(30), Stav text(30), Zakazka text(30), Souvisejici_doklad text(30), SkladovyDoklad text(30), Polozka_SD numeric, Predkontace text(30), Stredisko text(61), Datum_dodani datetime, Skupina text(30), Cena_zakladni money, Cena_zakladni_m money, Predpoklad_porizovaci_cena money, Predpoklad_porizovaci_cena_m money, Datum_aktualizace datetime, Druh_kursoveho_rozdilu numeric, Mena_polozky text(5), Polozka_zakazky numeric, ZXID_polozka_dokladu numeric ) "
            cmd.ExecuteNonQuery()

            '//////////////////////////////////////////////////////////////////
            'Nastaveni nutnych promennych pro naplneni databaze
            '//////////////////////////////////////////////////////////////////////////
            DokladExportBuilder = New StringBuilder()
            ' mJedenRadekString holds the name of the target item table for the current item, and
            ' tmpBuilder holds the Zdanitelne_plneni text. DokladExportBuilder is cleared after
            ' every execution, so it only ever holds a single statement.
            mJedenRadekString = New StringBuilder()
            DokladDobropisBuilder = New StringBuilder()
            Dim tmpBuilder As New StringBuilder

            '//////////////////////////////////////////////////////////////
            'naplneni tabulek metadatabaze
            '////////////////////////////////////////////////////////////////////////
            For i As Integer = 1 To docs.Count

                ' Phase three. docs is indexed from 1 to Count, so Item is used here as a
                ' one-based accessor.
                RaiseEvent OnProgress(4, 3, "Export dokladů", docs.Count, i, "Generování exportního souboru")

                'tvorba insert stringu dokladu
                Select Case docs.Item(i).TypFaktury
                    ' TypFaktury comes from the query column typ. Non-storno documents of kind 1
                    ' or 6 are issuedInvoice. Storno documents of kind 1 or 6 and all documents of
                    ' kind 8 are issuedCorrectiveTax, because dobropis is False when the query is
                    ' built, so issuedCreditNotice never occurs.
                    Case "issuedInvoice"

                        ' Builds the invoice header with 'Faktura' and 'FV', a PV of -1, and
                        ' 'Tuzemsko' as Misto_plneni. Text values have their quotes doubled so
                        ' they fit inside SQL literals. The domestic totals are copied into the _m
                        ' columns too, with advances and Uhrazeno set to 0. For example, a
                        ' CenaCelkem of 1210,5 under a comma culture becomes 1210.5 in
                        ' Celkem_s_DPH, Celkem, Zbyva_uhradit and their _m copies.
                        DokladExportBuilder.Append("insert into Doklady" & _
                        " ( Cislo_dokladu, Doklad, Typ_dokladu , Variabilni_symbol , Kniha , Komentar , [Text] , Datum , Rok , " & _
                        "Datum_zdanitelneho_plneni , Datum_splatnosti , Datum_ucetniho_pripadu , Zpusob_uhrady , " & _
                        "Konstatni_symbol , PV , Celkem_bez_DPH , Celkem_s_DPH , Zaokrouhleni , Pozadovana_zaloha , " & _
                        "Uhrazena_zaloha , Celkem , Uhrazeno , Zbyva_uhradit , Celkem_bez_DPH_m , Celkem_s_DPH_m , Zaokrouhleni_m , " & _
                        " Pozadovana_zaloha_m , Uhrazena_zaloha_m , Celkem_m , Uhrazeno_m , Zbyva_uhradit_m , Kurs , Mnozstvi_meny , " & _
                        "Mena , Zadano_v_Kc , Konto_dokladu , Stredisko_dokladu , Zaokrouhlovat_DPH , Zaokrouhlovat_soucet , Urok , " & _
                        "Vyvoz , Firma , Nazev_firmy , Jmeno , Adresa , Adresa_2 , ICO , DIC , Banka , Pobocka , Cislo_uctu , " & _
                        "Kod_banky , Specificky_symbol , IBAN , Referent , Zobrazit , Cislo_celniho_pripadu , Udaj_1 , Udaj_2 , " & _
                        "Prilohy , Splatnost_dni , Cenik , Sleva , Doprava , Objednavky ,Dodat_najednou, Sablona , Kategorie , " & _
                        "Skladovy_doklad ,Text_dokladu , Poznamky , Datum_aktualizace , Stav_dokladu , Misto_plneni , Telefon , " & _
                        "E_mail , Hotovost , Hotovost_m , Kurs_pohledavky , Adresa_sidlo , Adresa_zbozi_dorucit , ZXID_doklad )" & _
                         "VALUES( '" & Replace(docs.Item(i).CisloFA, "'", "''") & "', 'Faktura', 'FV', '" & Replace(docs.Item(i).VariabilniSymbol, "'", "''") & "', " & _
                         "'Vydané doklady', null, ' " & _
                        Replace(docs.Item(i).Poznamka, "'", "''") & "', ' " & docs.Item(i).DatumVytvoreni & "', " & _
                        docs.Item(i).DatumVytvoreni.Year & ", ' " & docs.Item(i).DUZP & "', ' " & _
                        docs.Item(i).DatumSplatnost & "', ' " & docs.Item(i).DatumVystaveni & "', ' " & Replace(docs.Item(i).ZpusobUhrady, "'", "''") & "', ' " & _
                         Replace(docs.Item(i).KonstantniSymbol, "'", "''") & "', '-1', " & _
                        docs.Item(i).CenabezDPHZakladni.ToString.Replace(",", ".") & " , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & _
                        docs.Item(i).CastkaZaokrouhleni.ToString.Replace(",", ".") & " , 0 , 0 , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & _
                        "0 , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).CenabezDPHZakladni.ToString.Replace(",", ".") & " , " & _
                        docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).CastkaZaokrouhleni.ToString.Replace(",", ".") & " , 0 , 0 , " & _
                        docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & "0 , " & _
                        docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).Kurz.ToString.Replace(",", ".") & " , 1 , " & _
                        "null" & ", " & "0" & " , " & "null" & ", " & _
                        "0" & ", " & "0" & " , 0 , 0 , 0 , null, '" & Replace(docs.Item(i).AdresaOdbNazev, "'", "''") & " ', null, '" & Replace(docs.Item(i).AdresaOdbUlice, "'", "''") & " ', " & _
                        "null, '" & Replace(docs.Item(i).AdresaOdbIco, "'", "''") & " ', '" & Replace(docs.Item(i).AdresaOdbDic, "'", "''") & " ', null, null, null, null, null, null, null, null, " & _
                        "null, null, " & _
                        "null, 0 , 0 , null, 0, null, " & _
                        "null, 0, null, null, null, null, null, null, " & _
                        "null, 'Tuzemsko', null, null, 0 , 0 , 1 , null, null, null) ")

                    Case "issuedCorrectiveTax"
                        ' Produces the same values as the invoice branch, except for 'Dobropis'
                        ' and 'DV' and the target table. Amounts are written with whatever sign
                        ' the source document stores.
                        DokladExportBuilder.Append("insert into Doklady_Dobropisy" & _
                    " ( Cislo_dokladu, Doklad, Typ_dokladu , Variabilni_symbol , Kniha , Komentar , [Text] , Datum , Rok , " & _
                    "Datum_zdanitelneho_plneni , Datum_splatnosti , Datum_ucetniho_pripadu , Zpusob_uhrady , " & _
                    "Konstatni_symbol , PV , Celkem_bez_DPH , Celkem_s_DPH , Zaokrouhleni , Pozadovana_zaloha , " & _
                    "Uhrazena_zaloha , Celkem , Uhrazeno , Zbyva_uhradit , Celkem_bez_DPH_m , Celkem_s_DPH_m , Zaokrouhleni_m , " & _
                    " Pozadovana_zaloha_m , Uhrazena_zaloha_m , Celkem_m , Uhrazeno_m , Zbyva_uhradit_m , Kurs , Mnozstvi_meny , " & _
                    "Mena , Zadano_v_Kc , Konto_dokladu , Stredisko_dokladu , Zaokrouhlovat_DPH , Zaokrouhlovat_soucet , Urok , " & _
                    "Vyvoz , Firma , Nazev_firmy , Jmeno , Adresa , Adresa_2 , ICO , DIC , Banka , Pobocka , Cislo_uctu , " & _
                    "Kod_banky , Specificky_symbol , IBAN , Referent , Zobrazit , Cislo_celniho_pripadu , Udaj_1 , Udaj_2 , " & _
                    "Prilohy , Splatnost_dni , Cenik , Sleva , Doprava , Objednavky ,Dodat_najednou, Sablona , Kategorie , " & _
                    "Skladovy_doklad ,Text_dokladu , Poznamky , Datum_aktualizace , Stav_dokladu , Misto_plneni , Telefon , " & _
                    "E_mail , Hotovost , Hotovost_m , Kurs_pohledavky , Adresa_sidlo , Adresa_zbozi_dorucit , ZXID_doklad )" & _
                     "VALUES( '" & Replace(docs.Item(i).CisloFA, "'", "''") & "', 'Dobropis', 'DV', '" & Replace(docs.Item(i).VariabilniSymbol, "'", "''") & "', " & _
                     "'Vydané doklady', null, ' " & _
                    Replace(docs.Item(i).Poznamka, "'", "''") & "', ' " & docs.Item(i).DatumVytvoreni & "', " & _
                    docs.Item(i).DatumVytvoreni.Year & ", ' " & docs.Item(i).DUZP & "', ' " & _
                    docs.Item(i).DatumSplatnost & "', ' " & docs.Item(i).DatumVystaveni & "', ' " & Replace(docs.Item(i).ZpusobUhrady, "'", "''") & "', ' " & _
                     Replace(docs.Item(i).KonstantniSymbol, "'", "''") & "', '-1', " & _
                    docs.Item(i).CenabezDPHZakladni.ToString.Replace(",", ".") & " , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & _
                    docs.Item(i).CastkaZaokrouhleni.ToString.Replace(",", ".") & " , 0 , 0 , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & _
                    "0 , " & docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).CenabezDPHZakladni.ToString.Replace(",", ".") & " , " & _
                    docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).CastkaZaokrouhleni.ToString.Replace(",", ".") & " , 0 , 0 , " & _
                    docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & "0 , " & _
                    docs.Item(i).CenaCelkem.ToString.Replace(",", ".") & " , " & docs.Item(i).Kurz.ToString.Replace(",", ".") & " , 1 , " & _
                    "null" & ", " & "0" & " , " & "null" & ", " & _
                    "0" & ", " & "0" & " , 0 , 0 , 0 , null, '" & Replace(docs.Item(i).AdresaOdbNazev, "'", "''") & " ', null, '" & Replace(docs.Item(i).AdresaOdbUlice, "'", "''") & " ', " & _
                    "null, '" & Replace(docs.Item(i).AdresaOdbIco, "'", "''") & " ', '" & Replace(docs.Item(i).AdresaOdbDic, "'", "''") & " ', null, null, null, null, null, null, null, null, " & _
                    "null, null, " & _
                    "null, 0 , 0 , null, 0, null, " & _
                    "null, 0, null, null, null, null, null, null, " & _
                    "null, 'Tuzemsko', null, null, 0 , 0 , 1 , null, null, null) ")

                End Select

                'inserstring pres ADO.NET
                cmd.CommandText = DokladExportBuilder.ToString()
                ' The header is written before its items. Each statement runs on its own, outside
                ' any transaction, so a later failure or cancel leaves the rows already inserted
                ' in the file.
                cmd.ExecuteNonQuery()
                'vyprazdeni prelohy insert stringu
                DokladExportBuilder.Clear()

                ' One item row is written per VAT breakdown row attached in phase two.
                For Each pol As Polozka In docs.Item(i).Polozky
                    '
                    'Vytvareni Polozek do DB
                    '
                    mJedenRadekString.Clear()
                    tmpBuilder.Clear()


                    ' Numbers items within the document. A document with two VAT rows gets 1 and
                    ' 2, and the next document starts again at 1 because of the reset after this
                    ' loop.
                    cisloPolozky += 1

                    ' The item table follows the header's type, so items always land beside their
                    ' header's table.
                    Select Case docs.Item(i).TypFaktury
                        Case "issuedInvoice"
                            mJedenRadekString.Append("Polozky_dokladu")
                        Case "issuedCorrectiveTax"
                            mJedenRadekString.Append("Polozky_dokladu_Dobropisy")
                    End Select

                    ' Rates 21 and 15 are labelled "Základ daně" and 0 is labelled "Osvobozeno".
                    ' Any other rate, such as 12 after the CInt rounding above, leaves the text
                    ' empty, and '' is written instead.
                    Select Case pol.Sazba
                        Case 21, 15
                            tmpBuilder.Append("Základ daně")
                        Case 0
                            tmpBuilder.Append("Osvobozeno")
                    End Select


                    ' Writes each VAT row as quantity 1 of 'Ks'. Zaklad fills both the unit price
                    ' and Cena_bez_DPH, Dan fills DPH_celkem, and SDani fills Cena_s_DPH. The _m
                    ' columns repeat these domestic values; the _Cizi values loaded into Polozka
                    ' are not written.
                    DokladExportBuilder.Append("insert into " & mJedenRadekString.ToString() & _
                        " ( Polozka_dokladu , Cislo_dokladu , Popis , Cislo , Mnozstvi ," & _
                            "Jednotky , Cena_za_jednotku , Cena_bez_DPH , DPH_celkem , Spotrebni_dan_celkem , Srazkova_dan_celkem , " & _
                            "Cena_s_DPH ,Kursovy_rozdil , Cena_za_jednotku_m , Cena_bez_DPH_m , DPH_celkem_m  , " & _
                            "Spotrebni_dan_celkem_m  , Srazkova_dan_celkem_m  , Cena_s_DPH_m  , Kursovy_rozdil_m  , " & _
                            "Sazba_DPH , Sazba_SD , Sazba_SRD , Sleva_polozky , Zdanitelne_plneni , CisloUctu , KodBanky , VariabilniSymbol , " & _
                            "KonstantniSymbol , Poznamka_polozky , Sklad , Cilovy_sklad , Produkt , Stav , Zakazka , " & _
                            "Souvisejici_doklad , SkladovyDoklad , Polozka_SD , Predkontace , Stredisko , Datum_dodani , Skupina , " & _
                            "Cena_zakladni , Cena_zakladni_m , Predpoklad_porizovaci_cena , Predpoklad_porizovaci_cena_m , " & _
                            "Datum_aktualizace , Druh_kursoveho_rozdilu , Mena_polozky , Polozka_zakazky , " & _
                            "ZXID_polozka_dokladu   )" & _
                            "VALUES( " & cisloPolozky & ", '" & Replace(docs.Item(i).CisloFA, "'", "''") & "', null, null, 1 , 'Ks' , " & _
                            pol.Zaklad.ToString.Replace(",", ".") & " , " & pol.Zaklad.ToString.Replace(",", ".") & " , " & pol.Dan.ToString.Replace(",", ".") & " , 0 , 0 , " & _
                            pol.SDani.ToString.Replace(",", ".") & " , 0 , " & _
                            pol.Zaklad.ToString.Replace(",", ".") & " , " & pol.Zaklad.ToString.Replace(",", ".") & " , " & pol.Dan.ToString.Replace(",", ".") & " , 0 , 0 , " & _
                            pol.SDani.ToString.Replace(",", ".") & " , 0 , " & _
                            pol.Sazba.ToString().Replace(",", ".") & " , 0 , 0 , 0 , '" & tmpBuilder.ToString() & "', " & _
                            "null, null, null, null, null, null, null, null, null, null, null, null, 0 , " & _
                            "null, null, null, null, 0 , 0 , 0 , 0 , null, null, null, 0 , null ) ")


                    'inserstring pres ADO.NET
                    cmd.CommandText = DokladExportBuilder.ToString()
                    ' Every item insert is its own command on connOle, built from the statement
                    ' text held at that moment.
                    cmd.ExecuteNonQuery()
                    'vyprazdeni prelohy insert stringu
                    DokladExportBuilder.Clear()

                    ' This check runs only after an item is written, so documents without VAT rows
                    ' give the caller no chance to cancel during phase three.
                    RaiseEvent OnCheckCancel(cancel)
                    If cancel Then
                        Return New ExportResponse(True, "Export přerušen uživatelem.")
                    End If
                Next
                ' Resets numbering so the next document's first item is 1.
                cisloPolozky = 0
            Next

            ' Reached only after every document and item has been written without a cancel or an
            ' exception.
            RaiseEvent WorkCompleted()

            ' An empty message marks a full success.
            Return New ExportResponse(True, "")
        Catch ex As System.Exception
            RaiseEvent WorkCompleted()
            ' ex.ToString carries the exception type, message and stack trace back to the caller.
            ' The partly filled MDB stays on disk.
            Return New ExportResponse(False, ex.ToString)
        Finally
            ' Runs on every exit, including both cancel returns, so the SQL reader and the MDB
            ' connection are released whichever path was taken.
            If dr IsNot Nothing Then dr.Close()
            If connOle IsNot Nothing Then connOle.Close()
        End Try

    End Function

End Class
End Namespace
