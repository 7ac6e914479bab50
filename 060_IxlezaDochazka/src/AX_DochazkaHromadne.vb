' Shows one month of attendance detail records in a grid and opens an edit dialog to add or change
' them. The month comes from the year and month in AxFindBar1. Nacist builds a query that joins
' each record to the user's name, shift name, terminal action and counter-action names, and the
' function label of the active employment. It then binds the result to grd. The find bar's Find
' event, the Refresh tool, and an OK result from the Add or Edit dialog all lead back to Nacist.
' Each rebinding fires grd's layout handler, which sets captions, formats and column order, and
' its row handler, which fills the duration column.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Public Class AX_DochazkaHromadne

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AxFindBar1.UCTRok = Now.Year
        AxFindBar1.UCTMesic = Now.Month

    End Sub


#Region "Zmeny dat formulare"

    ''' <summary>
    ''' Any exception from building, running or binding the query goes to the shared error handler,
    ''' and the grid keeps whatever it was bound to before.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim o_data As SqlDataAdapter
            Dim ds As DataSet
            Dim s_sql As String
            s_sql = ""

            s_sql = s_sql & "SELECT PERSONALISTIKA_VykazPrace_Detaily.ID as ID , "
            s_sql = s_sql & "PERSONALISTIKA_VykazPrace_Detaily.ID_Uzivatel , "
            s_sql = s_sql & "V_Uzivatele_Jmeno.Uzivatel as Jmeno, "
            s_sql = s_sql & "DOCHAZKA_CIS_PracovniSmeny.Nazev as SmenaNazev, "

            s_sql = s_sql & "PERSONALISTIKA_VykazPrace_Detaily.Datum, "
            ' Builds Hodiny as zero-padded "HH:MM" text from Datum. For 7:05 the hour converts to
            ' '7', which has length 1, so it becomes '07'. The minute '5' becomes '05', giving
            ' "07:05".
            s_sql = s_sql & "CASE WHEN len(rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum))))) =1 THEN '0' + rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum)))) ELSE rtrim(ltrim(convert(nchar(2),datepart(hh,PERSONALISTIKA_VykazPrace_Detaily.datum)))) END  + ':' + CASE WHEN len(rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum))))) =1 THEN '0' + rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum)))) ELSE rtrim(ltrim(convert(nchar(2),datepart(mi,PERSONALISTIKA_VykazPrace_Detaily.datum)))) END as Hodiny, "
            s_sql = s_sql & "DTBL1.Nazev as NazevAkce, "

            s_sql = s_sql & "PERSONALISTIKA_VykazPrace_Detaily.DatumProtiAkce as DatumProtiAkce, "
            ' Unlike Hodiny, HodinyProtiAkce stays the raw DatumProtiAkce datetime. The grid shows
            ' only its time through the "HH:mm" format set in grd_InitializeLayout.
            s_sql = s_sql & "PERSONALISTIKA_VykazPrace_Detaily.DatumProtiAkce as HodinyProtiAkce, "

            s_sql = s_sql & "DTBL2.Nazev as NazevProtiAkce, "
            s_sql = s_sql & "DTBL3.Val_1 as NazevSkupiny, "

            ' Empty placeholder column that grd_InitializeRow fills with the gap between the
            ' action and the counter-action.
            s_sql = s_sql & " '' as DobaTrvaniAkce "
            s_sql = s_sql & "FROM PERSONALISTIKA_VykazPrace_Detaily "
            s_sql = s_sql & "LEFT JOIN V_Uzivatele_Jmeno ON V_Uzivatele_Jmeno.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_Uzivatel "
            s_sql = s_sql & "LEFT JOIN DOCHAZKA_CIS_PracovniSmeny ON DOCHAZKA_CIS_PracovniSmeny.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_Smena "
            s_sql = s_sql & "LEFT JOIN ( SELECT ID,Nazev FROM DOCHAZKA_Terminal_Akce) DTBL1 ON DTBL1.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_Akce "

            s_sql = s_sql & "LEFT JOIN ( SELECT ID,Nazev FROM DOCHAZKA_Terminal_Akce) DTBL2 ON DTBL2.ID = PERSONALISTIKA_VykazPrace_Detaily.ID_ProtiAkce "

            ' DTBL3 keeps only employment rows whose Aktivni is 1, and a NULL counts as inactive.
            ' An employee with several active rows produces one output row per match, so a record
            ' can appear more than once.
            s_sql = s_sql & "LEFT JOIN (SELECT PERSONALISTIKA_PracovniPomer.ID_Zamestnanec,A_Ciselnik.Val_1 FROM PERSONALISTIKA_PracovniPomer LEFT JOIN A_Ciselnik ON A_Ciselnik.ID  = PERSONALISTIKA_PracovniPomer.Funkce WHERE ISNULL(Aktivni,0)=1 )DTBL3 ON DTBL3.ID_Zamestnanec =PERSONALISTIKA_VykazPrace_Detaily.ID_Uzivatel "

            ' Wrapping the join in DTBLX lets the filter name the output column Datum directly.
            ' The range is half-open: at least @DatumOd and strictly below @DatumDo.
            s_sql = "SELECT * from (" & s_sql & ") DTBLX " & _
                    "WHERE      Datum>=@DatumOd AND " & _
                    "           Datum<@DatumDo "

            o_data = New SqlDataAdapter(s_sql, Core.NETCore.Database.Connection)
            o_data.SelectCommand.Parameters.AddWithValue("@DatumOd", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic, 1))
            ' The range runs from 00:00:00 on the 1st up to, not including, 00:00:00 on the 1st of
            ' the next month. DateSerial rolls month 13 into January, so December 2024 ends
            ' before 2025-01-01 00:00:00.
            o_data.SelectCommand.Parameters.AddWithValue("@DatumDo", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic + 1, 1))
            ds = New DataSet

            o_data.Fill(ds, "tbl")
            ' Marking these columns read-only in the DataTable keeps the grid from editing the
            ' dates and times in place. Changes go through the edit dialog instead.
            ds.Tables(0).Columns("Datum").ReadOnly = True
            ds.Tables(0).Columns("DatumProtiAkce").ReadOnly = True
            ds.Tables(0).Columns("Hodiny").ReadOnly = True
            ds.Tables(0).Columns("HodinyProtiAkce").ReadOnly = True

            ' BeginUpdate and EndUpdate suppress repainting while SetDataBinding rebuilds the
            ' bands, which raises InitializeLayout and then InitializeRow for every row.
            grd.BeginUpdate()
            grd.SetDataBinding(ds, "tbl")
            grd.EndUpdate()
            ' The adapter is only closed on the success path, because an exception jumps straight
            ' to the handler.
            Core.NETCore.Database.Close(o_data)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Delete()

    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' The saved layout for "DOCHAZKA_Hromadna_Prehled" is loaded first, and every setting
        ' below overrides it. The empty Catch swallows any error, so one failing line leaves all
        ' later settings unapplied without a message.
        Try
            ' Create a custom layout
            AxFindBar1.LoadVzhled(grd, "DOCHAZKA_Hromadna_Prehled")

            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            ' Two header lines make room for the captions joined with vbCrLf below.
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("ID_Uzivatel").Hidden = True

            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(33)
            e.Layout.Bands(0).Columns("SmenaNazev").Header.Caption = Translator.LocalizedString(34)
            e.Layout.Bands(0).Columns("DatumProtiakce").Header.Caption = Translator.LocalizedString(35) & vbCrLf & Translator.LocalizedString(36)
            e.Layout.Bands(0).Columns("Hodiny").Header.Caption = Translator.LocalizedString(37)
            e.Layout.Bands(0).Columns("HodinyProtiakce").Header.Caption = Translator.LocalizedString(38) & vbCrLf & Translator.LocalizedString(39)
            e.Layout.Bands(0).Columns("NazevAkce").Header.Caption = Translator.LocalizedString(40)
            e.Layout.Bands(0).Columns("NazevProtiAkce").Header.Caption = Translator.LocalizedString(41)
            e.Layout.Bands(0).Columns("DobaTrvaniAkce").Header.Caption = Translator.LocalizedString(42)
            e.Layout.Bands(0).Columns("NazevSkupiny").Header.Caption = Translator.LocalizedString(43)
            e.Layout.Bands(0).Columns("Jmeno").Header.Caption = Translator.LocalizedString(44)


            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("DatumProtiAkce").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Hodiny").Format = "HH:mm"
            e.Layout.Bands(0).Columns("HodinyProtiAkce").Format = "HH:mm"

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("DatumProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Hodiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("HodinyProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("NazevAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("NazevProtiAkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' The visible order is group, name and shift, then the action's date, time and name,
            ' then the counter-action's date, time and name, and finally the duration.
            e.Layout.Bands(0).Columns("NazevSkupiny").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Jmeno").Header.VisiblePosition = 2

            e.Layout.Bands(0).Columns("SmenaNazev").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("Hodiny").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("NazevAkce").Header.VisiblePosition = 6
            e.Layout.Bands(0).Columns("DatumProtiAkce").Header.VisiblePosition = 7
            e.Layout.Bands(0).Columns("HodinyProtiAkce").Header.VisiblePosition = 8
            e.Layout.Bands(0).Columns("NazevProtiAkce").Header.VisiblePosition = 9
            e.Layout.Bands(0).Columns("DobaTrvaniAkce").Header.VisiblePosition = 10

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
        ' Appending String.Empty turns a DBNull into "", so rows without a counter-action date are
        ' skipped and keep an empty duration.
        If (e.Row.Cells("DatumProtiAkce").Value & String.Empty).Length > 0 Then

            Dim dat1 As Date = e.Row.Cells("DatumProtiAkce").Value
            Dim dat2 As Date = e.Row.Cells("Datum").Value
            Dim rozdil As System.TimeSpan

            ' The tick difference gives counter-action time minus action time. For example, 07:00
            ' to 15:30 on the same day gives "08:30:00", a gap over midnight into the next day
            ' such as 22:00 to 02:00 gives "04:00:00", and a counter-action before the action
            ' gives a negative value with a leading minus.
            rozdil = New System.TimeSpan(dat1.Ticks - dat2.Ticks)
            e.Row.Cells("DobaTrvaniAkce").Value = rozdil.ToString
        End If

    End Sub

    Private Sub AxFindBar1_Find(ByVal RaiseEventby As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        ' Every Find reloads, whatever raised it.
        Nacist()
    End Sub

#End Region

#Region "Udalosti stroje"

    Private Sub Add()
        Dim fs As FrmDochazkaAkceEdit
        Dim idNew As Integer

        ' A new ID is taken before the dialog opens and passed with True. If the dialog is
        ' cancelled the grid is not reloaded.
        idNew = Core.NETCore.Database.NewID("PERSONALISTIKA_VykazPrace_Detaily")

        fs = New FrmDochazkaAkceEdit(idNew, True)
        fs.ShowDialog()
        If fs.DialogResult = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its result has been read.
        fs.Dispose()


    End Sub

    Private Sub Edit()
        Dim idSel As Integer
        Dim fs As FrmDochazkaAkceEdit

        ' Editing needs exactly one selected row. With none or several, nothing happens.
        If grd.Selected.Rows.Count <> 1 Then
            Exit Sub
        End If
        ' The hidden ID column supplies the record key passed to the dialog with False.
        idSel = grd.Selected.Rows(0).Cells("ID").Value

        fs = New FrmDochazkaAkceEdit(idSel, False)
        fs.ShowDialog()
        If fs.DialogResult = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        fs.Dispose()


    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim ss As String

        ss = e.Tool.Key
        ' Tool keys are matched exactly, and any key not listed falls through without effect.
        Select Case ss
            Case "Edit"
                Edit()

            Case "Add"
                Add()

            Case "Refresh"
                Nacist()

            Case "Delete"

        End Select
    End Sub


#End Region
End Class
