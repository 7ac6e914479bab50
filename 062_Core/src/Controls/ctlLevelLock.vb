' Shows one row per visible signature level of a DOKLADY record, and lets the user sign or unsign
' that level. Init reads the record, builds a three-column table of label, signer and button, and
' raises OnLoadLockStates for each visible level. A button click re-reads the level's lock state
' through LevelLock.LockState and raises OnLock or OnUnlock, where the handler can set Cancel.
' Unless cancelled, it writes the three Podpis_LEVELn columns and calls Init again, so the table
' and the events reflect the new state. The record ID from the last Init is kept in iID and used
' by every click.
Imports System.Data.SqlClient

''' <summary>
''' Urovne podpisu dokladu (DOKLADY.Podpis_LEVELn, _IDUzivatel, _Datum): radek na kazdou
''' zobrazenou uroven s jejim nazvem, kdo a kdy ji podepsal, a tlacitkem, ktere uroven podepise
''' (OnLock) nebo podpis zrusi (OnUnlock); formular muze krok zrusit (Cancel). Po nacteni a po
''' kazde zmene vyvola OnLoadLockStates pro kazdou zobrazenou uroven.
''' </summary>
Public Class ctlLevelLock
    Inherits System.Windows.Forms.UserControl

    Public Event OnLoadLockStates(ByVal Level As NETCore.Doklady.LevelLock.LevelLockLevels, ByVal Locked As Boolean)
    Public Event OnLock(ByVal Level As NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean)
    Public Event OnUnlock(ByVal Level As NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean)

    Private ReadOnly Tabulka As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .AutoScroll = True}
    ''' <summary>
    ''' -1 until Init runs. The click handler uses this value, so buttons only exist after Init has
    ''' set it.
    ''' </summary>
    Private iID As Integer = -1

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Tabulka)
    End Sub

    Public Property Level1Text As String
    Public Property Level2Text As String
    Public Property Level3Text As String
    Public Property Level4Text As String
    Public Property Level5Text As String
    Public Property Level6Text As String
    Public Property Level7Text As String
    Public Property Level8Text As String

    Public Property ViewLevel1 As Boolean
    Public Property ViewLevel2 As Boolean
    Public Property ViewLevel3 As Boolean
    Public Property ViewLevel4 As Boolean
    Public Property ViewLevel5 As Boolean
    Public Property ViewLevel6 As Boolean
    Public Property ViewLevel7 As Boolean
    Public Property ViewLevel8 As Boolean

    ''' <summary>Nacte stav podpisu dokladu ID a vyvola OnLoadLockStates pro zobrazene urovne.</summary>
    Public Sub Init(ByVal ID As Integer)
        iID = ID
        ' Index 0 is a placeholder so both arrays can be indexed directly by the level number 1 to
        ' 8.
        Dim Texty() As String = {"", Level1Text, Level2Text, Level3Text, Level4Text, Level5Text, Level6Text, Level7Text, Level8Text}
        Dim Zobrazit() As Boolean = {False, ViewLevel1, ViewLevel2, ViewLevel3, ViewLevel4, ViewLevel5, ViewLevel6, ViewLevel7, ViewLevel8}
        Tabulka.SuspendLayout()
        ' Clearing removes the previous rows' buttons, so a repeated Init rebuilds the table
        ' instead of appending to it.
        Tabulka.Controls.Clear()
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("SELECT * FROM DOKLADY WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Dim t As New DataTable
            t.Load(cm.ExecuteReader)
            For Level As Integer = 1 To 8
                If Not Zobrazit(Level) Then Continue For
                Dim r As DataRow = If(t.Rows.Count > 0, t.Rows(0), Nothing)
                ' A missing row, a missing column or a NULL value all count as unlocked. NULL & ""
                ' gives "", and Val("") is 0, so only a stored value of 1 locks the level.
                Dim Locked As Boolean = r IsNot Nothing AndAlso t.Columns.Contains("Podpis_LEVEL" & Level) AndAlso Val(r("Podpis_LEVEL" & Level) & "") = 1
                Dim Kdo As String = ""
                If Locked AndAlso t.Columns.Contains("Podpis_LEVEL" & Level & "_IDUzivatel") Then
                    ' Builds the signer text as the user name, a space, and the raw
                    ' Podpis_LEVELn_Datum value. It is only filled for locked levels whose
                    ' _IDUzivatel column exists.
                    Kdo = NETCore.Users.User.JmenoUzivatele(CInt(Val(r("Podpis_LEVEL" & Level & "_IDUzivatel") & "")), "") & " " & r("Podpis_LEVEL" & Level & "_Datum")
                End If
                ' Tag carries the level number to Tlacitko_Click. The caption is only a display;
                ' the click decides from the database state.
                Dim Tlacitko As New Button With {.Text = Ixleza.Controls.TSaver.TranslateObject(If(Locked, "Odemknout", "Podepsat")), .Tag = Level, .AutoSize = True}
                AddHandler Tlacitko.Click, AddressOf Tlacitko_Click
                Tabulka.Controls.Add(New Label With {.Text = Texty(Level), .AutoSize = True})
                Tabulka.Controls.Add(New Label With {.Text = Kdo, .AutoSize = True})
                ' The label, signer and button are added in order, so they fill the three columns
                ' of one table row.
                Tabulka.Controls.Add(Tlacitko)
                RaiseEvent OnLoadLockStates(CType(Level, NETCore.Doklady.LevelLock.LevelLockLevels), Locked)
            Next
        End Using
        Tabulka.ResumeLayout()
    End Sub

    Private Sub Tlacitko_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Level As Integer = CInt(DirectCast(sender, Button).Tag)
        ' The action follows the current stored state, not the button caption. If another user
        ' changed the level after Init, the click does the opposite of what the caption showed.
        Dim Podepsat As Boolean = Not NETCore.Doklady.LevelLock.LockState(iID, CType(Level, NETCore.Doklady.LevelLock.LevelLockLevels))
        Dim Cancel As Boolean = False
        If Podepsat Then
            RaiseEvent OnLock(CType(Level, NETCore.Doklady.LevelLock.LevelLockLevels), Cancel)
        Else
            RaiseEvent OnUnlock(CType(Level, NETCore.Doklady.LevelLock.LevelLockLevels), Cancel)
        End If
        ' A handler that set Cancel stops the write, and the table is not rebuilt.
        If Cancel Then Exit Sub
        Using cn As SqlConnection = NETCore.Database.Connection
            ' Column names are built from the level number, for example level 3 gives
            ' Podpis_LEVEL3, Podpis_LEVEL3_IDUzivatel and Podpis_LEVEL3_Datum.
            Dim cm As New SqlCommand("UPDATE DOKLADY SET Podpis_LEVEL" & Level & "=@Stav, Podpis_LEVEL" & Level & "_IDUzivatel=@Uzivatel, Podpis_LEVEL" & Level & "_Datum=@Datum WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@Stav", If(Podepsat, 1, 0))
            ' When unsigning, the user column is set to -1 and the date to NULL, along with state
            ' 0.
            cm.Parameters.AddWithValue("@Uzivatel", If(Podepsat, CurrentConnection.mdCurrent.User.ID, -1))
            cm.Parameters.AddWithValue("@Datum", If(Podepsat, CObj(Now), DBNull.Value))
            cm.Parameters.AddWithValue("@ID", iID)
            cm.ExecuteNonQuery()
        End Using
        ' Rebuilding re-reads the record and raises OnLoadLockStates again for every visible
        ' level.
        Init(iID)
    End Sub
End Class
