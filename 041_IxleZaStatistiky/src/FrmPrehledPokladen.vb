' Builds a per-year overview of cash balances, one row per user and one column per currency, from
' the DOKLADY_PrijmoveDoklady table for the year selected in AxFindBar1. Nacist first rebuilds the
' shared GT table's columns from the currencies used that year (NacistMeny). It then adds one row
' per user (NacistOsoby), with each cell computed by GetStavPokladny from five summing queries.
' NacistMeny must run before NacistOsoby because rows are filled by column index and currency key
' taken from the bound grid. Form load and the find bar's Find event both trigger the full reload.
Imports Ixleza.Controls
Imports Core

Public Class FrmPrehledPokladen

    ''' <summary>
    ''' Column 0 "Osoba" holds the user's name and every further column, named by a currency ID,
    ''' holds a decimal balance; NacistMeny replaces the whole table on each reload.
    ''' </summary>
    Private GT As DataTable
    Private DS As DataSet

    Public Sub New()
        InitializeComponent()
        ' Defaults the filter to the current calendar year, so the first load from the Load event
        ' shows this year.
        AxFindBar1.UCTRok = Now.Year
    End Sub

    Public Sub Nacist()
        NacistMeny()
        'nacteni osob
        NacistOsoby()

        Grd.ResetInfoPanel(False)


    End Sub
    Public Overloads Sub NacistMeny()
        ' DoEvents around the cursor change lets the wait cursor paint before the blocking queries
        ' start.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Windows.Forms.Application.DoEvents()
        Try

            ' A fresh table drops the currency columns of a previously shown year; the rows are
            ' added later by NacistOsoby.
            GT = New DataTable
            DS = New DataSet


            Dim cx As Data.SqlClient.SqlCommand
            Dim dc As DataColumn
            dc = New DataColumn("Osoba", System.Type.GetType("System.String"))
            GT.Columns.Add(dc)
            ' Returns one row per distinct currency ID used in the year; a NULL currency becomes
            ' -1, so documents without a currency get their own column keyed "-1". The year is
            ' concatenated into the SQL text.
            cx = New SqlClient.SqlCommand("SELECT isnull(ID_Mena,-1) as ID_Mena from" & _
                        " (SELECT * from DOKLADY_PrijmoveDoklady with (nolock) where Year(Datum)= " & AxFindBar1.UCTRok & " ) DTBL" & _
                        " group by isnull(ID_Mena,-1) ", NETCore.Database.Connection)
            Dim rv As SqlClient.SqlDataReader
            rv = cx.ExecuteReader()
            While rv.Read
                ' The column name is the currency ID as text, for example ID 3 gives column "3";
                ' this key is read back later with Val to pass the ID to GetStavPokladny.
                dc = New DataColumn(Val(rv("ID_Mena") & ""), System.Type.GetType("System.Decimal"))
                GT.Columns.Add(dc)
            End While
            NETCore.Database.Close(rv, cx)
            Grd.DataSource = GT

            ' Starts at 1 to skip the name column; only the header caption becomes the currency
            ' name, while the key keeps the numeric ID.
            For i As Integer = 1 To Grd.DisplayLayout.Bands(0).Columns.Count - 1
                Grd.DisplayLayout.Bands(0).Columns(i).Header.Caption = NETCore.WorldRegions.Currency.Currency(Val(Grd.DisplayLayout.Bands(0).Columns(i).Key)).Nazev
            Next
        Catch ex As Exception
            ' The error is passed to the handler instead of being rethrown here, so the cursor
            ' reset below still runs when the handler returns.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Windows.Forms.Application.DoEvents()
    End Sub
    Private Overloads Sub NacistOsoby()
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Windows.Forms.Application.DoEvents()
        Dim cx As Data.SqlClient.SqlCommand = Nothing
        Dim rv As SqlClient.SqlDataReader = Nothing
        Try

            ' Collects each positive user ID that appears as either ID_Uzivatel or ID_Uzivatel_2
            ' in the year; UNION and the outer GROUP BY leave each ID once, and NULL or zero IDs
            ' are excluded.
            cx = New SqlClient.SqlCommand("SELECT ID FROM " & _
                        "(SELECT ID_Uzivatel as ID FROM DOKLADY_PrijmoveDoklady with (nolock) where Year(Datum)=" & AxFindBar1.UCTRok & _
                        " GROUP BY Year(Datum), ID_Uzivatel UNION " & _
                        " SELECT ID_Uzivatel_2 as ID FROM DOKLADY_PrijmoveDoklady with (nolock) where Year(Datum)=" & AxFindBar1.UCTRok & _
                        " GROUP BY Year(Datum),ID_Uzivatel_2 ) DTBL" & _
                            " where isnull(ID,0)>0 GROUP BY ID ", NETCore.Database.Connection)
            rv = cx.ExecuteReader()
            While rv.Read
                Dim dr As DataRow = GT.NewRow

                dr("Osoba") = NETCore.Users.User.JmenoUzivatele(rv("ID"), "")
                Dim Nevypisuj As Boolean = False
                ' Index i of GT matches grid column i because the grid is bound to GT, and the
                ' currency ID comes from that column's key.
                For i As Integer = 1 To Grd.DisplayLayout.Bands(0).Columns.Count - 1
                    dr(i) = GetStavPokladny(rv("ID"), Val(Grd.DisplayLayout.Bands(0).Columns(i).Key))
                    ' Nevypisuj set to True means the row is kept: only users with at least one
                    ' balance further than 0.01 from zero are added, so balances 0.004 and -0.008
                    ' drop the row, while 0.02 keeps it.
                    If Math.Abs(NETCore.Database.cSysnum(dr(i))) > 0.01 Then Nevypisuj = True
                Next
                If Nevypisuj Then GT.Rows.Add(dr)
            End While
            NETCore.Database.Close(rv, cx)
            Grd.DataSource = GT
        Catch ex As Exception
            ' The success path closes the reader and command through Database.Close, so this
            ' cleanup is only needed when an exception interrupts it.
            If rv IsNot Nothing AndAlso Not rv.IsClosed Then rv.Close()
            If cx IsNot Nothing Then cx.Dispose()
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns one user's balance in one currency for the selected year, using five separate SUM
    ''' queries on the same table, each filtered by an ID_Druh value. SUM over no rows still returns
    ''' one row holding NULL, so Read succeeds and the NULL reaches cSysnum as an empty string; the
    ''' Else branches run only if no row comes back at all.
    ''' </summary>
    Private Function GetStavPokladny(ByVal IDUzivatel As Integer, ByVal IDMena As Integer) As Double
        Dim cx As SqlClient.SqlCommand

        '---prijem penez

        cx = New SqlClient.SqlCommand("SELECT SUM(isnull(Castka,0.0)) as Castka from DOKLADY_PrijmoveDoklady with (nolock) WHERE Year(Datum)=" & AxFindBar1.UCTRok & _
                        " and ID_Druh=1 and ID_Uzivatel=" & IDUzivatel & " AND isnull(ID_Mena,-1)=" & IDMena, NETCore.Database.Connection)
        Dim rv As SqlClient.SqlDataReader

        rv = cx.ExecuteReader()
        Dim PrijemPenez As Double
        If rv.Read() Then
            PrijemPenez = NETCore.Database.cSysnum(rv("Castka") & "")
        Else
            PrijemPenez = 0
        End If
        NETCore.Database.Close(rv, cx)

        '---vydej penez
        cx = New SqlClient.SqlCommand("SELECT SUM(isnull(Castka,0.0)) as Castka from DOKLADY_PrijmoveDoklady with (nolock) WHERE Year(Datum)=" & AxFindBar1.UCTRok & _
                        " and ID_Druh=2 and ID_Uzivatel=" & IDUzivatel & " AND isnull(ID_Mena,-1)=" & IDMena, NETCore.Database.Connection)
        rv = cx.ExecuteReader()
        Dim VydejPenez As Double
        If rv.Read() Then
            VydejPenez = NETCore.Database.cSysnum(rv("Castka") & "")
        Else
            VydejPenez = 0
        End If
        NETCore.Database.Close(rv, cx)

        '---vyuctovani---fakt. do Pokladny
        cx = New SqlClient.SqlCommand("SELECT SUM(isnull(Castka,0.0)) as Castka from DOKLADY_PrijmoveDoklady with (nolock) WHERE Year(Datum)=" & AxFindBar1.UCTRok & _
                        " and ID_Druh=4 AND Podepsano=1 and ID_Uzivatel=" & IDUzivatel & " AND isnull(ID_Mena,-1)=" & IDMena, NETCore.Database.Connection)

        ' Kind 4 documents count only when Podepsano=1; the same document is an outflow for
        ' ID_Uzivatel here and an inflow for ID_Uzivatel_2 in the next query.
        rv = cx.ExecuteReader()
        Dim VyuctovaniVydej As Double
        If rv.Read() Then
            VyuctovaniVydej = NETCore.Database.cSysnum(rv("Castka") & "")
        Else
            VyuctovaniVydej = 0
        End If
        NETCore.Database.Close(rv, cx)

        '---vyuctovani---fakt. od Zaměstnance
        cx = New SqlClient.SqlCommand("SELECT SUM(isnull(Castka,0.0)) as Castka from DOKLADY_PrijmoveDoklady with (nolock) WHERE Year(Datum)=" & AxFindBar1.UCTRok & _
                        " and ID_Druh=4 AND Podepsano=1 and ID_Uzivatel_2=" & IDUzivatel & " AND isnull(ID_Mena,-1)=" & IDMena, NETCore.Database.Connection)

        rv = cx.ExecuteReader()
        Dim VyuctovaniPrijem As Double
        If rv.Read() Then
            VyuctovaniPrijem = NETCore.Database.cSysnum(rv("Castka") & "")
        Else
            VyuctovaniPrijem = 0
        End If
        NETCore.Database.Close(rv, cx)

        '---odvody
        cx = New SqlClient.SqlCommand("SELECT SUM(isnull(Castka,0.0)) as Castka from DOKLADY_PrijmoveDoklady with (nolock) WHERE Year(Datum)=" & AxFindBar1.UCTRok & _
                        " and ID_Druh=9 and ID_Uzivatel=" & IDUzivatel & " AND isnull(ID_Mena,-1)=" & IDMena, NETCore.Database.Connection)
        rv = cx.ExecuteReader()
        Dim OdvodPenez As Double
        If rv.Read() Then
            OdvodPenez = NETCore.Database.cSysnum(rv("Castka") & "")
        Else
            OdvodPenez = 0
        End If
        NETCore.Database.Close(rv, cx)

        ' Kind 9 sums are added, not subtracted: receipts 1000, inflow settlements 200, expenses
        ' 300, outflow settlements 100 and kind 9 total 50 give 1000+200-(300+100)+50 = 850.
        GetStavPokladny = PrijemPenez + VyuctovaniPrijem - (VydejPenez + VyuctovaniVydej) + OdvodPenez
    End Function

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reloads columns and rows for the year currently set in the find bar.
        Nacist()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrmPrehledPokladen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nacist()
    End Sub


    ''' <summary>
    ''' Runs when the grid gets its layout after a data source is bound; any exception here is
    ''' swallowed by the empty Catch, leaving the layout partly applied.
    ''' </summary>
    Private Sub GrdUpr_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            For i As Integer = 1 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Two decimals with literal spaces as group separators, so 1234567.5 shows as "1
                ' 234 567.50", using the culture's decimal separator.
                e.Layout.Bands(0).Columns(i).Format = "# ### ##0.00"
                ' Summary keys S_1, S_2 and so on follow the column index and add a footer sum of
                ' each currency column over the kept users.
                e.Layout.Bands(0).Summaries.Add("S_" & i, Infragistics.Win.UltraWinGrid.SummaryType.Sum, e.Layout.Bands(0).Columns(i), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                e.Layout.Bands(0).Summaries("S_" & i).DisplayFormat = "{0:# ### ##0.00}"
                e.Layout.Bands(0).Summaries("S_" & i).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Summaries("S_" & i).Appearance.BackColor = Color.LightGray
            Next
            e.Layout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            ' The name column takes half the grid width, and ResizeAllColumns fits the currency
            ' columns into the rest.
            e.Layout.Bands(0).Columns(0).Width = Grd.Width / 2
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Any search from the find bar reloads the whole overview for its chosen year.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
    Private Sub AxFindBar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxFindBar1.Load

    End Sub

End Class
