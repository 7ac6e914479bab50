Imports Core
Imports Core.Shared.DAO

''' <summary>
''' Shared entry points for autocomplete. Catalogue lookups go to Produkty.TecdocManager and
''' text splitting goes to AutoDoplnovaniManager; the results come back as DataTables or Tuples.
''' </summary>
Public Class Autodoplnovani

    ''' <summary>
    ''' Načtení automobilů ve výběru
    ''' </summary>
    ''' <param name="value">hledaný výraz</param>
    ''' <param name="exact">příznak, zda je přesná shoda (pokud ne, hledá se obsahuje)</param>
    ''' <param name="limit">počet načtených záznamů</param>
    ''' <returns>vrací DataTablu automobilů</returns>
    ''' <remarks>Načítá automobily podle vstupního podřetězce z databáze yS, obsahuje i převody do TecDoc3</remarks>
    Public Shared Function LoadTecDocVozidla(ByVal value As String, ByVal exact As Boolean, ByVal limit As Integer) As DataTable

        Dim DtVozidla As DataTable

        ' A null or empty value skips the lookup. DtVozidla then stays Nothing, and the caller
        ' receives Nothing rather than an empty table.
        If Not String.IsNullOrEmpty(value) Then
            DtVozidla = Produkty.TecdocManager.TecDocVozidla(value, exact:=exact, limit:=limit)
        End If

        Return DtVozidla

    End Function


    ''' <summary>
    ''' Vrátí dostupná vozidla podle položek
    ''' </summary>
    Public Shared Function TecDocVozidlaPodlePoloz(ByVal searchConditions As SearchConditions, ByVal containsString As String) As DataTable
        Dim tab As DataTable
        Dim vozidla As List(Of TecDocManufacturer) = Produkty.TecdocManager.TecDocVozidlaPodlePoloz(searchConditions:=searchConditions, containsString:=containsString)

        ' When the manager returns Nothing, no table is built and the method returns Nothing.
        If Not vozidla Is Nothing Then

            tab = Autodoplnovani.PrevestVozidlaNaDatatable(vozidla)

        End If

        Return tab

    End Function

    ''' <summary>
    ''' Builds one row per manufacturer entry. Rows.Add fills columns by position, so the column
    ''' order here and the argument order in the loop must change together.
    ''' </summary>
    Private Shared Function PrevestVozidlaNaDatatable(vozidla As List(Of TecDocManufacturer)) As DataTable

        'vozidla DataTable
        Dim tab As DataTable = New DataTable
        ' manufacturerId must be convertible to Int64, or Rows.Add throws when the row is
        ' filled.
        tab.Columns.Add("MfaId", GetType(Int64))
        tab.Columns.Add("KBAMnr", GetType(String))
        tab.Columns.Add("KBAHsn", GetType(String))
        tab.Columns.Add("KBATsn", GetType(String))

        tab.Columns.Add("ManuNo", GetType(String))
        tab.Columns.Add("ManuName", GetType(String))
        tab.Columns.Add("ModelSeries", GetType(String))
        ' The years are stored as text because the loop calls ToString on the interval values.
        ' Sorting on these columns is therefore by string, not by number.
        tab.Columns.Add("BeginYear", GetType(String))
        tab.Columns.Add("EndYear", GetType(String))

        ' An empty list yields a table with all nine columns and no rows.
        For i = 0 To vozidla.Count - 1

            tab.Rows.Add(vozidla(i).manufacturerId, vozidla(i).kbaNumber, vozidla(i).kbaNumberHsn,
                         vozidla(i).kbaNumberTsn, vozidla(i).cVehicleId, vozidla(i).manufacturerName, vozidla(i).modelSeries,
                         vozidla(i).constructionIntervalStart.ToString, vozidla(i).constructionIntervalEnd.ToString)

        Next

        Return tab

    End Function

    ''' <summary>
    ''' Vrací vozidla z tecdoc dle atributů
    ''' </summary>
    ''' <returns>DataTable</returns>
    Public Shared Function GetTecDocVozidlaPodleAttributu(Optional ByVal dtAtributy As DataTable = Nothing) As DataTable
        ' A Nothing dtAtributy is passed to the manager unchanged, and ToDataTable is applied
        ' to whatever the manager returns.
        Return Produkty.TecdocManager.GetTecDocVozidlaPodleAttributu(pdtAtributy:=dtAtributy).ToDataTable
    End Function

    ''' <summary>
    ''' Vrací seznam modelových řad výrobce dle attributů
    ''' </summary>
    ''' <param name="pintIMfaID">ID výrobce</param>
    ''' <remarks>Načítá z databáze tecdoc lub yp servis</remarks>
    Public Shared Function NacistTDVozModeloveRady(ByVal pintIMfaID As Integer) As DataTable
        Dim Dt As DataTable
        Dt = Produkty.TecdocManager.NacistTDVozModeloveRady(pintIMfaID)
        Return Dt
    End Function


    ''' <summary>
    ''' Retrieve TecDoc models based on manufacturer and model series id from the YP database.
    ''' </summary>
    Public Shared Function NacistTDVozModely(ByVal manufacturerId As Integer, ByVal modelSeriesId As Integer) As DataTable
        Dim dtModels As DataTable
        dtModels = Produkty.TecdocManager.NacistTDVozModely(manufacturerId, modelSeriesId)
        Return dtModels
    End Function


    ''' <summary>
    ''' Retrieve TecDoc types based on manufacturer and model series id from the YP database.
    ''' </summary>
    Public Shared Function NacistTDVozTypy(ByVal manufacturerId As Integer, ByVal modelSeriesId As Integer) As DataTable
        Dim dtTypes As DataTable
        dtTypes = Produkty.TecdocManager.NacistTDVozTypy(manufacturerId, modelSeriesId)
        Return dtTypes
    End Function

    ''' <summary>
    ''' Retrieve constructions for TecDoc type based on it's manufacturer and model series id from the YP database
    ''' </summary>
    Public Shared Function NacistTDVozKonstrukceDleModAUzId(ByVal manufacturerId As Integer, ByVal vehicleId As Integer) As DataTable
        Dim dtConstructions As DataTable
        dtConstructions = Produkty.TecdocManager.NacistTDVozKonstrukceDleModAUzId(manufacturerId, vehicleId)
        Return dtConstructions
    End Function


    ''' <summary>
    ''' Rozparsování zadaného výrazu do tří položek (kód a dvě části názvu). Jde o aktuální výrobky skladu.
    ''' </summary>
    ''' <param name="value">Výraz k rozparsování (vstup)</param>
    ''' <returns>Hodnoty vrací v datovém typu Tuple</returns>
    ''' <remarks>Rozdělený výraz na tři části (Kód, deskrN1, deskrN2) vrací jako Tuple (1 - Kód, 2 - deskrN1, 3 - deskrN2 )</remarks>
    Public Shared Function RozparsovaniVyrobcuCisten(ByVal value As String) As Tuple(Of String, String, String)
        ' The subtype is fixed to Cisten, which copies the name part into both name slots.
        Return ParsovaniVyrobcu(value, APP_REF.Values.Produkty.Vyrobce.Subtypes.Cisten)
    End Function


    ''' <summary>
    ''' Rozparsování zadaného výrazu do tří položek (kód a dvě části názvu).
    ''' </summary>
    ''' <param name="value">Výraz k rozparsování (vstup)</param>
    ''' <returns>Hodnoty se vrací v datovém typu Tuple</returns>
    Public Shared Function ParsovaniVyrobcu(ByVal value As String, ByVal subtype As APP_REF.Values.Produkty.Vyrobce.Subtypes) As Tuple(Of String, String, String)

        Dim tuPopis As Tuple(Of String, String) = Autodoplnovani.RozdelitPopis(pstrValue:=value)

        If tuPopis Is Nothing Then Return Nothing


        ' pstrNazevCast2 starts as Nothing. Only the Cisten and CistenAutomobilu branches of
        ' RozparsujVyrobce can fill it.
        Return Autodoplnovani.RozparsujVyrobce(psubtyp:=subtype, pstrKodCast:=tuPopis.Item1, pstrNazevCast1:=tuPopis.Item2, pstrNazevCast2:=Nothing)

    End Function

    ''' <summary>
    ''' Základní rozparsování atributů na popis, kód
    ''' </summary>
    ''' <param name="pstrValue">Vstupní text pro rozparsování</param>
    ''' <returns>Tuple(Kód, Popis)</returns>
    Public Shared Function RozdelitPopis(pstrValue As String) As Tuple(Of String, String)

        Dim KodCast As String
        Dim NazevCast As String

        AutoDoplnovaniManager.RozdelitPopis(strValue:=pstrValue, KodCast:=KodCast, NazevCast:=NazevCast)

        ' Item1 is the code part and Item2 the name part. ParsovaniVyrobcu reads them in that
        ' order.
        Return New Tuple(Of String, String)(KodCast, NazevCast)

    End Function


    ''' <summary>
    ''' Rozparsování zadaného výrazu do tří položek (kód a dvě části názvu)
    ''' </summary>
    ''' <param name="psubtyp">Typ výrobce (cisten, cisten - auta...)</param>
    ''' <param name="pstrKodCast">Kód výrobky </param>
    ''' <param name="pstrNazevCast1">Část názvu 1</param>
    ''' <param name="pstrNazevCast2">Část názvu 2</param>
    ''' <returns>Tuple(Kód, NazevCast1, NazevCast2)</returns>
    ''' <remarks>Kód vyhledání části názvu 2, Funkce rozděluje pstrNazevCast1 na obě části</remarks>
    Public Shared Function RozparsujVyrobce(ByVal psubtyp As APP_REF.Values.Produkty.Vyrobce.Subtypes,
                                            ByVal pstrKodCast As String,
                                            ByVal pstrNazevCast1 As String,
                                            ByVal pstrNazevCast2 As String) As Tuple(Of String, String, String)

        Dim intIDX As Integer

        ' Subtypes other than Cisten and CistenAutomobilu fall through, and the three inputs
        ' come back unchanged.
        Select Case psubtyp
            Case APP_REF.Values.Produkty.Vyrobce.Subtypes.Cisten
                pstrNazevCast2 = pstrNazevCast1     ' druhá část se vždy vyplní, protože načítání podle kódů i podle názvu

            Case APP_REF.Values.Produkty.Vyrobce.Subtypes.CistenAutomobilu
                ' vyhledám první mezeru (aby se zjistilo, jestli jsou jak kód, tak název pospolu (což může být v případě, že kód nemá pevnou délku)...
                intIDX = pstrNazevCast1.IndexOf(" "c)
                ' IndexOf is called on pstrNazevCast1 directly, so it must not be Nothing for
                ' this subtype. The split happens only when the first space is at index 6 or
                ' later; with no space IndexOf gives -1 and nothing changes. Example: "ABC123
                ' filtr oleje" has its space at index 6, so part 1 becomes "ABC123" and part 2
                ' "FILTR OLEJE". Mid is 1-based, so Mid(s, 7) starts at the space and Trim
                ' removes it. Only the second part is upper-cased.
                If intIDX >= 6 Then
                    ' použil se kód, jako pomoc pro hledání názvu....jména jsou však pospolu ve sloupci CisNazev 
                    pstrNazevCast2 = Trim(Mid(pstrNazevCast1, intIDX + 1)).ToUpper
                    pstrNazevCast1 = Left(pstrNazevCast1, intIDX)
                End If
        End Select

        Return New Tuple(Of String, String, String)(pstrKodCast, pstrNazevCast1, pstrNazevCast2)
    End Function


    ''' <summary>
    ''' Rozparsování zadaného výrazu do tří položek 4 - kód nebo název - typ klienta) (kód a dvě části názvu)
    ''' </summary>
    ''' <param name="pstrKodNeboNazev">Kód nebo část názvu </param>
    ''' <param name="pstrNeboKodNazev">Typ klienta</param>
    ''' <returns>Tuple(Kód, NazevCast1, TypKlienta)</returns>
    ''' <remarks>Vrací naparsovaná data klientů</remarks>
    Public Shared Function RozparsujKlienta(ByVal pstrKodNeboNazev As String, pstrNeboKodNazev As String) As Tuple(Of String, String, Integer)
        Dim intIDX As Integer
        Dim strCislo As String
        Dim strNazev As String

        ' pstrNeboKodNazev is replaced by the parser output before any test, so both integer
        ' checks below see the parsed text, not the raw input.
        pstrNeboKodNazev = RozparsujAutomat(pstrNeboKodNazev, 255, 42, True, False)  ' zkus rozparsovat, jestli jde o kód - nebudeš hlášeno chybové hlášení...

        ' An integer second argument is taken as the number and the first as the name.
        ' Otherwise the first argument is taken as the code and the second as the name.
        If Core.NF.VariantTools.IsInteger(pstrNeboKodNazev) Then
            strCislo = pstrNeboKodNazev  ' když se rozparsuje na číslo
            strNazev = pstrKodNeboNazev   ' tak první je název
        Else
            strCislo = pstrKodNeboNazev     ' když se rozparsuje na kód - tak první je kód
            strNazev = pstrNeboKodNazev   ' a názvy se posunou
        End If
        ' vyhledám první mezeru (aby se zjistilo, jestli jsou jak kód, tak název pospolu (což může být v případě, že kód nemá pevnou délku)...
        intIDX = strNazev.IndexOf(" "c)
        ' Client names are split at the first space when it sits at index 4 or later, a lower
        ' threshold than the 6 used for vehicle filters.
        If intIDX >= 4 Then
            ' použil se kód, jako pomoc pro hledání názvu....jména jsou však pospolu ve sloupci Naz1 ()
            pstrNeboKodNazev = Trim(Mid(strNazev, intIDX + 1)).ToUpper
            strNazev = Left(strNazev, intIDX)
        End If
        ' pokud je to číslo, tak se nic nevyhledává - prohází se sloupec se jménem na kód a necháváme Naz1 prázdný
        If Not Core.NF.VariantTools.IsInteger(pstrNeboKodNazev) Then
            ' pokud nejde o kód - jde jen o název, tak se nemusíme zaobírat další částí, naplní se prázdnem a zpracuju jiné pravidla pro vyhledávání klienta (kupříkladu použije se název a kód se nesplní)
            strNazev = pstrNeboKodNazev
            pstrNeboKodNazev = Nothing
        End If

        ' Item3 carries intIDX, the position of the first space in the name part, or -1 when
        ' there is none.
        Return New Tuple(Of String, String, Integer)(strCislo, pstrNeboKodNazev, intIDX)
    End Function

    ''' <summary>
    ''' Rozparsování zadaného výrazu, defaultní nastavení rozparsování (255 a vrací pole 20 prvků)
    ''' </summary>
    ''' <param name="pstrNazevCast1">Vstupní text pro naparsování</param>
    ''' <param name="pintFrontMaxC">(255)</param>
    ''' <param name="pintNazevMaxC">(20)</param>
    ''' <returns>Vrací naparsované data jako String</returns>
    Public Shared Function RozparsujAutomat(pstrNazevCast1 As String, Optional pintFrontMaxC As Integer = 255, Optional pintNazevMaxC As Integer = 20) As String
        ' Both flags are False in this overload; only the two limits can be changed.
        Return RozparsujAutomat(pstrNazevCast1:=pstrNazevCast1, pintFrontMaxC:=pintFrontMaxC, pintNazevMaxC:=pintNazevMaxC, pboolNeupravovatDelku:=False, pboolVracetPoCastech:=False)
    End Function

    ''' <summary>
    ''' Rozparsování zadaného výrazu, nastavení rozparsování lze specifikovat
    ''' </summary>
    ''' <param name="pstrNazevCast1">Vstupní text pro naparsování</param>
    ''' <param name="pintFrontMaxC">Max délka vráceného výrazu</param>
    ''' <param name="pintNazevMaxC">Max délka názvu</param>
    ''' <param name="pboolNeupravovatDelku">Příznak určující zda-li vráceny výraz má mít maximální délku, jinak se vrací Nothing</param>
    ''' <param name="pboolVracetPoCastech">Vrací string nebo pole stringů?</param>
    ''' <returns>String nebo pole stringů (pokud je pboolVracetPoCastech true, funkce vrací více hodnot)</returns>
    Public Shared Function RozparsujAutomat(pstrNazevCast1 As String, pintFrontMaxC As Integer, pintNazevMaxC As Integer, pboolNeupravovatDelku As Boolean, pboolVracetPoCastech As Boolean) As String

        Return AutoDoplnovaniManager.RozparsujAutomat(pstrNazevCast1, pintFrontMaxC, pintNazevMaxC, pboolNeupravovatDelku, pboolVracetPoCastech)

    End Function

    ''' <summary>
    ''' (testovací fce) Vrací počet výrobků v tecdocu
    ''' </summary>
    ''' <returns>Integer</returns>
    Public Shared Function VratitPocetVyrobkuTecDoc() As Integer
        Return Produkty.TecdocManager.VratitPocetVyrobkuTecDoc
    End Function

    ''' <summary>
    ''' Vyhledání klientů v Dodavatele_vyrobce_autodily podle vstupního podřetězce
    ''' </summary>
    ''' <param name="pintTypKlienta">Typ klienta.</param>
    ''' <param name="pstrKod">Vstupní textové pole pro vyhledání. Pokud je hodnota numerická vyhledává podle Firma kódu. Pokud je hodnota textová vyhledává shodu v názvu.</param>
    ''' <returns>DataTablu vrací klienty jako DataTable</returns>
    ''' <remarks>Vrací seznam klientů podle vstupního podřetězce</remarks>
    Public Shared Function NacistKlientAutoVyrobce(ByVal pintTypKlienta As Integer, ByVal pstrKod As String) As DataTable

        Return Produkty.TecdocManager.NacistKlientAutoVyrobce(pintTypKlienta, pstrKod)

    End Function

End Class
