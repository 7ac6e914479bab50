' Checks that the list caption's search text and date range rewrite the query a grid loads, and
' that the grid's pager splits a result into pages. Each test hosts the controls on a shown form,
' loads SQL through the grid, and compares the grid's sorted ID column with the expected rows.
Imports System.Windows.Forms

''' <summary>
''' The controls that every list rests on (062 Core: IxleZaGrid, IxlezaCaption), on the SQL Server
''' stand-in with the seeded code lists (db/90_seed.sql): the caption's search text and date range
''' change the SQL the list runs, and the grid's pager loads the next page.
''' </summary>
<Collection("Start")>
Public Class CoreUIListTests

    ''' <summary>
    ''' Takes the collection's shared fixture so the start-up runs before these tests. Nothing here
    ''' keeps it.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
    End Sub

    ''' <summary>
    ''' Shows the controls on a real form and pumps messages once, so they are on screen before data
    ''' loads. Disposing the returned form also disposes the controls added to it.
    ''' </summary>
    Private Shared Function Host(ParamArray Controls As Control()) As Form
        Dim f As New Form With {.Width = 800, .Height = 600, .ShowInTaskbar = False}
        f.Controls.AddRange(Controls)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The IDs of the rows the grid shows.</summary>
    Private Shared Function IDs(Grid As Core.IxleZaGrid) As List(Of Integer)
        ' The IDs are sorted ascending, so the asserts do not depend on the grid's display order.
        ' Every row needs a non-null ID cell.
        Return Grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CInt(r.Cells("ID").Value)).OrderBy(Function(i) i).ToList()
    End Function

    <Fact>
    Public Sub CaptionSearchAndDate_NarrowTheRowsTheGridLoads()
        Dim Grid As New Core.IxleZaGrid
        Dim Caption As New Core.IxlezaCaption
        Using f = Host(Grid, Caption)
            Caption.AddSearchColumn("Zkratka", "Val_1")
            Caption.AddSearchColumn("Název", "Val_2")
            Caption.AddDateColumn("Datum", "Datum")
            Dim Qry As String = "SELECT ID, Val_1, Val_2, CASE WHEN ID = 4 THEN CONVERT(datetime, '2026-03-15') ELSE CONVERT(datetime, '2026-01-15') END AS Datum FROM a_Ciselnik WHERE CiselnikID = 20 AND ID <= 10"

            ' The date filter wraps the base query first, and the text filter wraps that result.
            ' With no text and no dates set, the seeded rows 3 and 4 come back.
            Grid.LoadData(Caption.SQL_GetTextQry(Caption.SQL_GetDateQry(Qry)), False)
            Assert.Equal({3, 4}, IDs(Grid))

            Caption.SearchText = "KILO"
            Grid.LoadData(Caption.SQL_GetTextQry(Caption.SQL_GetDateQry(Qry)), False)
            Assert.Equal({4}, IDs(Grid))

            ' Clearing the text leaves the date range as the only filter. Only ID 4 carries the
            ' March date from Qry, inside the range; the other rows fall in January.
            Caption.SearchText = ""
            Caption.DateFrom = New Date(2026, 3, 1)
            Caption.DateTo = New Date(2026, 3, 31)
            Caption.DateFromChecked = True
            Caption.DateToChecked = True
            Grid.LoadData(Caption.SQL_GetTextQry(Caption.SQL_GetDateQry(Qry)), False)
            Assert.Equal({4}, IDs(Grid))
        End Using
    End Sub

    <Fact>
    Public Sub Pager_LoadsTheNextPage()
        Dim Grid As New Core.IxleZaGrid
        Using f = Host(Grid)
            Grid.PagerEnabled = True
            ' Sorting over ID fixes what each page holds. With 10 rows and a page size of 4, the
            ' pages hold 4, 4 and 2 rows, which gives a page count of 3.
            Grid.Pager = New Core.IxleZaGrid.PagingInfo With {.PageSize = 4, .ColumnSortOver = "ID"}
            Grid.LoadData("SELECT ID, Val_1 FROM a_Ciselnik WHERE ID <= 10", False)
            Assert.Equal(10, Grid.Pager.Rows)
            Assert.Equal(3, Grid.Pager.PageCount)
            Assert.Equal({1, 2, 3, 4}, IDs(Grid))

            ' The second page holds IDs 5 to 8 and reports CurrentPageIndex 2.
            Grid.NextPage()
            Assert.Equal(2, Grid.Pager.CurrentPageIndex)
            Assert.Equal({5, 6, 7, 8}, IDs(Grid))
        End Using
    End Sub

End Class
