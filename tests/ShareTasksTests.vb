' Checks that the scheduled-task editor, once shown, lists tasks with no set (NULL or -1 in
' ID_Sada) but leaves out a task that belongs to a set. Rows go straight into GLOBAL_Tasks through
' Core's shared connection, and the test reads the Popis cells of the grid inside the editor's
' list control.
Imports System.Data.SqlClient

''' <summary>
''' 019 ShareTasks: UITaskEditor ('Naplánované úlohy') lists the scheduled task sets through
''' Core's ctlUlohySady as it opens.
''' </summary>
<Collection("Start")>
Public Class ShareTasksTests
    Private ReadOnly F As StartFixture

    Public Sub New(Fixture As StartFixture)
        F = Fixture
    End Sub

    <Fact>
    Public Sub EditorListsTaskSetsButNotTheirTasks()
        ' Nothing becomes NULL, so this row has no set. Its returned identity is the set that the
        ' next row belongs to.
        Dim Sada = Insert("Záloha dat každou noc", Nothing)
        Insert("Odeslat zálohu na server", Sada)
        Insert("Přepočet skladu", -1)

        Using Frm As New Share.Tasks.UITaskEditor
            Frm.Show()
            ' Processes pending messages so the shown form can fill its grid before the grid is
            ' read.
            Application.DoEvents()
            Dim Grid = Frm.Controls.Find("Obrolin_Tasks_Seznam1", True)(0).Controls.OfType(Of Infragistics.Win.UltraWinGrid.UltraGrid).Single
            Dim Popisy = Enumerable.Range(0, Grid.Rows.Count).Select(Function(i) CStr(Grid.Rows(i).Cells("Popis").Value)).ToList

            Assert.Contains("Záloha dat každou noc", Popisy)
            Assert.Contains("Přepočet skladu", Popisy)
            Assert.DoesNotContain("Odeslat zálohu na server", Popisy)
            ' The editor opens the list without the run button.
            Assert.True(Grid.DisplayLayout.Bands(0).Columns("Tools").Hidden)
        End Using
    End Sub

    Private Function Insert(Popis As String, IDSada As Object) As Integer
        Using cm As New SqlCommand("INSERT INTO GLOBAL_Tasks (ID_Sada, Popis, Hodina, Minuta, Active) VALUES (@Sada, @Popis, 2, 30, 1); SELECT CAST(SCOPE_IDENTITY() AS int)", Core.NETCore.Database.Connection)
            ' Nothing is mapped to DBNull.Value, so the column gets SQL NULL.
            cm.Parameters.AddWithValue("@Sada", If(IDSada, DBNull.Value))
            cm.Parameters.AddWithValue("@Popis", Popis)
            Try
                Return CInt(cm.ExecuteScalar())
            Finally
                ' The Finally block leaves the shared connection closed even when the insert
                ' fails.
                cm.Connection.Close()
            End Try
        End Using
    End Function
End Class
