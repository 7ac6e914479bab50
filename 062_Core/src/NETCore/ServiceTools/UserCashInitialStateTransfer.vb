' Carries each user's cashbox balance, per currency, from FromYear into ToYear as an opening-state
' receipt (ID_Druh 9) dated 1 January of ToYear, replacing any such receipt already in that year.
' StartAsync raises OnStart on the caller's thread and then runs Run on a thread-pool task, so
' OnProgress and OnEnd arrive on that background thread. StopAsync only sets a flag that Run
' checks before each cashbox, and IsRunning and Result are what the caller polls.
Namespace NETCore.ServiceTools
''' <summary>
''' Prevod pocatecnich stavu pokladen: zustatek pokladny kazdeho uzivatele v kazde mene za rok
''' FromYear zapise jako pocatecni stav (doklad ID_Druh 9 k 1.1.) roku ToYear; drivejsi pocatecni
''' stav toho roku nahradi. Bezi na pozadi a hlasi start, prubeh a konec.
''' </summary>
Public Class UserCashInitialStateTransfer
    Public Event OnStart()
    Public Event OnProgress(Total As Integer, Current As Integer, Text As String)
    Public Event OnEnd()

    Private iFromYear As Integer
    Private iToYear As Integer
    ''' <summary>
    ''' Set by StopAsync and read only between cashboxes, so a cashbox already being written is
    ''' finished before the run stops.
    ''' </summary>
    Private iStop As Boolean
    Private iRunning As Boolean
    Private iResult As Boolean

    Public Sub New(FromYear As Integer, ToYear As Integer)
        iFromYear = FromYear
        iToYear = ToYear
    End Sub

    Public ReadOnly Property IsRunning As Boolean
        Get
            Return iRunning
        End Get
    End Property

    ''' <summary>
    ''' Vsechny pokladny prevedeny bez chyby a bez zastaveni.
    ''' </summary>
    Public ReadOnly Property Result As Boolean
        Get
            Return iResult
        End Get
    End Property

    Public Sub StartAsync()
        iRunning = True
        iStop = False
        RaiseEvent OnStart()
        System.Threading.Tasks.Task.Run(Sub() Run())
    End Sub

    Public Sub StopAsync()
        iStop = True
    End Sub

    Private Sub Run()
        Try
            Dim Pokladny As New DataTable
            ' Cashboxes are the distinct user and currency pairs with receipts dated from 1
            ' January of FromYear up to, but not including, 1 January of the next year; a pair
            ' with no receipts in FromYear gets no opening state.
            Using Da As New SqlDataAdapter("SELECT DISTINCT ID_Uzivatel, ID_Mena FROM DOKLADY_PrijmoveDoklady WHERE ID_Uzivatel IS NOT NULL AND ID_Mena IS NOT NULL AND Datum>=@Od AND Datum<@Do", NETCore.Database.Connection)
                Da.SelectCommand.Parameters.AddWithValue("@Od", DateSerial(iFromYear, 1, 1))
                Da.SelectCommand.Parameters.AddWithValue("@Do", DateSerial(iFromYear + 1, 1, 1))
                Da.Fill(Pokladny)
            End Using
            Dim i As Integer = 0
            For Each r As DataRow In Pokladny.Rows
                ' Exit Sub skips the line that sets iResult to True, while Finally still clears
                ' iRunning and raises OnEnd.
                If iStop Then Exit Sub
                i += 1
                Dim IDUzivatel As Integer = CInt(r("ID_Uzivatel"))
                Dim IDMena As Integer = CInt(r("ID_Mena"))
                RaiseEvent OnProgress(Pokladny.Rows.Count, i, "Pokladna uživatele " & IDUzivatel)
                Dim Stav As Double = Pokladna.Pokladna.StavPokladnyUzivatele(IDUzivatel, iFromYear, IDMena)
                ' Delete and insert share one command, so the insert reuses @IDUzivatel, @IDMena
                ' and @Od, and its Datum is therefore 1 January of ToYear.
                Using Cmd As New SqlCommand("DELETE FROM DOKLADY_PrijmoveDoklady WHERE ID_Druh=9 AND ID_Uzivatel=@IDUzivatel AND ID_Mena=@IDMena AND Datum>=@Od AND Datum<@Do", NETCore.Database.Connection)
                    Cmd.Parameters.AddWithValue("@IDUzivatel", IDUzivatel)
                    Cmd.Parameters.AddWithValue("@IDMena", IDMena)
                    Cmd.Parameters.AddWithValue("@Od", DateSerial(iToYear, 1, 1))
                    Cmd.Parameters.AddWithValue("@Do", DateSerial(iToYear + 1, 1, 1))
                    Cmd.ExecuteNonQuery()
                    Cmd.CommandText = "INSERT INTO DOKLADY_PrijmoveDoklady (ID_Druh, ID_Uzivatel, ID_Mena, Datum, Castka, Castka_Zakladni, Kurz, Ucel) VALUES (9, @IDUzivatel, @IDMena, @Od, @Stav, @Stav, 1, @Ucel)"
                    Cmd.Parameters.AddWithValue("@Stav", Stav)
                    Cmd.Parameters.AddWithValue("@Ucel", "Počáteční stav " & iToYear)
                    Cmd.ExecuteNonQuery()
                End Using
            Next
            iResult = True
        Catch ex As Exception
            iResult = False
        Finally
            iRunning = False
            RaiseEvent OnEnd()
        End Try
    End Sub
End Class
End Namespace
