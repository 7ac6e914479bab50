' Builds an accounting statement in SQL Server tables for one of three period kinds (a whole year,
' a single month or a date range), each with a column for the matching prior-year amounts. A
' Generate overload stores the period in fields, raises OnStart and runs GenerateReport either on
' the BackgroundWorker or on the caller's thread. GenerateReport first clears the current user's
' earlier results and writes the header row for this object's ID. It then inserts per-line totals
' aggregated from UCTO_Denik and evaluates the formula rows twice, once for Castka and once for
' Castka_Minula. Progress goes from ReportProgress through BG_ProgressChanged to the IProgress
' events, and every database step hands its own exceptions to ErrorHandler so that the next step
' still runs.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UserInterface.Progress

''' <summary>
''' One instance owns one header ID in UCTO_VYKAZ_Vysledovka, and every Generate call on it rebuilds
''' the items under that same ID. Dispose runs BaseClearReport, which deletes the generated items,
''' so callers must read the results before disposing.
''' </summary>
Public Class AccountingResultEconomic
    Implements IProgress, IDisposable

#Region "Events"
    ''' <summary>
    ''' The main bar always uses Maximum 5 with values 1 to 5 from GenerateReport. The sub bar is
    ''' driven per formula row by GenerateSummaryRows.
    ''' </summary>
    Public Event MainProgressChanged(Maximum As Integer, Value As Integer, Text As String) Implements Progress.IProgress.MainProgressChanged
    Public Event OnEnd() Implements Progress.IProgress.OnEnd
    Public Event OnStart() Implements Progress.IProgress.OnStart
    Public Event SubProgressChanged(Maximum As Integer, Value As Integer, Text As String) Implements Progress.IProgress.SubProgressChanged
#End Region

#Region "Properties"
    ''' <summary>
    ''' Stays -1 only until the constructor replaces it. It keys the header row, its item rows and
    ''' every formula subquery.
    ''' </summary>
    Private iID As Integer = -1
    ReadOnly Property ID As Integer
        Get
            Return Me.iID
        End Get
    End Property

    ''' <summary>
    ''' Overwritten by each Generate overload. It selects the branch in GenerateReport and
    ''' BaseSaveReport and the ID_Typ value written to the header.
    ''' </summary>
    Private iRange As AccountingResults.AccountingResultRange = AccountingResults.AccountingResultRange.Year
    ReadOnly Property Range As AccountingResults.AccountingResultRange
        Get
            Return Me.iRange
        End Get
    End Property
#End Region

#Region "Generate"

#Region "Variables"
    ''' <summary>
    ''' Shared state between Generate and the worker. Each overload sets only the fields its range
    ''' needs, and the rest keep values from earlier calls. For example, the month overload leaves
    ''' iComparablePeriod as the last year call set it, and the date-range overload leaves iYear and
    ''' iMonth unchanged.
    ''' </summary>
    Private iIDBranch As Integer = -1
    Private iComparablePeriod As Boolean = False
    Private iYear As Integer = -1
    Private iMonth As Integer = -1
    Private iDateFrom As Date = Nothing
    Private iDateTo As Date = Nothing
    Private iText As String = ""
#End Region

    ''' <summary>
    ''' The ID is taken once here and reused by every later Generate, BaseClearReport and Dispose
    ''' call on this object.
    ''' </summary>
    Public Sub New()
        Me.iID = Database.NewID("UCTO_VYKAZ_Vysledovka")
    End Sub

    ''' <summary>
    ''' Whole-year report. Only this overload sets iComparablePeriod, which BaseGenerateYear uses to
    ''' pick the cutoff for the prior-year column. OnStart is raised before the work begins, in both
    ''' the synchronous and the asynchronous mode.
    ''' </summary>
    Public Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, Year As Integer, ComparablePeriod As Boolean)
        Me.iRange = AccountingResults.AccountingResultRange.Year
        Me.iComparablePeriod = ComparablePeriod
        Me.iIDBranch = IDBranch
        Me.iYear = Year
        Me.iText = TextInfo

        RaiseEvent OnStart()

        If Async = True Then
            Me.StartAsync()
        Else
            Me.GenerateReport()
        End If
    End Sub
    ''' <summary>
    ''' Single-month report. Month is passed to DateSerial and Date.DaysInMonth in BaseSaveReport,
    ''' so a value outside 1 to 12 makes that step fail into ErrorHandler while the later steps
    ''' still run.
    ''' </summary>
    Public Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, Year As Integer, Month As Integer)
        Me.iRange = AccountingResults.AccountingResultRange.Month
        Me.iIDBranch = IDBranch
        Me.iYear = Year
        Me.iMonth = Month
        Me.iText = TextInfo

        RaiseEvent OnStart()

        If Async = True Then
            Me.StartAsync()
        Else
            Me.GenerateReport()
        End If
    End Sub
    ''' <summary>
    ''' Arbitrary range report. Both dates are compared inclusively in SQL, and the prior-year
    ''' window is the same range shifted back one year with AddYears(-1).
    ''' </summary>
    Public Overloads Sub Generate(Async As Boolean, TextInfo As String, IDBranch As Integer, DateFrom As Date, DateTo As Date)
        Me.iRange = AccountingResults.AccountingResultRange.DateRange
        Me.iIDBranch = IDBranch
        Me.iDateFrom = DateFrom
        Me.iDateTo = DateTo
        Me.iText = TextInfo

        RaiseEvent OnStart()

        If Async = True Then
            Me.StartAsync()
        Else
            Me.GenerateReport()
        End If
    End Sub
#End Region

#Region "Generate Async"
    ''' <summary>
    ''' RunWorkerAsync raises an InvalidOperationException if the worker is still busy. A second
    ''' Generate during a run therefore fails only after it has already overwritten the period
    ''' fields.
    ''' </summary>
    Private Sub StartAsync()
        Me.BG.WorkerReportsProgress = True
        Me.BG.WorkerSupportsCancellation = True
        Me.BG.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The same worker carries progress in both modes, which is why WorkerReportsProgress is set at
    ''' construction and not only in StartAsync.
    ''' </summary>
    Private WithEvents BG As New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True}
    ''' <summary>
    ''' Runs GenerateReport on a thread-pool thread. When it returns, the worker raises
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub BG_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        Me.GenerateReport()
    End Sub
    ''' <summary>
    ''' The step order matters. Clearing removes this report's old items, so the INSERT in the Base*
    ''' methods does not add duplicates. The formula pass needs the base items to exist, because
    ''' SaveRowQueryValue updates rows located by GetRowID.
    ''' </summary>
    Private Sub GenerateReport()
        Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Příprava", 5, 1))
        ' Deletes old items before the header is rewritten.
        Me.BaseClearReport()
        Me.BaseSaveReport()

        ' Each branch produces the same structure and differs only in which base query fills the
        ' items. In the year branch the main progress values are 2, 4, 5, 5; in the other two they
        ' are 2, 3, 5, 5.
        Select Case Me.iRange
            Case AccountingResults.AccountingResultRange.Year
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Generování výkazu", 5, 2))
                Me.BaseGenerateYear()
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce", 5, 4))
                ' The current-period pass runs first and writes Castka.
                Me.GenerateSummaryRows(False)
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                ' A second pass over the same formulas writes Castka_Minula from the prior-period
                ' amounts.
                Me.GenerateSummaryRows(True)
            Case AccountingResults.AccountingResultRange.Month
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Generování výkazu", 5, 2))
                Me.BaseGenerateMonth()
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce", 5, 3))
                Me.GenerateSummaryRows(False)
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                Me.GenerateSummaryRows(True)
            Case AccountingResults.AccountingResultRange.DateRange
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Generování výkazu", 5, 2))
                Me.BaseGenerateDateRange()
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce", 5, 3))
                Me.GenerateSummaryRows(False)
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Výpočet podle vzorce (minulé obodobí)", 5, 5))
                Me.GenerateSummaryRows(True)
        End Select

        ' Sent after every branch, so the main bar ends at 5 of 5 even when an earlier step failed
        ' into ErrorHandler.
        Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Main, "Dokončení...", 5, 5))
    End Sub
    ''' <summary>
    ''' Every ReportProgress call in this class passes an IProgresObject as UserState, and this
    ''' handler routes it by Level to the main or sub event. Value is cast to Integer before the
    ''' event is raised.
    ''' </summary>
    Private Sub BG_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BG.ProgressChanged
        Dim item As IProgresObject = CType(e.UserState, IProgresObject)
        Select Case item.Level
            Case Progress.ProgressLevel.Main
                RaiseEvent MainProgressChanged(item.Maximum, CType(item.Value, Integer), item.Text)
            Case Progress.ProgressLevel.Sub
                RaiseEvent SubProgressChanged(item.Maximum, CType(item.Value, Integer), item.Text)
        End Select
    End Sub
    ''' <summary>
    ''' OnEnd is raised only here, so callers see it only after the asynchronous path and not after
    ''' a synchronous Generate.
    ''' </summary>
    Private Sub BG_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        RaiseEvent OnEnd()
    End Sub
#End Region

#Region "Podkladova Data"
    ''' <summary>
    ''' Rewrites the header row with the name, user, build time, period columns and branch. The
    ''' UPDATE matches on ID only, so it changes a row only when one with this object's ID already
    ''' exists.
    ''' </summary>
    Private Sub BaseSaveReport()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            'Ulozeni udaju o vykazu
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "UCTO_VYKAZ_Vysledovka SET" & vbTab & vbTab & "Nazev='" & Database.CorrectSQLString(Me.iText) & "', " & vbTab & vbTab & _
                                vbTab & "ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", " & vbTab & vbTab & vbTab & "Datum_Sestaveni=GetDate(), "

            ' ID_Typ is 1 for a year, 2 for a month and 3 for a range. Unused period parts are
            ' written as -1, and Datum_Od and Datum_Do are written only for a range.
            Select Case Me.iRange
                Case AccountingResults.AccountingResultRange.Year
                    'Obdobi
                    cmd.CommandText &= "" & vbTab & vbTab & "Obdobi_Rok=" & Me.iYear & ", " & _
                                        vbTab & vbTab & "Obdobi_Mesic=" & -1 & ", " & _
                                        vbTab & vbTab & "ID_Typ=1, " & _
                                        vbTab & vbTab & "Datum_Vysledovka=" & Database.cSQLDat(DateSerial(Me.iYear, 12, 31)) & ", "

                Case AccountingResults.AccountingResultRange.Month
                    'Obdobi
                    cmd.CommandText &= "" & vbTab & vbTab & "Obdobi_Rok=" & Me.iYear & ", " & _
                                        vbTab & vbTab & "Obdobi_Mesic=" & Me.iMonth & ", " & _
                                        vbTab & vbTab & "ID_Typ=2, " & _
                                        vbTab & vbTab & "Datum_Vysledovka=" & Database.cSQLDat(DateSerial(Me.iYear, Me.iMonth, Date.DaysInMonth(Me.iYear, Me.iMonth))) & ", "
                Case AccountingResults.AccountingResultRange.DateRange
                    'Obdobi
                    cmd.CommandText &= "" & vbTab & vbTab & "Obdobi_Rok=" & -1 & ", " & _
                                        vbTab & vbTab & "Obdobi_Mesic=" & -1 & "," &
                                        vbTab & vbTab & "Datum_Od=" & Database.cSQLDat(Me.iDateFrom) & ", " &
                                        vbTab & vbTab & "Datum_Do=" & Database.cSQLDat(Me.iDateTo) & ", " &
                                        vbTab & vbTab & "ID_Typ=3 , " &
                                        vbTab & vbTab & "Datum_Vysledovka=" & Database.cSQLDat(Me.iDateTo) & ", "
            End Select

            ' Appended last without a trailing comma, because each period branch ends its fragment
            ' with ", ".
            cmd.CommandText &= vbTab & "ID_Stredisko=" & Me.iIDBranch

            'Identifikace vykazu
            cmd.CommandText &= " WHERE" & vbTab & vbTab & "ID=" & Me.iID


            'Provedeni prikazu
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every item of every report owned by the current user, including this one's. It then
    ''' deletes that user's other header rows but keeps the header with this object's ID, which
    ''' BaseSaveReport updates next.
    ''' </summary>
    Private Sub BaseClearReport()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            'Smazani polozek vykazu
            cmd.CommandText = "DELETE" & vbTab & vbTab & "UCTO_VYKAZ_Vysledovka_Polozky WHERE ID_Vysledovka in (SELECT ID FROM UCTO_VYKAZ_Vysledovka WHERE ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ") " & _
                                "DELETE" & vbTab & vbTab & "UCTO_VYKAZ_Vysledovka WHERE" & vbTab & "ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & " AND ID != " & Me.iID

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the items for a whole year. Castka is the journal net of iYear, and Castka_Minula is
    ''' the net of iYear-1 up to the cutoff EndDate.
    ''' </summary>
    Private Sub BaseGenerateYear()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        ' CommandTimeout is in seconds, so this allows the heavy aggregate up to 3000 seconds.
        cmd.CommandTimeout = 3000
        Try
            'Konec podkladovych dat
            Dim EndDate As Date = Now
            ' Only a comparable period for the current year cuts the prior year at today's month
            ' and day. For example, if today is day D of month M, the cutoff is M/D of the prior
            ' year at 23:59:59. On 29 February, DateSerial rolls the day over to 1 March of the
            ' prior year. Every other case takes the whole prior year up to 31 December at
            ' 23:59:59.
            If Me.iComparablePeriod = True AndAlso Me.iYear = Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, Now.Month, Now.Day).AddHours(23).AddMinutes(59).AddSeconds(59)
            ElseIf Me.iComparablePeriod = True AndAlso Me.iYear < Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
            ElseIf Me.iComparablePeriod = True AndAlso Me.iYear > Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
            ElseIf Me.iComparablePeriod = False AndAlso Me.iYear = Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
            ElseIf Me.iComparablePeriod = False AndAlso Me.iYear < Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)
            ElseIf Me.iComparablePeriod = False AndAlso Me.iYear > Now.Year Then
                EndDate = DateSerial(Me.iYear - 1, 12, 31).AddHours(23).AddMinutes(59).AddSeconds(59)

            End If

            ' The account list is the union of debit (MD) and credit (DL) account columns in
            ' UCTO_Denik over both years, inner-joined to UCTO_Predkontace rows with ID_TypUctu=2.
            ' Accounts without such a mapping drop out. For each account, Castka is
            ' (opening-balance MD minus DL) plus (other MD minus DL), and isnull turns a missing
            ' side into 0. For example, MD 1000 and DL 300 with no opening entries give 700. Only
            ' entries whose ID_TypOperace is null, -1 or 0 are counted, and the final GROUP BY
            ' adds the accounts of each ID_Radek into one inserted item.
            cmd.CommandText = "DECLARE @IDVysledovka int ; SET @IDVysledovka = " & Me.iID & " " & _
                          "DECLARE @Rok int ; SET @Rok = " & Me.iYear & " " & _
                          "DECLARE @RokMinuly int ; SET @RokMinuly = " & Me.iYear - 1 & " " & _
                          " " & _
                         "INSERT INTO UCTO_Vykaz_Vysledovka_Polozky " & _
                        vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & "ID_Vysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "Castka, " & _
                        vbTab & vbTab & vbTab & "Castka_Minula " & _
                        vbTab & vbTab & vbTab & ") " & _
                        vbTab & vbTab & vbTab & "SELECT " & _
                        vbTab & "@IDVysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "sum(Castka) as Castka, " & _
                        vbTab & vbTab & vbTab & "sum(MCastka) as MCastka " & _
                        "FROM" & vbTab & vbTab & vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT " & vbTab & "isnull(Ucty.Ucet,'000000') as Ucet, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "(isnull(CastkaMDPocatek.Castka,0) - isnull(CastkaDLPocatek.Castka,0)) + (isnull(CastkaMD.Castka,0) - isnull(CastkaDL.Castka,0)) as Castka, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "(isnull(MCastkaMDPocatek.Castka,0) - isnull(MCastkaDLPocatek.Castka,0)) + (isnull(MCastkaMD.Castka,0) - isnull(MCastkaDL.Castka,0)) as MCastka, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(UCTO_Predkontace.IDRadek_Vysledovka,-1) as ID_Radek " & _
                        vbTab & vbTab & vbTab & "FROM" & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum) in (@Rok,@RokMinuly) " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "UNION " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum) in (@Rok,@RokMinuly) " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & ") Ucty " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "JOIN" & vbTab & vbTab & "(SELECT IDRadek_Vysledovka, Cislo FROM UCTO_Predkontace WHERE ID_TypUctu=2) UCTO_Predkontace  " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet=UCTO_Predkontace.Cislo " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMDPocatek " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaMDPocatek.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDLPocatek " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaDLPocatek.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Database.cSQLDat(EndDate) & ") UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Database.cSQLDat(EndDate) & ") UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Database.cSQLDat(EndDate) & ") UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMDPocatek " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaMDPocatek.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 1 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly AND Datum<=" & Database.cSQLDat(EndDate) & ") UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDLPocatek " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaDLPocatek.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ") DTBL GROUP BY ID_Radek "

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the items for one month. Unlike the year version, it adds no opening-balance terms.
    ''' </summary>
    Private Sub BaseGenerateMonth()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        cmd.CommandTimeout = 3000

        Try
            ' Castka sums only entries of @Rok and @Mesic, but Castka_Minula sums all qualifying
            ' entries of the whole previous year, without a month filter. The account list comes
            ' only from the selected month, so an account posted only in the prior year adds
            ' nothing to Castka_Minula.
            cmd.CommandText = "DECLARE @IDVysledovka int ; SET @IDVysledovka = " & Me.iID & " " & _
                          "DECLARE @Rok int ; SET @Rok = " & Me.iYear & " " & _
                          "DECLARE @Mesic int ; SET @Mesic = " & Me.iMonth & " " & _
                          "DECLARE @RokMinuly int ; SET @RokMinuly = " & Me.iYear - 1 & " " & _
                          " " & _
                         "INSERT INTO UCTO_Vykaz_Vysledovka_Polozky " & _
                        vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & "ID_Vysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "Castka, " & _
                        vbTab & vbTab & vbTab & "Castka_Minula " & _
                        vbTab & vbTab & vbTab & ") " & _
                        vbTab & vbTab & vbTab & "SELECT " & _
                        vbTab & "@IDVysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "sum(Castka) as Castka, " & _
                        vbTab & vbTab & vbTab & "sum(CasktaMinula) as CasktaMinula " & _
                        "FROM" & vbTab & vbTab & vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT " & vbTab & "isnull(Ucty.Ucet,'000000') as Ucet, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(CastkaMD.Castka,0) - isnull(CastkaDL.Castka,0) as Castka, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(MCastkaMD.Castka,0) - isnull(MCastkaDL.Castka,0) as CasktaMinula, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(UCTO_Predkontace.IDRadek_Vysledovka,-1) as ID_Radek " & _
                        vbTab & vbTab & vbTab & "FROM" & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum)=@Rok AND Month(Datum)=@Mesic " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "UNION " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Year(Datum)=@Rok AND Month(Datum)=@Mesic " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & ") Ucty " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "JOIN" & vbTab & vbTab & "(SELECT * FROM UCTO_Predkontace WHERE ID_TypUctu=2) UCTO_Predkontace  " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet=UCTO_Predkontace.Cislo " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok AND Month(Datum)=@Mesic) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@Rok AND Month(Datum)=@Mesic) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly) UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Year(Datum)=@RokMinuly) UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ") DTBL GROUP BY ID_Radek "
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the items for an arbitrary range. Like the month version, it adds only the non-opening
    ''' entries.
    ''' </summary>
    Private Sub BaseGenerateDateRange()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        cmd.CommandTimeout = 3000

        Try
            ' Both bounds are inclusive and are compared against the dates as passed, including
            ' any time part. The Minule variables shift both ends back by one calendar year, and
            ' AddYears maps 29 February to 28 February. The account list is taken from the current
            ' range only.
            cmd.CommandText = "DECLARE @IDVysledovka int ; SET @IDVysledovka = " & Me.iID & " " & _
                          "DECLARE @DatumOd DateTime ; SET @DatumOd = " & Database.cSQLDat(Me.iDateFrom) & " " & _
                          "DECLARE @DatumDo DateTime ; SET @DatumDo = " & Database.cSQLDat(Me.iDateTo) & " " & _
                          "DECLARE @DatumOdMinule DateTime ; SET @DatumOdMinule = " & Database.cSQLDat(Me.iDateFrom.AddYears(-1)) & " " & _
                          "DECLARE @DatumDoMinule DateTime ; SET @DatumDoMinule = " & Database.cSQLDat(Me.iDateTo.AddYears(-1)) & " " & _
                          " " & _
                         "INSERT INTO UCTO_Vykaz_Vysledovka_Polozky " & _
                        vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & "ID_Vysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "Castka, " & _
                        vbTab & vbTab & vbTab & "Castka_Minula " & _
                        vbTab & vbTab & vbTab & ") " & _
                        vbTab & vbTab & vbTab & "SELECT " & _
                        vbTab & "@IDVysledovka, " & _
                        vbTab & vbTab & vbTab & "ID_Radek, " & _
                        vbTab & vbTab & vbTab & "sum(Castka) as Castka, " & _
                        vbTab & vbTab & vbTab & "sum(CasktaMinula) as CasktaMinula " & _
                        "FROM" & vbTab & vbTab & vbTab & vbTab & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT " & vbTab & "isnull(Ucty.Ucet,'000000') as Ucet, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(CastkaMD.Castka,0) - isnull(CastkaDL.Castka,0) as Castka, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(MCastkaMD.Castka,0) - isnull(MCastkaDL.Castka,0) as CasktaMinula, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "isnull(UCTO_Predkontace.IDRadek_Vysledovka,-1) as ID_Radek " & _
                        vbTab & vbTab & vbTab & "FROM" & vbTab & "( " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_MD_Raw as UCet FROM UCTO_Denik with (nolock) where Datum>=@DatumOd and Datum<=@DatumDo " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "UNION " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT" & vbTab & "UCT_DL_Raw as UCet FROM UCTO_Denik with (nolock) where Datum>=@DatumOd and Datum<=@DatumDo " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & ") Ucty " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "JOIN" & vbTab & vbTab & "(SELECT * FROM UCTO_Predkontace WHERE ID_TypUctu=2) UCTO_Predkontace  " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet=UCTO_Predkontace.Cislo " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOd and Datum<=@DatumDo) UCTO_Denik GROUP BY  UCT_MD_Raw) CastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOd and Datum<=@DatumDo) UCTO_Denik GROUP BY  UCT_DL_Raw) CastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = CastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_MD_Raw as UCet, sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOdMinule and Datum<=@DatumDoMinule) UCTO_Denik GROUP BY  UCT_MD_Raw) MCastkaMD " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaMD.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN" & vbTab & "(SELECT UCT_DL_Raw as UCet, sum(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0) = 0 AND isnull(ID_TypOperace,-1) in (-1,0) AND Datum>=@DatumOdMinule and Datum<=@DatumDoMinule) UCTO_Denik GROUP BY  UCT_DL_Raw) MCastkaDL " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ON Ucty.Ucet = MCastkaDL.Ucet " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ") DTBL GROUP BY ID_Radek "
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
#End Region

#Region "Vypocet Podle Vzorce"
    ''' <summary>
    ''' Evaluates every row of UCTO_SBL_Vysledovka marked JeSoucet=1 as an expression over item
    ''' amounts already stored for this report. PreviousPeriod selects whether Castka or
    ''' Castka_Minula is read and written. Results are saved one row at a time in reader order, so a
    ''' formula that references another formula row sees that row's new value only if the other row
    ''' was processed earlier in the same pass.
    ''' </summary>
    Private Sub GenerateSummaryRows(PreviousPeriod As Boolean)
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try
            'SPOLECNY VZOREC -> aktualni a minule obdobi
            Dim PocetSoucet As Integer = 0
            Dim PocetRadek As Integer = 0
            Dim RowQueryValue As Double
            cmd.CommandText = "SELECT count(ID) as Pocet FROM UCTO_SBL_Vysledovka WHERE JeSoucet=1 "
            ' The count is used only as Maximum for the sub progress bar. Val turns a null or
            ' non-numeric result into 0.
            PocetSoucet = Val(cmd.ExecuteScalar())

            cmd.CommandText = "SELECT * FROM UCTO_SBL_Vysledovka WHERE JeSoucet=1 "
            dr = cmd.ExecuteReader
            While dr.Read
                ' Reported before the increment, so the first row shows value 0 and the last shows
                ' count minus 1.
                Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Sub, "Výpočet", PocetSoucet, PocetRadek))
                PocetRadek += 1

                Dim RowSummary As String = ""
                ' Vypocet_Alg is concatenated with "" so a DBNull becomes an empty string, which
                ' yields an empty token list.
                Dim NumberArray As List(Of String) = NumbersToArray(Trim(dr("Vypocet_Alg") & ""))
                For Each ItemNumberArray As String In NumberArray
                    If ItemNumberArray & "" <> ";" Then
                        ' Tokens with a positive numeric value are treated as row numbers and
                        ' replaced by a subquery summing this report's items with that ID_Radek,
                        ' defaulting to 0.00. Every other token, including "0", is copied
                        ' verbatim. For example, the tokens 1, -, 2 become "(sum for row 1) - (sum
                        ' for row 2)", with each sum wrapped in isnull.
                        If Val(ItemNumberArray) > 0 Then
                            RowSummary &= " (isnull((SELECT Sum(" & IIf(PreviousPeriod = False, "Castka", "Castka_Minula") & ") as Castka FROM UCTO_VYKAZ_Vysledovka_Polozky with (nolock) WHERE ID_Vysledovka= " & Me.iID & " AND  ID_Radek=" & ItemNumberArray & "),0.00)) "
                        Else
                            RowSummary &= ItemNumberArray
                        End If
                    End If
                Next
                ' The outer isnull makes an empty formula or a NULL result evaluate to 0.00
                ' instead of NULL. With no tokens, the query becomes "SELECT isnull((),0.00)",
                ' which fails in GetRowQueryValue and gives 0.
                RowSummary = "SELECT isnull((" & RowSummary & "),0.00) as Castka  "
                RowQueryValue = Me.GetRowQueryValue(RowSummary)
                ' The formula row's own ID is used as the item's ID_Radek, so formula results live
                ' in the same item table they read from.
                Me.SaveRowQueryValue(RowQueryValue, Me.iID, dr("ID"), PreviousPeriod)
            End While
            dr.Close()
            ' Forces the sub bar to full with 100 of 100, independent of the row count.
            Me.BG.ReportProgress(0, New IProgresObject(Progress.ProgressLevel.Sub, "Výpočet", 100, 100))
            PocetRadek += 1

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Runs one formula query and converts the scalar through Database.cSysnum. Any SQL error is
    ''' passed to ErrorHandler and yields 0, so a faulty formula stores 0 instead of stopping the
    ''' pass.
    ''' </summary>
    Private Function GetRowQueryValue(ByVal RowQuery As String) As Double
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = RowQuery
            Return Database.cSysnum(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Return 0
        Finally
            Database.Close(cmd)
        End Try
    End Function
    ''' <summary>
    ''' The Double result arrives here converted implicitly to String and goes into SQL through
    ''' Database.cSQLnum. Only the column chosen by Minule is changed, and ID_Radek and
    ''' ID_Vysledovka are rewritten with the values already used to find the row.
    ''' </summary>
    Private Sub SaveRowQueryValue(ByVal RowValue As String, ByVal IDReport As Integer, ByVal IDReportRow As Integer, ByVal Minule As Boolean)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' GetRowID runs while this command text is being built, so its lookup happens before
            ' this UPDATE executes.
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "UCTO_VYKAZ_Vysledovka_Polozky SET" & vbTab & vbTab & IIf(Minule = False, "Castka", "Castka_Minula") & "=" & Database.cSQLnum(RowValue) & ", " & _
                                vbTab & vbTab & vbTab & "ID_Radek=" & IDReportRow & ", " & _
                                vbTab & vbTab & vbTab & "ID_Vysledovka=" & IDReport & " " & _
                                "WHERE" & vbTab & vbTab & "ID=" & Me.GetRowID(IDReport, IDReportRow) & " " & _
                                vbTab & vbTab & vbTab
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the item ID for the given report and line, assuming at most one exists. When the
    ''' lookup finds none (Val gives 0), it returns a value from Database.NewID, and on an exception
    ''' it returns -1.
    ''' </summary>
    Private Function GetRowID(ByVal IDReport As Integer, ByVal IDReportRow As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT ID FROM UCTO_VYKAZ_Vysledovka_Polozky with (nolock) WHERE" & vbTab & vbTab & "ID_Vysledovka=" & IDReport & " AND ID_Radek=" & IDReportRow
            Dim ID As Integer = Val(cmd.ExecuteScalar & "")
            If ID > 0 Then Return ID

            Return Database.NewID("UCTO_VYKAZ_Vysledovka_Polozky")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(cmd)
        End Try
    End Function
#End Region

#Region "Tools"
    ''' <summary>
    ''' Splits a formula string into tokens by walking it one character at a time with Mid, which is
    ''' 1-based. Digits accumulate in Actual, so a run such as "12" forms one token. When a
    ''' character reaches one of the + - ( ) a b s cases, any pending digits are flushed first and
    ''' the character becomes its own token. Characters that match no case are skipped.
    ''' </summary>
    Private Shared Function NumbersToArray(ByVal str As String) As List(Of String)
        Dim Items As New List(Of String)

        Dim Actual As String = ""
        For i As Integer = 1 To str.Length Step 1
            Select Case Mid(str, i, 1)
                Case 0
                    Actual &= 0
                Case 1
                    Actual &= 1
                Case 2
                    Actual &= 2
                Case 3
                    Actual &= 3
                Case 4
                    Actual &= 4
                Case 5
                    Actual &= 5
                Case 6
                    Actual &= 6
                Case 7
                    Actual &= 7
                Case 8
                    Actual &= 8
                Case 9
                    Actual &= 9
                Case "+"
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("+")
                Case "-"
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("-")
                Case "("
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("(")
                Case ")"
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add(")")
                ' LCase of a literal is just that lowercase letter, so these cases compare against
                ' "a", "b" and "s".
                Case LCase("a")
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("a")
                Case LCase("b")
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("b")
                Case LCase("s")
                    If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""
                    Items.Add("s")
            End Select
        Next
        ' Flushes a trailing number that no operator followed.
        If Len(Actual) > 0 Then Items.Add(Actual) : Actual = ""

        Return Items
    End Function
    ''' <summary>
    ''' Builds the same kind of query as GenerateSummaryRows, but always against Castka and the
    ''' fixed ID_Vysledovka -1000. It returns True only when the query executes without raising an
    ''' error. NumbersToArray is called before the Try block, so an exception thrown there reaches
    ''' the caller instead of returning False.
    ''' </summary>
    Public Shared Function VerifyRowSummaryFunction(f As String) As Boolean
        Dim QueryString As String = ""

        Dim NumberArray As List(Of String) = NumbersToArray(Trim(f))
        ' The loop variable is a Char, so each token is converted to Char as it is read.
        For Each ItemNumberArray As Char In NumberArray
            If ItemNumberArray & "" <> ";" Then
                If Val(ItemNumberArray) > 0 Then
                    QueryString &= " (isnull((SELECT Sum(Castka) as Castka FROM UCTO_VYKAZ_Vysledovka_Polozky with (nolock) WHERE ID_Vysledovka= " & -1000 & " AND  ID_Radek=" & ItemNumberArray & "),0.00)) "
                Else
                    QueryString &= ItemNumberArray
                End If
            End If
        Next
        QueryString = "SELECT isnull((" & QueryString & "),0.00) as Castka  "

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = QueryString
            ' The query's value is discarded, because only whether it executes matters.
            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception
            Return False
        Finally
            Database.Close(cmd)
        End Try
    End Function
#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' Guards against a second clean-up. It is set on the first call and on every later call.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Disposes the worker and then deletes the current user's report items, this report's
        ' included. The disposing flag is not consulted, so the clean-up queries run on every
        ' first call.
        If Not Me.disposedValue Then
            Me.BG.Dispose()
            Me.BaseClearReport()
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
