' Builds one accounting report. The report is stored as a header row in UCTO_VYKAZ_Rozvaha plus
' item rows in UCTO_VYKAZ_Rozvaha_Polozky, and its amounts come from journal entries in
' UCTO_Denik. A caller picks a year, a month or a date range through one of the Generate
' overloads, which store the period in fields and then run GenerateReport either on the caller's
' thread or on a BackgroundWorker. GenerateReport clears the current user's earlier data, rewrites
' the header and inserts per-row sums. It then evaluates the formula rows from UCTO_SBL_Rozvaha
' twice, once into Castka and once into Castka_Minula. Progress goes from the worker through
' BG_ProgressChanged to the IProgress events, and every SQL statement runs on the shared
' Core.NETCore.Database.Connection.
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UserInterface.Progress

Imports System.Data.SqlClient

''' <summary>
''' Each instance owns one report ID for its whole life. Calling Generate again on the same instance
''' regenerates into that same ID, because BaseClearReport first removes the items already stored
''' under it.
''' </summary>
Public Class AccountingResultProfitAnLoss
    Implements Progress.IProgress
    Implements IDisposable

    ''' <summary>
    ''' Main events carry the step of GenerateReport out of a maximum of 5, with a stage text.
    ''' </summary>
    Public Event MainProgressChanged(Max As Integer, Value As Integer, Text As String) Implements Progress.IProgress.MainProgressChanged
    Public Event OnEnd() Implements Progress.IProgress.OnEnd
    Public Event OnStart() Implements Progress.IProgress.OnStart
    ''' <summary>
    ''' Sub events carry formula-row progress from GenerateSummaryRows: the current row index
    ''' against the number of rows with JeSoucet=1.
    ''' </summary>
    Public Event SubProgressChanged(Max As Integer, Value As Integer, Text As String) Implements Progress.IProgress.SubProgressChanged


    ''' <summary>
    ''' Primary key of this report's header row, taken from NewID in the constructor. Every header
    ''' update, item insert and formula lookup in this class is scoped by it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Chooses which Base* generator runs and which period columns BaseSaveReport writes. Each
    ''' Generate overload sets it before anything else happens.
    ''' </summary>
    Private iRange As AccountingResults.AccountingResultRange = AccountingResults.AccountingResultRange.Year
    Private iIDBranch As Integer = -1
    ''' <summary>
    ''' Only BaseGenerateYear reads this, to move the cutoff for previous-year figures. Only the
    ''' year overload sets it, so the other overloads leave whatever an earlier call stored.
    ''' </summary>
    Private iComparablePeriod As Boolean = False
    ''' <summary>
    ''' -1 marks unset. The Month range passes iMonth to DateSerial and Date.DaysInMonth, and
    ''' DaysInMonth throws for a month outside 1 to 12.
    ''' </summary>
    Private iYear As Integer = -1
    Private iMonth As Integer = -1
    ''' <summary>
    ''' Only the DateRange case reads these dates; the SQL treats both ends as inclusive (&gt;= and
    ''' &lt;=).
    ''' </summary>
    Private iDateFrom As Date = Nothing
    Private iDateTo As Date = Nothing
    ''' <summary>
    ''' Written to the Nazev column of the header after escaping with CorrectSQLString.
    ''' </summary>
    Private iText As String = ""

    ''' <summary>
    ''' Exposes the header key so callers can find the stored rows once generation ends.
    ''' </summary>
    ReadOnly Property ID As Integer
        Get
            Return iID
        End Get
    End Property

    ReadOnly Property Range As AccountingResults.AccountingResultRange
        Get
            Return iRange
        End Get
    End Property

    ''' <summary>
    ''' The ID is allocated up front, so ID is readable before Generate runs. Progress reporting is
    ''' switched on here because BackgroundWorker.ReportProgress throws when WorkerReportsProgress
    ''' is False, and GenerateReport calls it on both paths.
    ''' </summary>
    Public Sub New()
        iID = Core.NETCore.Database.NewID("UCTO_VYKAZ_Rozvaha")
        BG.WorkerReportsProgress = True
    End Sub

    ''' <summary>
    ''' Year report. Each overload records its period, raises OnStart, then either queues the work
    ''' on BG or runs it on the caller's thread. OnEnd is raised only from BG_RunWorkerCompleted, so
    ''' only the async path raises it.
    ''' </summary>
    Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, Year As Integer, ComparablePeriod As Boolean)
        iRange = AccountingResults.AccountingResultRange.Year
        iComparablePeriod = ComparablePeriod
        iIDBranch = IDBranch
        iYear = Year
        iText = TextInfo
        RaiseEvent OnStart()
        If Async Then
            StartAsync()
        Else
            GenerateReport()
        End If
    End Sub

    ''' <summary>
    ''' Month report. iComparablePeriod is not set here and takes no part in the month query.
    ''' </summary>
    Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, Year As Integer, Month As Integer)
        iRange = AccountingResults.AccountingResultRange.Month
        iIDBranch = IDBranch
        iYear = Year
        iMonth = Month
        iText = TextInfo
        RaiseEvent OnStart()
        If Async Then
            StartAsync()
        Else
            GenerateReport()
        End If
    End Sub

    ''' <summary>
    ''' Date-range report. The previous-period figures use both dates moved back one year.
    ''' </summary>
    Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, DateFrom As Date, DateTo As Date)
        iRange = AccountingResults.AccountingResultRange.DateRange
        iIDBranch = IDBranch
        iDateFrom = DateFrom
        iDateTo = DateTo
        iText = TextInfo
        RaiseEvent OnStart()
        If Async Then
            StartAsync()
        Else
            GenerateReport()
        End If
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while BG is still busy, so a second async
    ''' Generate on this instance must wait for OnEnd.
    ''' </summary>
    Private Sub StartAsync()
        BG.WorkerReportsProgress = True
        BG.WorkerSupportsCancellation = True
        BG.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below attach DoWork, ProgressChanged and
    ''' RunWorkerCompleted.
    ''' </summary>
    Private WithEvents BG As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Runs on a thread-pool thread. The Base* methods and GenerateSummaryRows catch their own
    ''' exceptions and route them to ErrorHandler.
    ''' </summary>
    Private Sub BG_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        GenerateReport()
    End Sub

    ''' <summary>
    ''' The order of steps matters. Clearing must come first so that the item table holds only the
    ''' rows about to be built. The Base* insert must come before GenerateSummaryRows, whose
    ''' formulas read those item rows. The first formula pass fills Castka and the second fills
    ''' Castka_Minula.
    ''' </summary>
    Private Sub GenerateReport()
        ' Step 1 of 5 is reported before any database work starts.
        BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Příprava", 5, 1))

        ' Removes this user's earlier items, including any left under this ID by a previous
        ' Generate, and removes the user's other headers.
        BaseClearReport()
        ' Header fields for this ID are written before any item is inserted.
        BaseSaveReport()

        ' There is no Case Else, so a range value outside these three leaves only the header
        ' written.
        Select Case iRange
            Case AccountingResults.AccountingResultRange.Year
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Generování výkazu", 5, 2))
                BaseGenerateYear()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce", 5, 4))
                GenerateSummaryRows()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                ' True switches both the summed column and the stored column to Castka_Minula.
                GenerateSummaryRows(True)
            Case AccountingResults.AccountingResultRange.Month
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Generování výkazu", 5, 2))
                BaseGenerateMonth()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce", 5, 3))
                GenerateSummaryRows()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                GenerateSummaryRows(True)
            Case AccountingResults.AccountingResultRange.DateRange
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Generování výkazu", 5, 2))
                BaseGenerateDateRange()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce", 5, 3))
                GenerateSummaryRows()
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                GenerateSummaryRows(True)
        End Select

        BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.MainBar, "Dokončení...", 5, 5))
    End Sub

    ''' <summary>
    ''' UserState is an IProgresObject because every ReportProgress call in this class passes one.
    ''' Any level other than MainBar and SingleBar raises nothing.
    ''' </summary>
    Private Sub BG_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BG.ProgressChanged
        Dim obj As IProgresObject = e.UserState

        Select Case obj.Level
            Case ProgressLevel.MainBar
                RaiseEvent MainProgressChanged(obj.Maximum, CInt(obj.Value), obj.Text)
            Case ProgressLevel.SingleBar
                RaiseEvent SubProgressChanged(obj.Maximum, CInt(obj.Value), obj.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Fires after DoWork returns, even when a step swallowed an error through ErrorHandler, so
    ''' OnEnd does not signal success.
    ''' </summary>
    Private Sub BG_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        RaiseEvent OnEnd()
    End Sub

    ''' <summary>
    ''' Updates the existing header row whose ID is iID; it inserts nothing. The text is built by
    ''' concatenation, with only Nazev escaped.
    ''' </summary>
    Private Sub BaseSaveReport()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Every fragment ends in ", " so the next assignment can follow. ID_Stredisko is
            ' appended last and closes the SET list without a trailing comma.
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "UCTO_VYKAZ_Rozvaha SET" & vbTab & vbTab & "" _
                & "Nazev='" & Core.NETCore.Database.CorrectSQLString(iText) & "', " _
                & vbTab & vbTab & vbTab & "ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                & vbTab & vbTab & vbTab & "Datum_Sestaveni=GetDate(), "

            Select Case Range
                ' ID_Typ 1. For iYear Y the report date is December 31 of Y, and Obdobi_Mesic is
                ' stored as -1.
                Case AccountingResults.AccountingResultRange.Year
                    cmd.CommandText = cmd.CommandText _
                        & vbTab & vbTab & "Obdobi_Rok=" & iYear & ", " _
                        & vbTab & vbTab & "Obdobi_Mesic=" & -1 & ", " _
                        & vbTab & vbTab & "ID_Typ=" & 1 & ", " _
                        & vbTab & vbTab & "Datum_Rozvaha=" & Core.NETCore.Database.cSQLDat(DateSerial(iYear, 12, 31)) & ", "
                ' ID_Typ 2. The report date is the last day of the month: iMonth 2 gives day 29 in
                ' a leap year and day 28 otherwise.
                Case AccountingResults.AccountingResultRange.Month
                    cmd.CommandText = cmd.CommandText _
                        & vbTab & vbTab & "Obdobi_Rok=" & iYear & ", " _
                        & vbTab & vbTab & "Obdobi_Mesic=" & iMonth & ", " _
                        & vbTab & vbTab & "ID_Typ=" & 2 & ", " _
                        & vbTab & vbTab & "Datum_Rozvaha=" & Core.NETCore.Database.cSQLDat(DateSerial(iYear, iMonth, Date.DaysInMonth(iYear, iMonth))) & ", "
                ' ID_Typ 3. This case also fills Datum_Od and Datum_Do, stores -1 for year and
                ' month, and uses the range end as the report date.
                Case AccountingResults.AccountingResultRange.DateRange
                    cmd.CommandText = cmd.CommandText _
                    & vbTab & vbTab & "Obdobi_Rok=" & -1 & ", " _
                    & vbTab & vbTab & "Obdobi_Mesic=" & -1 & "," _
                    & vbTab & vbTab & "Datum_Od=" & Core.NETCore.Database.cSQLDat(iDateFrom) & ", " _
                    & vbTab & vbTab & "Datum_Do=" & Core.NETCore.Database.cSQLDat(iDateTo) & ", " _
                    & vbTab & vbTab & "ID_Typ=" & 3 & " , " _
                    & vbTab & vbTab & "Datum_Rozvaha=" & Core.NETCore.Database.cSQLDat(iDateTo) & ", "
            End Select

            cmd.CommandText = cmd.CommandText _
                & vbTab & "ID_Stredisko=" & iIDBranch

            cmd.CommandText = cmd.CommandText _
                & " WHERE" & vbTab & vbTab & "ID=" & iID

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' One batch holds two statements. The first deletes the item rows of every header owned by the
    ''' current user, this report's included. The second deletes those headers except iID. Items go
    ''' first so that no item outlives its header. The scope is the user, not the report, so
    ''' generating removes the same user's other stored reports.
    ''' </summary>
    Private Sub BaseClearReport()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "DELETE" & vbTab & vbTab & "UCTO_VYKAZ_Rozvaha_Polozky WHERE ID_Rozvaha in (SELECT ID FROM UCTO_VYKAZ_Rozvaha WHERE ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ")" _
                & " DELETE" & vbTab & vbTab & "UCTO_VYKAZ_Rozvaha WHERE" _
                & vbTab & "ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID _
                & " AND ID != " & iID

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BaseGenerateYear()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        ' The timeout is 3000 seconds because the query scans UCTO_Denik once per joined slice.
        cmd.CommandTimeout = 3000
        Try

            ' Cutoff for previous-year movements. With iComparablePeriod set and iYear equal to
            ' the current year, the cutoff is today's day and month in iYear-1 at 23:59:59, so
            ' both years cover the same part of the year; run on day 14 of month 3, it is day 14
            ' of month 3 of iYear-1. Every other branch gives December 31 of iYear-1 at 23:59:59.
            ' On 29 February, with a non-leap previous year, DateSerial rolls the day over into 1
            ' March.
            Dim paramDate As Date = Now()

            If iComparablePeriod Then
                If iYear = Now.Year Then
                    paramDate = DateSerial(iYear - 1, Now.Month, Now.Day).AddHours(23).AddMinutes(59).AddSeconds(59)
                Else
                    If iYear < Now.Year Then
                        paramDate = DateSerial(iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
                    ElseIf iYear > Now.Year Then
                        paramDate = DateSerial(iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
                    End If
                End If
            Else
                If iYear = Now.Year Then
                    paramDate = DateSerial(iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
                Else
                    If iYear < Now.Year Then
                        paramDate = DateSerial(iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
                    ElseIf iYear > Now.Year Then
                        paramDate = DateSerial(iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
                    End If
                End If
            End If

            ' Ucty is the set of distinct account codes posted on either side in @Rok or
            ' @RokMinuly. The inner JOIN keeps only codes that have a UCTO_Predkontace entry with
            ' ID_TypUctu 1, which supplies the target ID_Radek and JeOpravkovy. Each LEFT JOIN
            ' sums one side (MD or DL) of one slice of the journal: current or previous year,
            ' PocitatvPocatecnimStavu 0 or 1, and ID_TypOperace null, -1 or 0 only.
            cmd.CommandText = "DECLARE @IDRozvaha int ; SET @IDRozvaha = " & iID _
                & " DECLARE @Rok int ; SET @Rok = " & iYear _
                & " DECLARE @RokMinuly int ; SET @RokMinuly = " & iYear - 1 _
                & "  INSERT INTO UCTO_Vykaz_Rozvaha_Polozky " _
            & "			( " _
            & "			ID_Rozvaha, " _
            & "			ID_Radek, " _
            & "			Castka, " _
            & "			Castka_Korekce, " _
            & "			Castka_Minula " _
            & "			) " _
            & "			SELECT " _
            & "	@IDRozvaha, " _
            & "			ID_Radek, " _
            & "			sum(Castka) as Castka, " _
            & "			sum(CastkaOpravky) as CastkaOpravky, " _
            & "			sum(CastkaMinula) as CastkaMinula " _
            & "FROM					" _
            & "( " _
            & "						SELECT " _
            & "	isnull(Ucty.Ucet,'000000') as Ucet, " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 0 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as Castka , " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 1 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as CastkaOpravky, " _
            & "					(isnull(MCastkaMDPocatek.Castka,0.00) - isnull(MCastkaDLPocatek.Castka,0.00)) + (isnull(MCastkaMD.Castka,0.00) - isnull(MCastkaDL.Castka,0.00)) as CastkaMinula, " _
            & "					isnull(UCTO_Predkontace.IDRadek_Rozvaha,-1) as ID_Radek " _
            & "			FROM	( " _
            & "					SELECT	UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum) in (@Rok,@RokMinuly) " _
            & "					UNION " _
            & "					SELECT	UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum) in (@Rok,@RokMinuly) " _
            & "					) Ucty " _
            & "										JOIN		(SELECT IDRadek_Rozvaha,JeOpravkovy, Cislo FROM UCTO_Predkontace WHERE ID_TypUctu=1) UCTO_Predkontace  " _
            & "								ON Ucty.Ucet=UCTO_Predkontace.Cislo " _
            & "										LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " _
            & "								ON Ucty.Ucet = CastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " _
            & "								ON Ucty.Ucet = CastkaDL.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMDPocatek " _
            & "								ON Ucty.Ucet = CastkaMDPocatek.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDLPocatek " _
            & "								ON Ucty.Ucet = CastkaDLPocatek.Ucet " _
            & "										LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Core.NETCore.Database.cSQLDat(paramDate) & ") UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " _
            & "								ON Ucty.Ucet = MCastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Core.NETCore.Database.cSQLDat(paramDate) & ") UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " _
            & "								ON Ucty.Ucet = MCastkaDL.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Core.NETCore.Database.cSQLDat(paramDate) & ") UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMDPocatek " _
            & "								ON Ucty.Ucet = MCastkaMDPocatek.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Core.NETCore.Database.cSQLDat(paramDate) & ") UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDLPocatek " _
            & "								ON Ucty.Ucet = MCastkaDLPocatek.Ucet " _
            & "						) DTBL GROUP BY ID_Radek "
            ' For each account, the MD-DL difference of @Rok goes to Castka, or to CastkaOpravky
            ' (inserted as Castka_Korekce) when JeOpravkovy is 1. CastkaMinula adds the previous
            ' year's PocitatvPocatecnimStavu 1 difference to its ordinary difference. Accounts are
            ' then summed per ID_Radek into one item row each. Example: MD 1000 and DL 300 in @Rok
            ' on a JeOpravkovy 0 account give Castka 700 and Castka_Korekce 0.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BaseGenerateMonth()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        cmd.CommandTimeout = 3000
        Try
            cmd.CommandText = "DECLARE @IDRozvaha int ; SET @IDRozvaha = " & iID _
                & " DECLARE @Rok int ; SET @Rok = " & iYear _
                & " DECLARE @Mesic int ; SET @Mesic = " & iMonth _
                & " DECLARE @RokMinuly int ; SET @RokMinuly = " & iYear - 1 _
                & "  INSERT INTO UCTO_Vykaz_Rozvaha_Polozky " _
            & "			( " _
            & "			ID_Rozvaha, " _
            & "			ID_Radek, " _
            & "			Castka, " _
            & "			Castka_Korekce, " _
            & "			Castka_Minula " _
            & "			) " _
            & "			SELECT " _
            & "	@IDRozvaha, " _
            & "			ID_Radek, " _
            & "			sum(Castka) as Castka, " _
            & "			sum(CastkaOpravky) as CastkaOpravky, " _
            & "			sum(CastkaMinula) as CastkaMinula " _
            & "FROM					" _
            & "( " _
            & "						SELECT " _
            & "	isnull(Ucty.Ucet,'000000') as Ucet, " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 0 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as Castka , " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 1 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as CastkaOpravky, " _
            & "					isnull(MCastkaMD.Castka,0.00) - isnull(MCastkaDL.Castka,0.00) as CastkaMinula, " _
            & "					isnull(UCTO_Predkontace.IDRadek_Rozvaha,-1) as ID_Radek " _
            & "			FROM	( " _
            & "					SELECT	UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum)=@Rok AND Month(Datum)=@Mesic " _
            & "					UNION " _
            & "					SELECT	UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum)=@Rok AND Month(Datum)=@Mesic " _
            & "					) Ucty " _
            & "										JOIN		(SELECT IDRadek_Rozvaha,JeOpravkovy, Cislo FROM UCTO_Predkontace WHERE ID_TypUctu=1) UCTO_Predkontace  " _
            & "								ON Ucty.Ucet=UCTO_Predkontace.Cislo " _
            & "					LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok AND Month(Datum)=@Mesic) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " _
            & "								ON Ucty.Ucet = CastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok AND Month(Datum)=@Mesic) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " _
            & "								ON Ucty.Ucet = CastkaDL.Ucet " _
            & "										LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly) UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " _
            & "								ON Ucty.Ucet = MCastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly) UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " _
            & "								ON Ucty.Ucet = MCastkaDL.Ucet " _
            & "						) DTBL GROUP BY ID_Radek "
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BaseGenerateDateRange()
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        cmd.CommandTimeout = 3000
        Try
            cmd.CommandText = "DECLARE @IDRozvaha int ; SET @IDRozvaha = " & iID _
                & " DECLARE @DatumOd DateTime ; SET @DatumOd = " & Core.NETCore.Database.cSQLDat(iDateFrom) _
                & " DECLARE @DatumDo DateTime ; SET @DatumDo = " & Core.NETCore.Database.cSQLDat(iDateTo) _
                & " DECLARE @DatumOdMinule DateTime ; SET @DatumOdMinule = " & Core.NETCore.Database.cSQLDat(iDateFrom.AddYears(-1)) _
                & " DECLARE @DatumDoMinule DateTime ; SET @DatumDoMinule = " & Core.NETCore.Database.cSQLDat(iDateTo.AddYears(-1)) _
                & "  INSERT INTO UCTO_Vykaz_Rozvaha_Polozky " _
            & "			( " _
            & "			ID_Rozvaha, " _
            & "			ID_Radek, " _
            & "			Castka, " _
            & "			Castka_Korekce, " _
            & "			Castka_Minula " _
            & "			) " _
            & "			SELECT " _
            & "	@IDRozvaha, " _
            & "			ID_Radek, " _
            & "			sum(Castka) as Castka, " _
            & "			sum(CastkaOpravky) as CastkaOpravky, " _
            & "			sum(CastkaMinula) as CastkaMinula " _
            & "FROM					" _
            & "( " _
            & "						SELECT " _
            & "	isnull(Ucty.Ucet,'000000') as Ucet, " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 0 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as Castka , " _
            & "					CASE WHEN isnull(JeOpravkovy,0.00)= 1 THEN isnull(CastkaMD.Castka,0.00) - isnull(CastkaDL.Castka,0.00) ELSE 0.00 END as CastkaOpravky, " _
            & "					isnull(MCastkaMD.Castka,0.00) - isnull(MCastkaDL.Castka,0.00) as CastkaMinula, " _
            & "					isnull(UCTO_Predkontace.IDRadek_Rozvaha,-1) as ID_Radek " _
            & "			FROM	( " _
            & "					SELECT	UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Datum>=@DatumOd and Datum<=@DatumDo " _
            & "					UNION " _
            & "					SELECT	UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Datum>=@DatumOd and Datum<=@DatumDo " _
            & "					) Ucty " _
            & "										JOIN		(SELECT IDRadek_Rozvaha,JeOpravkovy, Cislo FROM UCTO_Predkontace WHERE ID_TypUctu=1) UCTO_Predkontace  " _
            & "								ON Ucty.Ucet=UCTO_Predkontace.Cislo " _
            & "					LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOd and Datum<=@DatumDo) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " _
            & "								ON Ucty.Ucet = CastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOd and Datum<=@DatumDo) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " _
            & "								ON Ucty.Ucet = CastkaDL.Ucet " _
            & "										LEFT JOIN	(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOdMinule and Datum<=@DatumDoMinule) UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " _
            & "								ON Ucty.Ucet = MCastkaMD.Ucet " _
            & "					LEFT JOIN	(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOdMinule and Datum<=@DatumDoMinule) UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " _
            & "								ON Ucty.Ucet = MCastkaDL.Ucet " _
            & "						) DTBL GROUP BY ID_Radek "
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates every formula row (JeSoucet=1) of UCTO_SBL_Rozvaha against this report's item rows
    ''' and stores each result in the item row for that formula row. A formula that refers to
    ''' another summary row reads whatever value that row holds at that moment.
    ''' </summary>
    Private Sub GenerateSummaryRows(Optional PreviousPeriod As Boolean = False)
        Dim cmd As New SqlCommand
        Dim Rdr As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim MaxRows As Integer = 0
            Dim Current As Integer = 0
            ' The count only sizes the SingleBar progress; the second query reads the rows
            ' themselves.
            cmd.CommandText = "SELECT count(ID) as Pocet FROM UCTO_SBL_Rozvaha WHERE JeSoucet=1 "
            MaxRows = Val(cmd.ExecuteScalar)
            cmd.CommandText = "SELECT * FROM UCTO_SBL_Rozvaha WHERE JeSoucet=1 "
            Rdr = cmd.ExecuteReader

            While Rdr.Read
                BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.SingleBar, "Výpočet", MaxRows, Current))
                Current += 1
                Dim rowQuery As String = ""
                ' Concatenating with "" turns a DBNull formula into an empty string before
                ' tokenizing.
                Dim NumbersArray As List(Of String) = NumbersToArray(Trim(Rdr.Item("Vypocet_Alg") & ""))
                For Each Item As String In NumbersArray
                    If Item & "" <> ";" Then
                        ' A token with a positive numeric value is a row number. It becomes a
                        ' subquery that reads this report's stored item for that ID_Radek, or 0
                        ' when the item is missing. Operators, parentheses, letters and 0 pass
                        ' through as SQL text. Example: "10+20-5" becomes row 10 + row 20 - row 5,
                        ' summed over Castka, or over Castka_Minula when PreviousPeriod is True.
                        If Val(Item) > 0 Then
                            rowQuery = rowQuery _
                            & " (isnull((SELECT Sum(" & IIf(Not PreviousPeriod, "Castka", "Castka_Minula") & ") as Castka FROM UCTO_VYKAZ_Rozvaha_Polozky with (nolock) WHERE ID_Rozvaha= " & iID & " AND  ID_Radek=" & Item & "),0.00)) "
                        Else
                            rowQuery = rowQuery & Item
                        End If
                    End If
                Next

                ' The outer isnull makes a NULL result come out as 0.00.
                rowQuery = "SELECT isnull((" & rowQuery & "),0.00) as Castka  "
                Dim Value As Double = GetRowQueryValue(rowQuery)
                ' The formula row's own ID serves as the ID_Radek of the target item. Value goes
                ' through VB's implicit Double-to-String conversion because the parameter is a
                ' String.
                SaveRowQueryValue(Value, iID, Rdr.Item("ID"), PreviousPeriod)
            End While
            Rdr.Close()

            ' Sets the sub bar to full after the loop, whatever MaxRows was.
            BG.ReportProgress(0, New Progress.IProgresObject(Progress.ProgressLevel.SingleBar, "Výpočet", 100, 100))
            Current += 1
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Rdr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one formula query. The scalar is concatenated with "" so that NULL becomes an empty
    ''' string before cSysnum. On error the method reports through ErrorHandler and returns Nothing,
    ''' which is 0 for Double, so a failed formula is stored as 0.
    ''' </summary>
    Private Function GetRowQueryValue(RowQuery As String) As Double
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = RowQuery
            Return Core.NETCore.Database.cSysnum(cmd.ExecuteScalar & "")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return Nothing
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Sets either Castka or Castka_Minula, chosen by Minule, on the item row that GetRowID
    ''' locates. ID_Radek and ID_Rozvaha are written back with the same values that located the row.
    ''' </summary>
    Private Sub SaveRowQueryValue(RowValue As String, IDReport As Integer, IDReportRow As Integer, Minule As Boolean)
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "UCTO_VYKAZ_Rozvaha_Polozky SET" _
                    & vbTab & vbTab & "" & IIf(Not Minule, "Castka", "Castka_Minula") & "=" & Core.NETCore.Database.cSQLnum(RowValue) & ", " _
                    & vbTab & vbTab & vbTab & "ID_Radek=" & IDReportRow & ", " _
                    & vbTab & vbTab & vbTab & "ID_Rozvaha=" & IDReport & " " _
                    & "WHERE" & vbTab & vbTab & "ID=" & GetRowID(IDReport, IDReportRow) & " " _
                    & vbTab & vbTab & vbTab & ""
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the item row for a report and row number. Val of the scalar concatenated with "" maps
    ''' NULL or no match to 0, so any result that is not positive falls back to a fresh ID from
    ''' NewID. On error it returns -1. When several items share the pair, ExecuteScalar gives the
    ''' first row returned.
    ''' </summary>
    Private Function GetRowID(IDReport As Integer, IDReportRow As Integer) As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT ID FROM UCTO_VYKAZ_Rozvaha_Polozky with (nolock) WHERE" _
                            & vbTab & vbTab & "ID_Rozvaha=" & IDReport _
                            & " AND ID_Radek=" & IDReportRow
            Dim tmpID As Integer = Val(cmd.ExecuteScalar & "")
            If tmpID > 0 Then Return tmpID
            Return Core.NETCore.Database.NewID("UCTO_VYKAZ_Rozvaha_Polozky")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Splits a formula into tokens for the SQL builders. Consecutive digits accumulate into one
    ''' number token. Each of + - ( ) a b s closes any pending number and is added as its own token,
    ''' and a number left at the end is flushed after the loop. Example: "(10+2)-30" gives "(",
    ''' "10", "+", "2", ")", "-", "30".
    ''' </summary>
    Private Shared Function NumbersToArray(str As String) As List(Of String)
        Dim tmpRet As New List(Of String)
        Dim tmp As String = ""
        For i = 1 To str.Length
            Select Case Mid(str, i, 1)
                Case 0
                    tmp = tmp & 0
                Case 1
                    tmp = tmp & 1
                Case 2
                    tmp = tmp & 2
                Case 3
                    tmp = tmp & 3
                Case 4
                    tmp = tmp & 4
                Case 5
                    tmp = tmp & 5
                Case 6
                    tmp = tmp & 6
                Case 7
                    tmp = tmp & 7
                Case 8
                    tmp = tmp & 8
                Case 9
                    tmp = tmp & 9
                Case "+", "-", "(", ")", LCase("a"), LCase("b"), LCase("s")
                    If Len(tmp) > 0 Then
                        tmpRet.Add(tmp)
                        tmp = ""
                    End If
                    tmpRet.Add(Mid(str, i, 1))
            End Select
        Next
        If Len(tmp) > 0 Then
            tmpRet.Add(tmp)
            tmp = ""
        End If
        Return tmpRet
    End Function

    ''' <summary>
    ''' Checks a formula by running it as SQL against report ID -1000 with the Castka column. Only
    ''' whether SQL Server accepts the statement matters; the result is discarded. Any exception
    ''' returns False without going through ErrorHandler. The method is Shared, so it needs no
    ''' instance and no generated report.
    ''' </summary>
    Public Shared Function VerifyRowSummaryFunction(f As String) As Boolean
        Dim sql As String = ""
        Dim srcArr As List(Of String) = NumbersToArray(Trim(f))

        For Each Item As Char In srcArr
            If Item & "" <> ";" Then
                If Val(Item) > 0 Then
                    sql = sql _
                    & " (isnull((SELECT Sum(Castka) as Castka FROM UCTO_VYKAZ_Rozvaha_Polozky with (nolock) WHERE ID_Rozvaha= " & -1000 & " AND  ID_Radek=" & Item & "),0.00)) "
                Else
                    sql = sql & Item
                End If
            End If
        Next

        sql = "SELECT isnull((" & sql & "),0.00) as Castka  "

        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Runs once, guarded by disposedValue. It disposes the worker and calls BaseClearReport, which
    ''' removes all item rows of this user's reports, this one's included, and every header except
    ''' iID, so this report's header stays in the table.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            BG.Dispose()
            BaseClearReport()
        End If
        disposedValue = True
    End Sub
    Private disposedValue As Boolean ' To detect redundant calls

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
