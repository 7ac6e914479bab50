Imports System.Data.SqlClient

''' <summary>
''' 003 IxleZaBackup, menu key ARCHIVACE: frmBackUp archives the accounting journal and the VAT
''' journal up to two years before the server's year (sp_Archivace_UCTO steps 1 and 2) and
''' rebuilds their indexes (steps 3 and 4).
''' </summary>
<Collection("Start")>
Public Class BackupTests
    Private ReadOnly F As StartFixture

    Public Sub New(Fixture As StartFixture)
        F = Fixture
        ' The ADODB connections that frmBackUp runs on, opened after login as the program's start does.
        Core.CurrentConnection.mdCurrent.InitCurrnetConnection()
    End Sub

    <Fact>
    Public Sub ArchivaceMovesOldJournalRowsToTheArchive()
        Dim Rok As Integer = Core.DateTime.ServerDateTime.ServerDate.Year - 2
        Dim OldDenik = Insert("UCTO_Denik", New Date(Rok, 12, 31), 3101)
        Dim NewDenik = Insert("UCTO_Denik", New Date(Rok + 1, 1, 1), 3101)
        Dim OldDPH = Insert("UCTO_DPH", New Date(Rok, 6, 30), 3101)
        Dim NewDPH = Insert("UCTO_DPH", New Date(Rok + 1, 6, 30), 3101)

        Dim Boxes = RunArchivace(Sub(State) Assert.EndsWith("Archivace účetnictví je hotova." & vbCrLf, State))

        Assert.Equal(0, Boxes)
        Assert.Equal({"UCTO_Denik_Archiv"}, WhereIs(OldDenik, "UCTO_Denik"))
        Assert.Equal({"UCTO_Denik"}, WhereIs(NewDenik, "UCTO_Denik"))
        Assert.Equal({"UCTO_DPH_Archiv"}, WhereIs(OldDPH, "UCTO_DPH"))
        Assert.Equal({"UCTO_DPH"}, WhereIs(NewDPH, "UCTO_DPH"))
    End Sub

    <Fact>
    Public Sub FailedStepIsReportedAndTheOthersStillRun()
        Dim Rok As Integer = Core.DateTime.ServerDateTime.ServerDate.Year - 2
        Dim OldDenik = Insert("UCTO_Denik", New Date(Rok, 1, 15), 3102)
        Dim OldDPH = Insert("UCTO_DPH", New Date(Rok, 1, 15), 3102)
        ' The archive holds a row with the same ID already: step 1 fails as a whole.
        Exec("INSERT INTO UCTO_Denik_Archiv (ID, Datum, ID_Doklad) VALUES (@ID, @Datum, 3102)", OldDenik, New Date(Rok, 1, 15))
        Try
            Dim Boxes = RunArchivace(Sub(State) Assert.Contains("Reindexace deníku DPH...", State))

            Assert.Equal(1, Boxes)
            Assert.Equal({"UCTO_Denik", "UCTO_Denik_Archiv"}, WhereIs(OldDenik, "UCTO_Denik"))
            Assert.Equal({"UCTO_DPH_Archiv"}, WhereIs(OldDPH, "UCTO_DPH"))
        Finally
            Exec("DELETE FROM UCTO_Denik WHERE ID = @ID", OldDenik, Nothing)
        End Try
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Opens frmBackUp as MainForm's RunModuleInternal does for ARCHIVACE, presses the button and
    ''' checks the state text; returns how many message boxes came up (each is closed).
    ''' </summary>
    Private Function RunArchivace(CheckState As Action(Of String)) As Integer
        Dim Boxes As Integer = 0
        Using Frm As New IxleZa.Backup.frmBackUp With {.ModuleKey = "ARCHIVACE"}
            Frm.Show()
            Application.DoEvents()
            Using Tick As New Timer With {.Interval = 100}
                AddHandler Tick.Tick, Sub()
                                          For Each Other In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().FullName.Contains("MessageBox")).ToList
                                              Other.Close()
                                              Boxes += 1
                                          Next
                                      End Sub
                Tick.Start()
                DirectCast(Frm.Controls.Find("BtnUcto", True)(0), Button).PerformClick()
                Tick.Stop()
            End Using
            CheckState(Frm.Controls.Find("txtState", True)(0).Text)
        End Using
        Return Boxes
    End Function

    Private Function Insert(Table As String, Datum As Date, IDDoklad As Integer) As Integer
        Using cm As New SqlCommand("INSERT INTO " & Table & " (Datum, ID_Doklad) VALUES (@Datum, @IDDoklad); SELECT CAST(SCOPE_IDENTITY() AS int)", Core.NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@Datum", Datum)
            cm.Parameters.AddWithValue("@IDDoklad", IDDoklad)
            Try
                Return CInt(cm.ExecuteScalar())
            Finally
                cm.Connection.Close()
            End Try
        End Using
    End Function

    Private Sub Exec(Sql As String, ID As Integer, Datum As Object)
        Using cm As New SqlCommand(Sql, Core.NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", ID)
            If Datum IsNot Nothing Then cm.Parameters.AddWithValue("@Datum", Datum)
            Try
                cm.ExecuteNonQuery()
            Finally
                cm.Connection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>The tables (the journal, its archive) that hold the row with this ID.</summary>
    Private Function WhereIs(ID As Integer, Table As String) As String()
        Dim Found As New List(Of String)
        For Each T In {Table, Table & "_Archiv"}
            Using cm As New SqlCommand("SELECT count(*) FROM " & T & " WHERE ID = @ID", Core.NETCore.Database.Connection)
                cm.Parameters.AddWithValue("@ID", ID)
                Try
                    If CInt(cm.ExecuteScalar()) > 0 Then Found.Add(T)
                Finally
                    cm.Connection.Close()
                End Try
            End Using
        Next
        Return Found.ToArray
    End Function
#End Region
End Class
