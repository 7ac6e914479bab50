' Builds a calendar for one year: twelve months of day records with weekday, week number, name day
' and holiday flags, plus per-month counts of weekend, working and holiday days. The constructor
' first loads that year's holidays from the KALENDAR_Svatky table into _holidays, then
' CreateYearStructure builds each day through CreateDay, which looks holidays up through
' IsDateHoliday, so that load has to come first. Shared helpers return Czech day and month names
' and name days, fill a month combo box and read the server clock or a DATEPART. They also pack a
' date into one integer (Year*512 + (Month-1)*32 + (Day-1)) and unpack it again.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore

Public Class Yearbook

#Region "Declarations"
    ''' <summary>
    ''' Date description returned by the DatumStructure overloads; DatumValue holds the packed
    ''' integer made by GetDateValueFromParts.
    ''' </summary>
    Public Structure stctDateValue
        Public Datum As Date
        Public Year As Integer
        Public Month As Integer
        Public MonthName As String
        Public Day As Integer
        Public DayName As String
        Public DatumValue As Integer
    End Structure

    ''' <summary>
    ''' One month of the calendar. Days has exactly CountOfDays entries, indexed by day-of-month
    ''' minus one, and Holidays holds only the holidays that fall in this month.
    ''' </summary>
    Public Structure stctMonths
        Dim Month As Integer 'Poradi mesice
        Dim CountOfDays As Integer 'Počet dnů v měsíci
        Dim CountOfHolidays As Integer 'Počet svátků v měsíci
        Dim CountOfWeekendHolidays As Integer 'Počet svátků které padnou na víkend
        Dim CountOfWorkingHolidays As Integer 'Počet svátků které padnou na pracovní den
        Dim CountOfWorkingDays As Integer 'Počet pracovních dnů v měsíci
        Dim CountOfWeekendDays As Integer 'Počet víkentových dnů (so,ne) v měsíci
        Dim Days As stctDays() 'Popis dnů v týdnu
        Dim Holidays As stctHolidays() 'Popis jednotlivých svátků
        Dim MonthName As String 'Název měsíce
        ''' <summary>
        ''' Reads Days(CountOfDays - 1), so it relies on CountOfDays matching the length of Days, as
        ''' CreateYearStructure sets it.
        ''' </summary>
        ReadOnly Property GetLastDay As stctDays
            Get
                Return Me.Days(Me.CountOfDays - 1)
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' One calendar day. CreateDay sets DayOfWeek from 1 for Monday to 7 for Sunday, not the .NET
    ''' numbering. NumberOfWeek is a running week count that starts at 1 on January 1.
    ''' </summary>
    Public Structure stctDays
        Dim DayOfWeek As Integer 'Poradi dne v týdnu (1 - 7)   
        Dim DayOfMonth As Integer 'Poradi dne v měsíci
        Dim DayOfYear As Integer 'Poradi dne v roce
        Dim IsWeekend As Boolean 'Příznak víkendu
        Dim IsSaturday As Boolean 'Příznak sobota
        Dim IsSunday As Boolean 'Příznak neděle
        Dim IsHoliday As Boolean 'Příznak svatku
        Dim Holiday As stctHolidays 'Popis svatku
        Dim DayName As String 'Název dne
        Dim NameDay As String 'Jmeniny tento den
        Dim CurrentDate As Date 'Datum dne
        Dim NumberOfWeek As Integer 'Pořadí týdne
    End Structure

    ''' <summary>
    ''' One holiday row read from the database. DayOfYear is a String but is filled from an Integer,
    ''' so it holds the day number as text.
    ''' </summary>
    Public Structure stctHolidays
        Dim ID As Integer
        Dim IDSvatek As Integer
        Dim Day As Integer
        Dim DayName As String
        Dim DayOfYear As String
        Dim Month As Integer
        Dim MonthName As String
        Dim Year As Integer
        Dim Name As String
        Dim HolidayDate As Date
    End Structure

    ''' <summary>
    ''' Result of IsDateHoliday. Holiday is only filled when IsHoliday is True.
    ''' </summary>
    Public Structure stctIsHoliday
        Dim IsHoliday As Boolean
        Dim Holiday As stctHolidays
    End Structure

    ''' <summary>
    ''' Each member names a SQL Server DATEPART abbreviation; GetServerDateTimePart turns it into
    ''' the text placed inside DATEPART(...).
    ''' </summary>
    Public Enum enumServerDatePart
        [year_yy]
        [year_yyyy]
        [quarter_qq]
        [quarter_q]
        [month_mm]
        [month_m]
        [dayofyear_dy]
        [dayofyear_y]
        [day_dd]
        [day_d]
        [week_wk]
        [week_ww]
        [weekday_dw]
        [hour_hh]
        [minute_mi]
        [minute_n]
        [second_ss]
        [second_s]
        [millisecond_ms]
    End Enum

    'Svátky
    'Pozor!!! U datumu, které není založené v této funkci, je tředa nachystat text jak bude popisek vždy vypadat (text bude možné při vypisování rozparsovat nebo podle tohoto textu jednoduše poznat jestli se jedná o státní svátek)
    'Popis svátků je co se textu týče počítán na 30 znaků.
#Region "Tabulky svátků"
    ''' <summary>
    ''' Name-day tables are indexed by day of month minus one. CreateYearStructure reads one entry
    ''' for every day of the month, so each table needs at least as many entries as its month can
    ''' have days. February also covers the 29th for leap years.
    ''' </summary>
    Private Shared Nameday_January() As String = New String() {
        "Nový rok",
        "Karina",
        "Radmila",
        "Diana",
        "Dalimil",
        "Tři králové",
        "Vilma",
        "Čestmír",
        "Vladan",
        "Břetislav",
        "Bohdana",
        "Pravoslav",
        "Edita",
        "Radovan",
        "Alice",
        "Ctirad",
        "Drahoslav",
        "Vladislav",
        "Doubravka",
        "Ilona",
        "Běla",
        "Slavomír",
        "Zdeněk",
        "Milena",
        "Miloš",
        "Zora",
        "Ingrid",
        "Otýlie",
        "Zdislava",
        "Robin",
        "Marika"}
    Private Shared Nameday_February() As String = New String() {
        "Hynek",
        "Nela a Hromnice",
        "Blažej",
        "Jarmila",
        "Dobromila",
        "Vanda",
        "Veronika",
        "Milada",
        "Apolena",
        "Mojmír",
        "Božena",
        "Slavěna",
        "Věnceslav",
        "Valentýn",
        "Jiřina",
        "Ljuba",
        "Miloslav",
        "Gizela",
        "Patrik",
        "Oldřich",
        "Lenka",
        "Petr",
        "Svatopluk",
        "Matěj",
        "Liliana",
        "Dorota",
        "Alexandr",
        "Lumír",
        "Horymír a Rufin"}
    Private Shared Nameday_March() As String = New String() {
        "Bedřich",
        "Anežka",
        "Kamil",
        "Stela",
        "Kazimír",
        "Miroslav",
        "Tomáš",
        "Gabriela",
        "Františka",
        "Viktorie",
        "Anděla",
        "Řehoř",
        "Růžena",
        "Růt",
        "Ida",
        "Elena",
        "Vlastimil",
        "Eduard",
        "Josef",
        "Světlana",
        "Radek",
        "Leona",
        "Ivona",
        "Gabriel",
        "Marián",
        "Emanuel",
        "Dita",
        "Soňa",
        "Taťána",
        "Arnošt",
        "Kvido"}
    Private Shared Nameday_April() As String = New String() {
        "Hugo",
        "Erika",
        "Richard",
        "Ivana",
        "Miroslava",
        "Vendula",
        "Heřman",
        "Ema",
        "Dušan",
        "Darja",
        "Izabela",
        "Julius",
        "Aleš",
        "Vincenc",
        "Anastázie",
        "Irena",
        "Rudolf",
        "Valérie",
        "Rostislava",
        "Marcela",
        "Alexandra",
        "Evžénie",
        "Vojtěch",
        "Jiří",
        "Marek",
        "Oto",
        "Jaroslav",
        "Vlastislav",
        "Robert",
        "Blahoslav"}
    Private Shared Nameday_May() As String = New String() {
        "Svátek práce",
        "Zikmund",
        "Alexej",
        "Květoslav",
        "Klaudie",
        "Radoslav",
        "Stanislav",
        "Státní svátek",
        "Ctibor",
        "Blažena",
        "Svatava",
        "Pankrác",
        "Servác",
        "Bonifác",
        "Žofie",
        "Přemysl",
        "Aneta",
        "Nataša",
        "Ivo",
        "Zbyšek",
        "Monika",
        "Emil",
        "Vladimír",
        "Jana",
        "Viola",
        "Filip",
        "Valdemar",
        "Vilém",
        "Maxmilián",
        "Ferdinand",
        "Kamila"}
    Private Shared Nameday_June() As String = New String() {
        "Laura",
        "Jarmil",
        "Tamara",
        "Dalibor",
        "Dobroslav",
        "Norbert",
        "Iveta",
        "Medard",
        "Stanislava",
        "Otta",
        "Bruno",
        "Antonie",
        "Antonín",
        "Roland",
        "Vít",
        "Zbyněk",
        "Adolf",
        "Milan",
        "Leoš",
        "Květa",
        "Alois",
        "Pavla",
        "Zdeňka",
        "Jan",
        "Ivan",
        "Adriana",
        "Ladislav",
        "Lubomír",
        "Petr a Pavel",
        "Šárka"}
    Private Shared Nameday_July() As String = New String() {
        "Jaroslava",
        "Patricie",
        "Radomír",
        "Prokop",
        "Cyril a Metoděj",
        "Mistr Jan Hus",
        "Bohuslava",
        "Nora",
        "Drahoslava",
        "Libuše",
        "Olga",
        "Bořek",
        "Markéta",
        "Karolína",
        "Jindřich",
        "Luboš",
        "Martina",
        "Drahomíra",
        "Čeněk",
        "Ilja",
        "Vítězslav",
        "Magdaléna",
        "Libor",
        "Kristýna",
        "Jakub",
        "Anna",
        "Věroslav",
        "Viktor",
        "Marta",
        "Bořivoj",
        "Ignác"}
    Private Shared Nameday_August() As String = New String() {
        "Oskar",
        "Gustav",
        "Miluše",
        "Dominik",
        "Kristián a Milivoj",
        "Oldřiška",
        "Lada",
        "Soběslav",
        "Roman",
        "Vavřinec",
        "Zuzana",
        "Klára",
        "Alena",
        "Alan a Sylva",
        "Hana",
        "Jáchym",
        "Petra",
        "Helena",
        "Ludvík",
        "Bernard",
        "Johana",
        "Bohuslav",
        "Sandra",
        "Bartoloměj",
        "Radim",
        "Luděk",
        "Otakar",
        "Augustýn",
        "Evelína",
        "Vladěna",
        "Pavlína"}
    Private Shared Nameday_September() As String = New String() {
        "Linda",
        "Adéla",
        "Bronislav",
        "Jindřiška",
        "Boris",
        "Boleslav",
        "Regina",
        "Mariana",
        "Daniela",
        "Irma",
        "Denisa",
        "Marie",
        "Lubor",
        "Radka",
        "Jolana",
        "Ludmila",
        "Naděžda",
        "Kryštof",
        "Zita",
        "Oleg",
        "Matouš",
        "Darina",
        "Berta",
        "Jaromír",
        "Zlata",
        "Andrea",
        "Jonáš",
        "Václav",
        "Michal",
        "Jeroným"}
    Private Shared Nameday_October() As String = New String() {
        "Igor",
        "Olivie",
        "Bohumil",
        "František",
        "Eliška",
        "Hanuš",
        "Justýna",
        "Věra",
        "Štěfan",
        "Marina",
        "Andrej",
        "Marcel",
        "Renáta",
        "Agáta",
        "Tereza",
        "Havel",
        "Hedvika",
        "Lukáš",
        "Michaela",
        "Vendelín",
        "Brigita",
        "Sabina",
        "Teodor",
        "Nina",
        "Beáta",
        "Erik",
        "Šarlota",
        "Státní svátek",
        "Silvie",
        "Tadeáš",
        "Štěpánka"}
    Private Shared Nameday_November() As String = New String() {
        "Felix",
        "Památka zesnulých",
        "Hubert",
        "Karel",
        "Miriam",
        "Liběna",
        "Saskie",
        "Bohumír",
        "Bohdan",
        "Evžen",
        "Martin",
        "Benedikt",
        "Tibor",
        "Sáva",
        "Leopold",
        "Otmar",
        "Mahulena",
        "Romana",
        "Alžběta",
        "Nikola",
        "Albert",
        "Cecílie",
        "Klement",
        "Emílie",
        "Kateřina",
        "Artur",
        "Xenie",
        "René",
        "Zina",
        "Ondřej"}
    Private Shared Nameday_December() As String = New String() {
        "Iva",
        "Blanka",
        "Svatoslav",
        "Barbora",
        "Jitka",
        "Mikuláš",
        "Ambrož",
        "Květoslava",
        "Vratislav",
        "Julie",
        "Dana",
        "Simona",
        "Lucie",
        "Lýdie",
        "Radana",
        "Albína",
        "Daniel",
        "Miloslav",
        "Ester",
        "Dagmar",
        "Natálie",
        "Šimon",
        "Vlasta",
        "Adam a Eva",
        "1. svátek vánoční",
        "Štěpán",
        "Žaneta",
        "Bohumila",
        "Judita",
        "David",
        "Silvestr"}
    ''' <summary>
    ''' Jagged lookup indexed by month minus one, then by day minus one. It is declared As Array, so
    ''' Nameday(m)(d) is resolved late-bound at run time.
    ''' </summary>
    Private Shared Nameday() As Array = New Array() {
        Nameday_January,
        Nameday_February,
        Nameday_March,
        Nameday_April,
        Nameday_May,
        Nameday_June,
        Nameday_July,
        Nameday_August,
        Nameday_September,
        Nameday_October,
        Nameday_November,
        Nameday_December}
#End Region

    'Dny v týdnu
    Private Shared __daysofweek() As String = New String() {
        "Pondělí",
        "Úterý",
        "Středa",
        "Čtvrtek",
        "Pátek",
        "Sobota",
        "Neděle"}

    'Měsíce
    Private Shared __monthsofyear() As String = New String() {
        "Leden",
        "Únor",
        "Březen",
        "Duben",
        "Květen",
        "Červen",
        "Červenec",
        "Srpen",
        "Září",
        "Říjen",
        "Listopad",
        "Prosinec"}

    'Seznam všech svátků
    Private _holidays As stctHolidays()
    'rok
    Private _year As Integer

    'Vlastní tabulka kalendáře
    Private _months As stctMonths()

#End Region

#Region "Construction & Dispose"
    'Konstruktor, plní tabulky svátků
    Public Sub New(ByVal Year As Integer)
        ' _year must be set before FillHolidays, because IsDateHoliday and GetMonthHolidays
        ' compare each holiday's Year against it.
        _year = Year
        ' Holidays must be loaded before CreateYearStructure, because CreateDay and
        ' GetMonthHolidays read _holidays while each month is built.
        FillHolidays(Year)
        CreateYearStructure(Year)
    End Sub

    'Vyčištění objektu
    Public Sub Dispose()
        ' Releases the month and holiday arrays. After this, GetMonth, GetDay and GetCountOfWeeks
        ' fail because _months is Nothing.
        Dim m As Integer

        For m = 0 To 11
            _months(m).Days = Nothing
            _months(m).Holidays = Nothing
        Next

        _holidays = Nothing
        _months = Nothing
    End Sub
#End Region

    'Vytvoření roční tabulky
    Private Sub CreateYearStructure(ByVal Year As Integer)
        ' Walks every day of the year once. It creates each day record, tallies the month counters
        ' and carries the week number across month boundaries.
        Dim Weekend As Integer
        Dim d As Integer
        Dim WeekendHoliday As Integer
        Dim WorkingHoliday As Integer
        Dim Holiday As Integer
        Dim WorkingDay As Integer
        Dim Numbers As Integer
        Dim m As Integer

        ' Week counter for the whole year. It is not reset per month, so week numbers run on from
        ' January to December.
        Numbers = 1

        ReDim _months(11)

        For m = 0 To 11
            ' DaysInMonth gives 28 or 29 for February depending on Year, so the Days array length
            ' follows leap years.
            ReDim _months(m).Days(DateTime.DaysInMonth(Year, m + 1) - 1)

            Weekend = 0
            WorkingDay = 0
            Holiday = 0
            WeekendHoliday = 0
            WorkingHoliday = 0

            For d = 0 To DateTime.DaysInMonth(Year, m + 1) - 1
                _months(m).Days(d) = CreateDay(Year, m + 1, d + 1)
                If _months(m).Days(d).IsWeekend Then Weekend += 1
                ' Working days exclude both weekends and holidays, so a holiday on a weekday
                ' counts in CountOfWorkingHolidays and not here.
                If Not _months(m).Days(d).IsHoliday And Not _months(m).Days(d).IsWeekend Then WorkingDay += 1
                If _months(m).Days(d).IsHoliday Then Holiday += 1
                If _months(m).Days(d).IsWeekend And _months(m).Days(d).IsHoliday Then WeekendHoliday += 1
                If Not _months(m).Days(d).IsWeekend And _months(m).Days(d).IsHoliday Then WorkingHoliday += 1
                ' A new week starts on each Monday except January 1. In 2025 January 1 is a
                ' Wednesday, so January 1–5 are week 1 and Monday January 6 starts week 2. When
                ' January 1 itself is a Monday, it stays in week 1 and is not counted twice.
                If Not (m = 0 And d = 0) And _months(m).Days(d).DayOfWeek = DayOfWeek.Monday Then Numbers += 1
                _months(m).Days(d).NumberOfWeek = Numbers
                'Vepsání jmenin
                _months(m).Days(d).NameDay = Nameday(m)(d)
            Next
            _months(m).MonthName = GetMonthName(m + 1)
            _months(m).Month = m + 1
            ' After For d = 0 To n - 1 ends, d holds n; for a 31-day month the loop exits with d =
            ' 31, which is the day count.
            _months(m).CountOfDays = d
            _months(m).CountOfHolidays = Holiday
            _months(m).CountOfWeekendDays = Weekend
            _months(m).CountOfWorkingDays = WorkingDay
            _months(m).CountOfWeekendHolidays = WeekendHoliday
            _months(m).CountOfWorkingHolidays = WorkingHoliday
            ' Filters the already loaded _holidays by month. It gives Nothing when the month has
            ' no holidays or none were loaded.
            _months(m).Holidays = GetMonthHolidays(m + 1)
        Next
    End Sub

    'Načtení svátků daného roku do tabulky svátků
    Private Sub FillHolidays(ByVal Year As Integer)
        ' Reads only rows for the requested year that have a Datum value, sorted by month and day.
        ' Each row becomes one stctHolidays entry.
        Dim d As SqlDataAdapter
        Dim ds As DataSet
        Dim r As DataRowCollection
        Dim count As Integer
        Dim Datum As Date

        'Počet svátků které budou načtený
        d = New SqlDataAdapter("SELECT * FROM KALENDAR_Svatky WHERE Rok = " & Year & " AND Datum IS NOT NULL ORDER BY Mesic, Den", Database.Connection)

        ' Any failure here is reported in a message box. The year is then built without holidays,
        ' or with only the rows read before the error. Unread slots keep Year 0 and never match
        ' _year.
        Try
            ds = New DataSet
            'Načtení svátků z databáze
            _holidays = Nothing
            d.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                r = ds.Tables(0).Rows
                'Zjištění počtu svátků(hodnoty pracujeme od 0 podřazeno ale count vrací od 1 po 'n' proto proměnná čítající od 0 -line 1 (zjištění upperbound tabulky))
                'Načtení položek tabulky svátků
                ReDim _holidays(r.Count - 1)
                For count = 0 To r.Count - 1
                    ' This date is built from Year, Mesic and Den and gives the weekday and day of
                    ' year. HolidayDate below comes from the row's own Datum column instead.
                    Datum = CType(Year & "-" & CInt(r(count)("Mesic")) & "-" & CInt(r(count)("Den")), DateTime)
                    _holidays(count).ID = CInt(r(count)("ID"))
                    _holidays(count).IDSvatek = CInt(r(count)("IDSvatek"))
                    _holidays(count).Year = Year
                    _holidays(count).Month = CInt(r(count)("Mesic"))
                    _holidays(count).Day = CInt(r(count)("Den"))
                    _holidays(count).Name = CStr(r(count)("Nazev"))
                    ' RecountDay turns .NET numbering (Sunday = 0) into Monday = 0; adding 1 gives
                    ' the 1-based index that GetDayName expects.
                    _holidays(count).DayName = GetDayName(RecountDay(Datum.DayOfWeek) + 1)
                    _holidays(count).MonthName = GetMonthName(CInt(r(count)("Mesic")))
                    _holidays(count).DayOfYear = Datum.DayOfYear
                    _holidays(count).HolidayDate = CDate(r(count)("Datum"))
                    Datum = Nothing
                Next
            End If
        Catch
            UI.MsgboxTranslated("Selhalo načtení svátků z databáze. ", MsgBoxStyle.Critical, "Yearbook module error", "")
        Finally
            ' Runs whether the fill succeeded or failed.
            Database.Close(d)
        End Try
    End Sub

    'Vytvoření dne
    Private Function CreateDay(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer) As stctDays
        ' Builds one day record. The day must exist in Year/Month, otherwise the date construction
        ' throws.
        Dim DayDate As Date
        Dim IsH As stctIsHoliday

        CreateDay = Nothing
        IsH = Nothing
        ' DayDate drives the weekday, day-of-year and holiday fields. CurrentDate below is built
        ' separately from the numeric parts, independent of the current culture.
        DayDate = CDate(Year & "-" & Month & "-" & Day)

        'Nastavení dne v měsíci
        CreateDay.DayOfMonth = Day
        'Nastavení aktuálního data 
        CreateDay.CurrentDate = New Date(Year, Month, Day)
        'Nastavení dne v roce
        CreateDay.DayOfYear = DayDate.DayOfYear
        'Nastavení dne v týdnu
        CreateDay.DayOfWeek = RecountDay(DayDate.DayOfWeek) + 1
        'Nastavení jména dne v týdnu
        CreateDay.DayName = GetDayName(RecountDay(DayDate.DayOfWeek) + 1)

        'Zjistění jestli den je sobota, neděle, případně víkend
        If DayDate.DayOfWeek = DayOfWeek.Saturday Then CreateDay.IsSaturday = True Else CreateDay.IsSaturday = False
        If DayDate.DayOfWeek = DayOfWeek.Sunday Then CreateDay.IsSunday = True Else CreateDay.IsSunday = False
        If DayDate.DayOfWeek = DayOfWeek.Saturday Or DayDate.DayOfWeek = DayOfWeek.Sunday Then CreateDay.IsWeekend = True Else CreateDay.IsWeekend = False

        'Označení svátku
        IsH = IsDateHoliday(Month, Day)
        If IsH.IsHoliday Then
            CreateDay.IsHoliday = True
            CreateDay.Holiday = IsH.Holiday
        Else
            CreateDay.IsHoliday = False
            CreateDay.Holiday = Nothing
        End If

        Return CreateDay
    End Function

    'Určení zda je daný den svátek
    Public Function IsDateHoliday(ByVal Month As Integer, ByVal Day As Integer) As stctIsHoliday
        ' Linear scan over _holidays. The first entry matching _year, month and day wins, so a
        ' second holiday on the same date is not returned here.
        Dim IsHoliday As stctIsHoliday
        Dim count As Integer

        'Vytvoření výstupu
        IsHoliday = Nothing
        'Pokud tabulka svátků nebyla naplněna tak se opouští funkce s již výstupními nulovými hodnotami
        If IsNothing(_holidays) Then
            IsHoliday.IsHoliday = False
            Return IsHoliday
        End If

        'Procházení tabulky svátků a hledání zda existuje takové datum
        For count = 0 To UBound(_holidays)
            If (_holidays(count).Year = _year And _holidays(count).Month = Month And _holidays(count).Day = Day) Then
                'Nastavení návratové hodnoty
                IsHoliday.IsHoliday = True
                IsHoliday.Holiday = _holidays(count)
                Return IsHoliday
            End If
        Next
        'Žádný den neodpovídá hledanému dnu mezi svátky
        IsHoliday.IsHoliday = False
        Return IsHoliday
    End Function

    'Vracení svátků daného měsíce
    Public Function GetMonthHolidays(ByVal Month As Integer) As stctHolidays()
        ' Collects matching holidays in table order, which follows the query's month/day sorting.
        ' The array grows by one with ReDim Preserve per match.
        Dim result As stctHolidays()
        Dim count As Integer
        Dim p As Integer

        result = Nothing
        'Pokud tabulka svátků nebyla naplněna tak se opouští funkce s již výstupními nulovými hodnotami
        If IsNothing(_holidays) Then Return Nothing
        p = 0
        'Procházení tabulky svátků a hledání zda existuje takové datum
        For count = 0 To UBound(_holidays)
            If (_holidays(count).Year = _year And _holidays(count).Month = Month) Then
                ReDim Preserve result(p)
                result(p) = _holidays(count)
                p += 1
            End If
        Next
        ' Still Nothing when no holiday matched, not an empty array. Callers must test for Nothing
        ' before reading Length.
        Return result
    End Function
#Region "Properties"
    'Vracení podle celkových indexů
    Default Public ReadOnly Property GetMonth(ByVal Month As Integer) As stctMonths
        Get
            ' Month is 1-based (1 = January); 0 or 13 is out of the array's range.
            Return _months(Month - 1)
        End Get
    End Property

    'vracení podle čísla měsíce
    Public ReadOnly Property GetDay(ByVal Month As Integer, ByVal Day As Integer) As stctDays
        Get
            ' Both arguments are 1-based. Day must not exceed that month's day count in this year,
            ' for example 29 for February only in leap years.
            Return _months(Month - 1).Days(Day - 1)
        End Get
    End Property

    'Vraci celkový počet týdnů v roce
    Public ReadOnly Property GetCountOfWeeks() As Integer
        Get
            ' Index 30 is December 31, so this is the week number of the last day: the count of
            ' weeks begun during the year.
            Return _months(11).Days(30).NumberOfWeek
        End Get
    End Property

#End Region

#Region "Shared reading methodes"
    'Zjišťění názvu dne podle daného indexu
    Public Shared ReadOnly Property GetDayName(ByVal Day As Integer) As String
        Get
            ' Day is 1-based with Monday = 1, the same numbering CreateDay stores in DayOfWeek.
            Return __daysofweek(Day - 1)
        End Get
    End Property

    ''' <summary>
    ''' Converts a .NET DayOfWeek value (Sunday = 0 … Saturday = 6) to a Monday-first zero-based
    ''' index. Sunday 0 becomes 7 and then 6, and Wednesday 3 becomes 2.
    ''' </summary>
    Private Shared ReadOnly Property RecountDay(ByVal USDay As Integer) As Integer
        Get
            If USDay = 0 Then USDay = 7
            Return USDay - 1
        End Get
    End Property

    'Zjišťění názvu měsíce podle daného indexu
    Public Shared ReadOnly Property GetMonthName(ByVal Month As Integer) As String
        Get
            ' Month is 1-based; values outside 1–12 raise an index error.
            Return __monthsofyear(Month - 1)
        End Get
    End Property

    'Zjišťění jména na daný den
    Public Shared ReadOnly Property GetNameDay(ByVal Month As Integer, ByVal Day As Integer) As String
        Get
            Try
                ' Out-of-range month or day is caught and returns "" instead of raising. February
                ' 29 returns its table entry in any year.
                Return Nameday(Month - 1)(Day - 1)
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    'Zjišťění počtu dnů v daném měsíci
    Public Shared ReadOnly Property GetCountOfDays(ByVal Year As Integer, ByVal Month As Integer) As Integer
        Get
            ' Thin wrapper that needs no Yearbook instance; an invalid month throws from
            ' DaysInMonth.
            Return DateTime.DaysInMonth(Year, Month)
        End Get
    End Property

    'Sada metod pro UItools
    'Naplňuje combobox sender názvy měsíců a pokud je parametr SelectMonth 0<x<13 pak je vybrán tento měsíc
    Public Shared Sub Months_FillCombo(ByVal sender As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal SelectMonth As Integer = -1)
        Dim i As Integer

        ' Each item's value is the month number 1–12 and its text is the Czech month name, so the
        ' selected value can be used directly as a month.
        sender.Items.Clear()
        For i = 0 To 11
            sender.Items.Add(i + 1, __monthsofyear(i))
        Next

        ' The default -1 and any other value outside 1–12 select January (index 0).
        If SelectMonth < 1 Or SelectMonth > 12 Then
            sender.SelectedIndex = 0
        Else
            sender.SelectedIndex = SelectMonth - 1
        End If
    End Sub

    'Funkce načtení systémového času na serveru
    Public Shared Function GetServerDateTime() As Date
        ' Reads the clock of the database server, not the local machine. On failure it shows a
        ' message and returns the default Date value.
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT GETDATE()"
            Return CDate(cmd.ExecuteScalar())
        Catch
            UI.MsgboxTranslated("Selhalo načtení datumu a času ze serveru. ", MsgBoxStyle.Critical, "Yearbook module error", "")
            Return Nothing
        Finally
            Database.Close(cmd)
        End Try
    End Function

    'Funkce vracející příslušnou část datumu a časy ze serveru
    Public Shared Function GetServerDateTimePart(ByVal Datum As Object, ByVal DatePart As enumServerDatePart) As Object
        ' The date value is sent as the @Datum parameter. Only the part name, chosen from a fixed
        ' list, is inserted into the SQL text.
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim p As String

        Select Case DatePart
            Case enumServerDatePart.day_d
                p = "d"
            Case enumServerDatePart.day_dd
                p = "dd"
            Case enumServerDatePart.dayofyear_dy
                p = "dy"
            Case enumServerDatePart.dayofyear_y
                p = "y"
            Case enumServerDatePart.hour_hh
                p = "hh"
            Case enumServerDatePart.millisecond_ms
                p = "ms"
            Case enumServerDatePart.minute_mi
                p = "mi"
            Case enumServerDatePart.minute_n
                p = "n"
            Case enumServerDatePart.month_m
                p = "m"
            Case enumServerDatePart.month_mm
                p = "mm"
            Case enumServerDatePart.quarter_q
                p = "q"
            Case enumServerDatePart.quarter_qq
                p = "qq"
            Case enumServerDatePart.second_s
                p = "s"
            Case enumServerDatePart.second_ss
                p = "ss"
            Case enumServerDatePart.week_wk
                p = "wk"
            Case enumServerDatePart.week_ww
                p = "ww"
            Case enumServerDatePart.weekday_dw
                p = "dw"
            Case enumServerDatePart.year_yy
                p = "yy"
            Case enumServerDatePart.year_yyyy
                p = "yyyy"
            ' Every declared member has a case, so this branch only catches integers cast to the
            ' enum that match no member.
            Case Else
                p = ""
        End Select

        If p = "" Then
            UI.MsgboxTranslated("Neznámá část data. ", MsgBoxStyle.Critical, "Yearbook module error", "")
            Return Nothing
        End If

        Try
            cmd.CommandText = "SELECT DATEPART(" & p & ", @Datum)"
            ' A Nothing date is sent as an empty string, and the server then evaluates DATEPART on
            ' that value.
            cmd.Parameters.AddWithValue("@Datum", If(Datum, ""))
            Return cmd.ExecuteScalar()
        Catch
            UI.MsgboxTranslated("Selhalo načtení datumu a času ze serveru. ", MsgBoxStyle.Critical, "Yearbook module error", "")
            Return Nothing
        Finally
            Database.Close(cmd)
        End Try
    End Function

#End Region

#Region "Shared value tools"
    'Funkce vrací číselnou reprezentaci datumu
    Public Shared Function GetDateToValue(ByVal Datum As Object) As Integer
        ' Packs the date with day in bits 0–4, month in bits 5–8 and year above. 2024-03-15 gives
        ' 2024*512 + 2*32 + 14 = 1036366. When Datum is not a date, no Return runs and the
        ' function yields 0.
        If IsDate(Datum) Then Return Datum.Year * 512 + (Datum.Month - 1) * 32 + (Datum.Day - 1)
    End Function

    'Funkce vrací datum z číselné reprezentace
    Public Shared Function GetDateFromValue(ByVal Value As Integer) As Date
        Dim d, m, y As Integer

        ' Reverses GetDateToValue by masking. For 1036366, 1036366 And 31 = 14 (day 15), And 480 =
        ' 64, which divided by 32 gives 2 (March), and And -512 = 1036288, which divided by 512
        ' gives 2024.
        d = Value And 31
        m = (Value And 480) / 32
        y = (Value And -512) / 512

        Return New Date(y, m + 1, d + 1)
    End Function

    'Funkce vracející číselnou reprezentaci data vytvořenou na základě jednotlivých částí
    Public Shared Function GetDateValueFromParts(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer) As Integer
        ' Same packing as GetDateToValue but without checking that the date exists; Day 31 in a
        ' 30-day month still produces a value.
        Return Year * 512 + (Month - 1) * 32 + (Day - 1)
    End Function

    'Funkce vracející datum složené z dílčích částí
    Public Shared Function GetDateFromParts(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer) As Date
        ' Throws for a date that does not exist, such as February 30.
        Dim d As Date = New Date(Year, Month, Day)
        Dim out As Date = d.Date
        d = Nothing
        Return out
    End Function

    'Sada funkcí pro vracení struktury popisující datum
    'Funkce vracející datum definované dílčími částmi
    Public Shared Function DatumStructure(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer) As stctDateValue
        ' Creates a full Yearbook for the year, including the holiday database query, just to read
        ' the day name.
        Dim DVal As stctDateValue
        Dim y As New Yearbook(Year)

        DVal.DatumValue = GetDateValueFromParts(Year, Month, Day)
        DVal.Day = Day
        DVal.Month = Month
        DVal.Year = Year
        DVal.MonthName = GetMonthName(Month)
        ' Month and Day are 1-based here; GetDay throws if the day is beyond the month's length in
        ' that year.
        DVal.DayName = y.GetDay(Month, Day).DayName
        DVal.Datum = GetDateFromParts(Year, Month, Day)

        'Uvolňování zdrojů
        y.Dispose()
        y = Nothing

        Return DVal
    End Function

    'Funkce vracející datum definované DateValue parametrem
    Public Shared Function DatumStructure(ByVal Value As Integer) As stctDateValue
        Dim d, m, y As Integer
        ' Same bit unpacking as GetDateFromValue, then adding 1 to day and month turns the stored
        ' 0-based parts into calendar values.
        d = Value And 31
        m = (Value And 480) / 32
        y = (Value And -512) / 512
        d = d + 1
        m = m + 1

        Return DatumStructure(y, m, d)
    End Function

    'Funkce vracející datum definované Standartním Date datatypem
    Public Shared Function DatumStructure(ByVal Datum As Date) As stctDateValue
        ' Goes through the packed value and then back into parts, so only the year, month and day
        ' of Datum are kept and any time of day is dropped.
        Return DatumStructure(GetDateToValue(Datum))
    End Function

#End Region

    'Funkce pro přidání měsíce (jen měsíce) definováno v čísle
    Public Shared Function AddMonth(ByVal Value As Integer, ByVal MonthsToAdd As Integer) As stctDateValue
        ' Takes a packed date and returns the description of the date MonthsToAdd months later; a
        ' negative count moves backward.
        Dim D As stctDateValue
        Dim Datum As Date

        D = DatumStructure(Value)
        Datum = New Date(D.Year, D.Month, D.Day)
        ' AddMonths keeps the day when possible and otherwise uses the last day of the target
        ' month. Packed 2024-01-31 plus 1 gives February 29, 2024, while 2023-01-31 plus 1 gives
        ' February 28, 2023.
        Datum = Datum.AddMonths(MonthsToAdd)

        D = DatumStructure(Datum)

        Return D
    End Function
End Class
