Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Menu key CISELNIKY (Core.Ciselniky.SeznamCiselniku) through 015's own code on the SQL Server
''' stand-in: the code lists show, a list's items show (Get_Ciselnik), an item is added, edited
''' and, when its new-item dialog is cancelled, deleted again (Add_Polozka).
''' </summary>
<Collection("Start")>
Public Class CoreUICiselnikyTests

    Public Sub New(Fixture As StartFixture)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
    End Sub

    Private Shared Function Value(Sql As String, ID As Integer) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Find(Of T As Control)(f As Form, Name As String) As T
        Return CType(f.Controls.Find(Name, True).Single(), T)
    End Function

    ''' <summary>Closes an Add_Polozka the way its OK or Storno button does.</summary>
    Private Shared Sub CloseWith(f As Form, Result As DialogResult)
        f.Show()
        Application.DoEvents()
        f.DialogResult = Result
        f.Close()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Ciselniky_ListsItemsAddEditDelete()
        Using Seznam As New Core.Ciselniky.SeznamCiselniku
            Seznam.Show()
            Application.DoEvents()
            Dim Grd = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(Seznam, "Grd")
            Dim Lists = CType(Grd.DataSource, DataSet).Tables("Tbl").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nazev"))).ToList()
            Assert.Contains("Měrné jednotky", Lists)
        End Using

        Using Polozky As New Core.Ciselniky.Get_Ciselnik(20, -1, "")
            Polozky.Show()
            Application.DoEvents()
            Dim Grd = Find(Of Core.IxleZaGrid)(Polozky, "GrdCiselnik")
            Dim Kilogram = Grd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CInt(r.Cells("ID").Value) = 4)
            Assert.Equal("kg", Kilogram.Cells("Val_2").Value)
        End Using

        ' Add: the ID is reserved as a row, then the dialog fills it.
        Dim NewID As Integer = Core.NETCore.Database.NewID("a_Ciselnik")
        Try
            Dim Add As New Core.Ciselniky.Add_Polozka(NewID, 20, True)
            Find(Of Control)(Add, "TxtVal_1").Text = "balení"
            Find(Of Control)(Add, "TxtVal_2").Text = "bal"
            CloseWith(Add, DialogResult.OK)
            Assert.Equal("balení", Value("SELECT Val_1 FROM a_Ciselnik WHERE ID = @ID", NewID))
            Assert.Equal(20, CInt(Value("SELECT CiselnikID FROM a_Ciselnik WHERE ID = @ID", NewID)))

            ' Edit
            Dim Edit As New Core.Ciselniky.Add_Polozka(NewID, 20, False)
            Assert.Equal("balení", Find(Of Control)(Edit, "TxtVal_1").Text)
            Find(Of Control)(Edit, "TxtVal_1").Text = "balík"
            CloseWith(Edit, DialogResult.OK)
            Assert.Equal("balík", Value("SELECT Val_1 FROM a_Ciselnik WHERE ID = @ID", NewID))

            ' Delete: a new item whose dialog is cancelled is removed.
            Dim Cancelled As Integer = Core.NETCore.Database.NewID("a_Ciselnik")
            CloseWith(New Core.Ciselniky.Add_Polozka(Cancelled, 20, True), DialogResult.Cancel)
            Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM a_Ciselnik WHERE ID = @ID", Cancelled)))
            Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM a_Ciselnik WHERE ID = @ID", NewID)))
        Finally
            ' The seeded lists stay as the other tests expect them.
            Using cn = Core.NETCore.Database.Connection
                Dim cm As New SqlCommand("DELETE FROM a_Ciselnik WHERE ID = @ID", cn)
                cm.Parameters.AddWithValue("@ID", NewID)
                cm.ExecuteNonQuery()
            End Using
        End Try
    End Sub

End Class
