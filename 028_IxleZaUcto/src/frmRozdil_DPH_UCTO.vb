' Lists the documents of a chosen year, or of one month of it, whose VAT amount from UCTO_DPH
' differs from the UCTO_Denik amount posted against account pattern 343000. Both constructors set
' the year, month and month flag on AxFindBar1 and then call Nacist, and each Find event from the
' bar calls Nacist again with whatever the bar holds. Nacist binds the result table to Grd, and
' Grd_InitializeLayout then hides the helper columns and sets captions and formats.
' Double-clicking a row opens that document by its ID.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.Enums
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid

Public Class frmRozdil_DPH_UCTO
    ''' <summary>
    ''' Runs the comparison query synchronously and replaces the grid's data source. Any exception
    ''' goes to ErrorHandler, so the cursor reset at the end runs on both success and handled
    ''' failure.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim sQuery As String
            Dim cmd As SqlCommand
            Dim tbl As DataTable

            sQuery = ""

            sQuery += "select * from ( "
            sQuery += "SELECT	"
            sQuery += "   DOKLADY.ID, "
            sQuery += "   isnull(DPH1.Dan,0.0) as CastkaDPH1,  "
            sQuery += "	isnull(DPH2.Dan,0.0) as CastkaDPH2,  "
            sQuery += "	isnull(DPH3.Dan,0.0) as CastkaDPH3,  "
            sQuery += "   DOKLADY.Cislo_Dokladu, "
            sQuery += "	DOKLADY.Cislo_Interni, "
            sQuery += "	DOKLADY_CIS_Typy.Nazev as TypDokladu, "
            sQuery += "	DOKLADY_CIS_Druhy.Nazev as DruhDokladu,  "
            sQuery += "	DOKLADY.UCT_Mesic, "
            sQuery += "	DOKLADY.UCT_Rok, "
            sQuery += "	DOKLADY.Datum, "
            sQuery += "	v_KONTAKTY_Nazev.Nazev as NazevPartnera, "
            sQuery += "	CASE  "
            ' The sign of DPH2 depends on DPH1. For example, DPH1=100, DPH2=30, DPH3=5 gives
            ' 100-30+5=75, but DPH1=0, DPH2=30, DPH3=5 gives 30+5=35. If both are zero, only DPH3
            ' counts.
            sQuery += "	WHEN isnull(DPH1.Dan,0.0) <> 0.0 AND isnull(DPH2.Dan,0.0) <> 0.0 THEN isnull(DPH1.Dan,0.0) - isnull(DPH2.Dan,0.0) + isnull(DPH3.Dan,0.0) "
            sQuery += "	WHEN isnull(DPH1.Dan,0.0) <> 0.0 AND isnull(DPH2.Dan,0.0) = 0.0 THEN isnull(DPH1.Dan,0.0) + isnull(DPH3.Dan,0.0) "
            sQuery += "	WHEN isnull(DPH1.Dan,0.0) = 0.0 AND isnull(DPH2.Dan,0.0) <> 0.0 THEN isnull(DPH2.Dan,0.0) + isnull(DPH3.Dan,0.0) "
            sQuery += "	ELSE isnull(DPH3.Dan,0.0) "
            sQuery += "	END as  CastkaDPH, "
            sQuery += "	isnull(UCTO_Denik.Castka,0.0) as CastkaUcto "
            ' Year and month filter on the calendar year and month of DOKLADY.Datum, not on
            ' UCT_Rok or UCT_Mesic. The month condition is added only while UCTMesicChecked is
            ' set.
            sQuery += "FROM " & _
                      "	(SELECT * FROM DOKLADY with (nolock) WHERE Year(doklady.datum)=" & AxFindBar1.UCTRok & " " & IIf(AxFindBar1.UCTMesicChecked, " and month(doklady.datum)=" & AxFindBar1.UCTMesic & " ", "") & ") DOKLADY "
            sQuery += "	LEFT JOIN "
            ' DPH1, DPH2 and DPH3 split UCTO_DPH rows by the first two characters of GUID: 'A_',
            ' 'B_' and everything else. Each is summed per document, so a document with no rows in
            ' a group gets 0 through isnull.
            sQuery += "	(SELECT ID_Doklad, Sum(Zaklad) as Zaklad, Sum(Dan) as Dan FROM (SELECT * FROM  UCTO_DPH with (nolock) WHERE SUBSTRING(GUID,1,2) = 'A_') UCTO_DPH GROUP BY ID_Doklad) DPH1 "
            sQuery += "	ON DOKLADY.ID=DPH1.ID_Doklad "
            sQuery += "	LEFT JOIN "
            sQuery += "	(SELECT ID_Doklad, Sum(Zaklad) as Zaklad, Sum(Dan) as Dan FROM (SELECT * FROM  UCTO_DPH with (nolock) WHERE SUBSTRING(GUID,1,2) = 'B_') UCTO_DPH GROUP BY ID_Doklad) DPH2 "
            sQuery += "	ON DOKLADY.ID=DPH2.ID_Doklad "
            sQuery += "	LEFT JOIN "
            sQuery += "	(SELECT ID_Doklad, Sum(Zaklad) as Zaklad, Sum(Dan) as Dan FROM (SELECT * FROM  UCTO_DPH with (nolock) WHERE SUBSTRING(GUID,1,2) <> 'A_' AND SUBSTRING(GUID,1,2) <> 'B_') UCTO_DPH GROUP BY ID_Doklad) DPH3 "
            sQuery += "	ON DOKLADY.ID=DPH3.ID_Doklad "
            sQuery += "	LEFT JOIN "
            ' Sums only UCT_MD_Castka, even for rows matched by UCT_DL alone.
            sQuery += "	(SELECT ID_Doklad, Sum(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik with (nolock) WHERE UCT_MD like '%-343000-%' OR UCT_DL Like '%-343000-%') UCTO_Denik GROUP BY ID_Doklad) UCTO_Denik "
            sQuery += "	ON DOKLADY.ID=UCTO_Denik.ID_Doklad "
            sQuery += "	LEFT JOIN "
            sQuery += "	DOKLADY_CIS_Typy "
            sQuery += "	ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID "
            sQuery += "	LEFT JOIN "
            sQuery += "	DOKLADY_CIS_Druhy "
            sQuery += "	ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID "
            sQuery += "	LEFT JOIN "
            sQuery += "	v_KONTAKTY_Nazev  "
            sQuery += "	ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID "
            sQuery += ") dtbl "
            ' Compares at one decimal place. For example, 75.04 and 75.01 both round to 75.0 and
            ' are hidden, while 75.06 and 75.01 round to 75.1 and 75.0 and are listed.
            sQuery += "where 	round(CastkaDPH,1) <> round(CastkaUcto,1)  "

            cmd = New SqlCommand(sQuery, Database.Connection)
            ' A long timeout, because this single query covers every document of the year.
            cmd.CommandTimeout = 50000

            Try
                tbl = New DataTable
                Using rdr As SqlDataReader = cmd.ExecuteReader()
                    tbl.Load(rdr)
                End Using
                Me.Grd.DataSource = tbl
            Finally
                ' Runs in Finally, so the command is closed even when reading fails. The outer
                ' Catch still reports the error.
                Database.Close(cmd)
            End Try

            ' Reached only after a successful load, since an exception skips to the Catch.
            tbl.Columns("Datum").ReadOnly = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub Grd_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Grd.DoubleClick
        ' Selection is limited to a single row by Grd_InitializeLayout, so Rows(0) is the clicked
        ' row. ID comes from the hidden first column.
        If Grd.Selected.Rows.Count > 0 Then
            Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
        End If
    End Sub

    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        ' These indexes follow the SELECT order: ID, CastkaDPH1, CastkaDPH2 and CastkaDPH3.
        ' Reordering the query's columns would hide visible data instead.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True


        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Číslo interní"
        e.Layout.Bands(0).Columns("TypDokladu").Header.Caption = "Typ dokladu"
        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh dokladu"
        e.Layout.Bands(0).Columns("UCT_Mesic").Header.Caption = "Účetní měsíc"
        e.Layout.Bands(0).Columns("UCT_Rok").Header.Caption = "Účetní rok"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení"
        e.Layout.Bands(0).Columns("NazevPartnera").Header.Caption = "Odběratel/dodavatel"
        e.Layout.Bands(0).Columns("CastkaDPH").Header.Caption = "Částka (deník DPH)"
        e.Layout.Bands(0).Columns("CastkaUcto").Header.Caption = "Částka (účetnictví)"

        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Name = "Tahoma"

        ' Space-grouped thousands with two decimals, for example 12345.5 appears as 12 345.50.
        e.Layout.Bands(0).Columns("CastkaDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("CastkaUcto").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("CastkaDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("CastkaUcto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    End Sub

    Public Sub New(ByVal Rok As Integer, ByVal Mesic As Integer)


        ' Toto volání je vyžadováno návrháøem.
        InitializeComponent()

        ' Pøidejte jakékoli inicializaèní informace po volání funkce InitializeComponent().
        AxFindBar1.UCTRok = Rok
        ' Month-limited mode: with UCTMesicChecked on, Nacist adds the month condition.
        AxFindBar1.UCTMesic = Mesic
        AxFindBar1.UCTMesicChecked = True
        Nacist()
    End Sub

    Public Sub New(ByVal Rok As Integer)
        ' Toto volání je vyžadováno návrháøem.
        InitializeComponent()
        ' Pøidejte jakékoli inicializaèní informace po volání funkce InitializeComponent().
        AxFindBar1.UCTRok = Rok
        ' The current month is stored only as the bar's default. Because the flag is off, the
        ' first load covers the whole year.
        AxFindBar1.UCTMesic = Date.Now.Month
        AxFindBar1.UCTMesicChecked = False
        Nacist()
    End Sub

    ''' <summary>
    ''' Re-reads using the bar's current year, month and checkbox, regardless of which control
    ''' raised the search.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal RaiseEventby As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub AxFindBar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxFindBar1.Load

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Setting Cancel before Close tells a caller that opened the form with ShowDialog that it
        ' was dismissed.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
