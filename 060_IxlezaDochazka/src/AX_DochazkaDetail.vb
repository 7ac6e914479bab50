' A user control that lists one user's attendance detail records for a chosen month in a grid and
' starts add, edit and print actions on them. NAcist queries the records for IDUzivatel and the
' find bar's year and month, then binds them to grd. Binding raises grd's InitializeLayout
' handler, which sets captions and formats, and its InitializeRow handler, which fills in
' durations. The find bar's Find event, the toolbar's Refresh tool and a confirmed add or edit
' dialog all reload the grid through NAcist. Because the query filters on IDUzivatel, it has to be
' set before the first load.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core


Public Class AX_DochazkaDetail
    Private iRok As Integer
    Private iMesic As Integer
    ''' <summary>
    ''' Backing field for IDUzivatel; NAcist reads it through the property and Print reads it
    ''' directly.
    ''' </summary>
    Private iIDUZivatel As Integer

    Sub New()
        ' Toto volání je vyžadováno návrháři.
        InitializeComponent()
        ' The find bar starts on the current year and month, so the first load shows the current
        ' month.
        AxFindBar1.UCTRok = Now.Year
        AxFindBar1.UCTMesic = Now.Month
        ' Přidat jakýkoli inicializační kód za voláním funkce InitializeComponent().

    End Sub

    Public Sub NAcist()
        Dim sSQLDTBL As String = ""
        ' Hodiny is Datum's time as zero-padded text, so 7:05 becomes '07' + ':' + '05' = '07:05'.
        ' HodinyProtiAkce repeats DatumProtiAkce so the grid can show it a second time as a time.
        ' DobaTrvaniAkce is an empty placeholder that grd_InitializeRow fills in. Both action
        ' names come from DOCHAZKA_Terminal_Akce under two aliases. The LEFT JOINs keep records
        ' whose shift or action has no match, and their names come back as null.
        sSQLDTBL = "SELECT " & _
        " PERSONALISTIKA_VykazPrace_Detaily.ID as ID, " & _
        " PERSONALISTIKA_VykazPrace_Detaily.ID_Uzivatel ," & _
        " DOCHAZKA_CIS_PracovniSmeny.Nazev as SmenaNazev," & _
        " PERSONALISTIKA_VykazPrace_Detaily.Datum," & _
        " CASE WHEN len(rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum))))) =1 THEN '0' + rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum)))) ELSE rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum)))) END " & _
        " + ':' + " & _
        " CASE WHEN len(rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum))))) =1 THEN '0' + rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum)))) ELSE rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum)))) END as Hodiny" & _
        ", DTBL1.Nazev as NazevAkce" & _
        ", PERSONALISTIKA_VykazPrace_Detaily.DatumProtiAkce as DatumProtiAkce" & _
        ", PERSONALISTIKA_VykazPrace_Detaily.DatumProtiAkce as HodinyProtiAkce" & _
        ", DTBL2.Nazev as NazevProtiAkce" & _
        ", '' as DobaTrvaniAkce" & _
        " FROM PERSONALISTIKA_VykazPrace_Detaily" & _
        " LEFT JOIN DOCHAZKA_CIS_PracovniSmeny ON PERSONALISTIKA_VykazPrace_Detaily.ID_Smena=DOCHAZKA_CIS_PracovniSmeny.ID" & _
        " LEFT JOIN ( SELECT ID,Nazev FROM DOCHAZKA_Terminal_Akce) DTBL1 ON DTBL1.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_Akce" & _
        " LEFT JOIN ( SELECT ID,Nazev FROM DOCHAZKA_Terminal_Akce) DTBL2 ON DTBL2.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_ProtiAkce" & _
        " WHERE ID_Uzivatel = @IDUzivatel"

        ' The month filter is applied in an outer query over the inner result. The range is
        ' half-open, so a record stamped exactly at midnight on the next month's 1st is excluded.
        sSQLDTBL = "SELECT * from (" & sSQLDTBL & ") DTBLX WHERE " & _
        "     Datum>=@DatumOd AND " & _
        "           Datum<@DatumDo "

        Dim sqlDA As New System.Data.SqlClient.SqlDataAdapter(sSQLDTBL, NETCore.Database.Connection)
        sqlDA.SelectCommand.Parameters.AddWithValue("@IDUzivatel", IDUzivatel)
        ' The range runs from midnight on the 1st up to, not including, midnight on the 1st of the
        ' next month. For April 2009 that is 1.4.2009 00:00:00 to 1.5.2009 00:00:00.
        sqlDA.SelectCommand.Parameters.AddWithValue("@DatumOd", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic, 1))
        ' DateSerial rolls month 13 into January of the next year, so December 2009 ends at
        ' 1.1.2010 00:00:00.
        sqlDA.SelectCommand.Parameters.AddWithValue("@DatumDo", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic + 1, 1))
        Dim sqlDS As New System.Data.DataSet
        sqlDA.Fill(sqlDS, "tbl")

        ' The date and time columns are locked against edits in the bound table. DobaTrvaniAkce is
        ' left writable because grd_InitializeRow assigns it.
        sqlDS.Tables(0).Columns("Datum").ReadOnly = True
        sqlDS.Tables(0).Columns("DatumProtiAkce").ReadOnly = True
        sqlDS.Tables(0).Columns("Hodiny").ReadOnly = True
        sqlDS.Tables(0).Columns("HodinyProtiAkce").ReadOnly = True

        ' Painting is suspended while rebinding. SetDataBinding raises InitializeLayout and then
        ' InitializeRow for each row.
        grd.BeginUpdate()
        grd.SetDataBinding(sqlDS, "tbl")
        grd.EndUpdate()

        NETCore.Database.Close(sqlDA)
    End Sub

    Public Property IDUzivatel() As Integer
        Get
            Return iIDUZivatel
        End Get
        Set(ByVal Value As Integer)
            iIDUZivatel = Value
        End Set
    End Property

    ''' <summary>
    ''' All layout settings sit in one Try with an empty Catch, so if any column lookup throws, the
    ''' settings after it are skipped without notice.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            ' Clicking a cell selects the whole row, which gives Edit its single selected row.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("ID_Uzivatel").Hidden = True

            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(23)
            e.Layout.Bands(0).Columns("SmenaNazev").Header.Caption = Translator.LocalizedString(24)
            e.Layout.Bands(0).Columns("DatumProtiakce").Header.Caption = Translator.LocalizedString(25) & vbNewLine & Translator.LocalizedString(26)
            e.Layout.Bands(0).Columns("Hodiny").Header.Caption = Translator.LocalizedString(27)
            e.Layout.Bands(0).Columns("HodinyProtiakce").Header.Caption = Translator.LocalizedString(28) & vbNewLine & Translator.LocalizedString(29)
            e.Layout.Bands(0).Columns("NazevAkce").Header.Caption = Translator.LocalizedString(30)
            e.Layout.Bands(0).Columns("NazevProtiAkce").Header.Caption = Translator.LocalizedString(31)
            e.Layout.Bands(0).Columns("DobaTrvaniAkce").Header.Caption = Translator.LocalizedString(32)

            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("DatumProtiAkce").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Hodiny").Format = "HH:mm"
            e.Layout.Bands(0).Columns("HodinyProtiAkce").Format = "HH:mm"

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("DatumProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Hodiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("HodinyProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("NazevAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("NazevProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            e.Layout.Bands(0).Columns("Datum").Width = 100
            e.Layout.Bands(0).Columns("DatumProtiAkce").Width = 100
            e.Layout.Bands(0).Columns("Hodiny").Width = 60
            e.Layout.Bands(0).Columns("HodinyProtiAkce").Width = 60
            e.Layout.Bands(0).Columns("NazevAkce").Width = 250
            e.Layout.Bands(0).Columns("NazevProtiAkce").Width = 250

        Catch
        End Try
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' A null DatumProtiAkce concatenated with String.Empty gives an empty string, so rows
        ' without a counter action keep an empty duration.
        If CStr(e.Row.Cells("DatumProtiAkce").Value & String.Empty).Length > 0 Then
            Dim d1 As Date = CDate(e.Row.Cells("DatumProtiAkce").Value)
            Dim d2 As Date = CDate(e.Row.Cells("Datum").Value)
            ' The duration is DatumProtiAkce minus Datum. For 07:00 to 15:30 the cell gets
            ' "08:30:00", a span crossing midnight prints with a day part such as "1.02:00:00",
            ' and a counter action earlier than the action gives a negative span.
            Dim ts As TimeSpan = New TimeSpan(d1.Ticks - d2.Ticks)
            e.Row.Cells("DobaTrvaniAkce").Value = ts.ToString()
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tools are dispatched by key, and a key not listed here does nothing.
        Select Case e.Tool.Key
            Case "New"
                Add()
            Case "Edit"
                Edit()
            Case "Refresh"
                NAcist()
            Case "Print"
                Print()
            Case "Delete"
        End Select
    End Sub

    Private Sub Add()
        ' A new ID for the details table is fetched before the dialog opens. The dialog gets True
        ' here, whereas Edit passes False with an existing ID.
        Dim frm As New FrmDochazkaAkceEdit(NETCore.Database.NewID("PERSONALISTIKA_VykazPrace_Detaily"), True)
        frm.ShowDialog()
        ' The grid reloads only when the dialog ends with OK.
        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
            NAcist()
        End If
        frm.Dispose()
    End Sub

    Private Sub Edit()
        ' Edit acts only when exactly one row is selected; with none or several selected it does
        ' nothing.
        If grd.Selected.Rows.Count = 1 Then
            Dim frm As New FrmDochazkaAkceEdit(grd.Selected.Rows(0).Cells("ID").Value, False)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                NAcist()
            End If
            frm.Dispose()
        End If
    End Sub

    Private Sub AxFindBar1_Find(ByVal RaiseEventby As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        NAcist()
    End Sub

    ''' <summary>
    ''' Print builds print data for each day of the shown month under one GUID, shows the report for
    ''' that GUID, and then deletes those rows.
    ''' </summary>
    Private Sub Print()
        Dim sqlC As System.Data.SqlClient.SqlCommand
        Dim DenniData As Date
        Dim GUID As String

        Dim i As Integer = 1
        ' A fresh GUID keeps this run's rows apart from other rows in the same print table, and it
        ' is the key both the report and the cleanup use.
        GUID = System.Guid.NewGuid.ToString
        ' The loop runs once per calendar day, for example 29 times for February 2012.
        Dim DenVMesici As Integer = Date.DaysInMonth(AxFindBar1.UCTRok, AxFindBar1.UCTMesic)

        For i = 1 To DenVMesici
            NETCore.UserInterface.MainForm.GetNew.RaiseProgress(DenVMesici, i, "Generuji přehled docházky")
            DenniData = New Date(AxFindBar1.UCTRok, AxFindBar1.UCTMesic, i)
            NETCore.Dochazka.Print.GenerujDenniDataproTisk(iIDUZivatel, DenniData, GUID)
        Next
        ' Calling RaiseProgress with no arguments after the loop ends the progress display.
        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

        Dim frmTisk As New Tisk_Dochazka(GUID)

        frmTisk.Nacist()
        frmTisk.ShowDialog()
        frmTisk.Dispose()

        ' Cleanup runs after the report dialog closes and removes only the rows written under this
        ' run's GUID.
        sqlC = New System.Data.SqlClient.SqlCommand("DELETE PERSONALISTIKA_VykazPrace_Detaily_Print WHERE Guid=@Guid ", NETCore.Database.Connection)
        sqlC.Parameters.AddWithValue("@Guid", GUID)
        sqlC.ExecuteNonQuery()
        NETCore.Database.Close(sqlC)
    End Sub

End Class
