' Collects qualifying documents for a date range as item rows of one report, identified by IDKh,
' then shows, annotates and reorders those rows in a grid. LoadItems runs a selection query over
' documents and their VAT rows. It turns each returned ID into an INSERT appended to the shared
' Batch buffer and flushes it through CommitAndClear every BatchSize rows and once at the end.
' Nacist builds its text from GetViewQuery and loads GrdA4 asynchronously. Toolbar actions update
' rows by their hidden item ID and then call Nacist. IDKh must be set before LoadItems or Nacist,
' since both embed it.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Core.NETCore.Doklady.Vydane

Public Class ctlA4
    ''' <summary>
    ''' Pending INSERT statements, one per line, executed together as one command text; filled by
    ''' LoadItems and emptied only by ClearBatch.
    ''' </summary>
    Private Batch As New Text.StringBuilder
    ''' <summary>
    ''' Number of statements now in Batch; compared with BatchSize to decide when to flush and reset
    ''' to 0 together with the buffer.
    ''' </summary>
    Private BatchSizeCurrent As Integer
    ''' <summary>
    ''' With 100, loading 250 IDs runs three executions: 100, 100, then the remaining 50 at the end
    ''' of LoadItems.
    ''' </summary>
    Private BatchSize As Integer = 100
    ''' <summary>
    ''' Holds the last text built by GetViewQuery; it is rebuilt on every call, so it always
    ''' reflects the IDKh current at that moment.
    ''' </summary>
    Dim qryA4 As String = ""
    ''' <summary>
    ''' Backing field for IDKh; it stays 0 until the property is set.
    ''' </summary>
    Dim iIDKh As Integer
    Public Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)
    ''' <summary>
    ''' Report key written as ID_Kontrolni_Hlaseni into every INSERT in LoadItems and used as the
    ''' row filter in GetViewQuery.
    ''' </summary>
    Public Property IDKh() As Integer
        Get
            IDKh = iIDKh
        End Get
        Set(ByVal value As Integer)
            iIDKh = value
        End Set
    End Property
    ''' <summary>
    ''' The second argument of each search column matches an alias produced by GetViewQuery (DIC,
    ''' Cislo_Dokladu), so searches act on the columns the grid shows.
    ''' </summary>
    Sub New()

        ' Toto volání metody je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte jakékoli inicializační kódy za voláním InitializeComponent().

        IxlezaCaptionNV.AddSearchColumn("DIČ", "DIC", True)
        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", False)

    End Sub
    ''' <summary>
    ''' Returns False if any batch execution failed. Batches committed before a failure stay
    ''' inserted, and the loop keeps reading, so later batches can still succeed.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean
        Dim query As String
        ' bOK turns False only when a CommitAndClear call fails. The query below keeps only
        ' documents that are not cancelled, whose contact has a non-blank DIČ and whose contact's
        ' state belongs to the matching group. AND binds tighter than OR in the final condition,
        ' so kinds 1 and 6 are tested on Datum_ZdanPlneni and kind 8 on Datum_Prijeti.
        Dim bOK As Boolean = True

        ' The threshold adds the absolute tax-inclusive amounts (SDani) at rates 10, 15 and 21
        ' only. For example, 6000 at 21 plus 4500 at 15 gives 10500, so the document is listed.
        ' A document of -12000 also counts as 12000.
        query = "select " & vbLf & _
        "d.ID " & vbLf & _
        "from doklady d " & vbLf & _
        "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
        " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat " & vbLf & _
        " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
        " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina   " & vbLf & _
        "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
        "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
        "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
        "where d.ID_TypDokladu = 2 " & vbLf & _
        "and a_Ciselnik_CIS_SkupinyStatu.ID = 1 " & vbLf & _
        "and LTRIM(RTRIM(k.DIC)) <> ''" & vbLf & _
        "and  (isnull(Abs(DPH10.SDani),0) +isnull(Abs(DPH21.SDani),0) + isnull(Abs(DPH15.SDani),0)) > 10000 " & vbLf & _
        "and isnull(StornoDoklad,0) <> 1 " & vbLf & _
        "and ((Datum_ZdanPlneni>=@DateFrom and Datum_ZdanPlneni<=@DateTo and d.ID_DruhDokladu in (1,6))" & _
        " or (isnull(Datum_Prijeti,'19.02.1989 00:00:00' ) >=@DateFrom" & _
        " and isnull(Datum_Prijeti, '13.08.2985 23:59:59') <=@DateTo)" & _
        " and d.ID_DruhDokladu in (8))"

        Dim CMDLoadDoklady As SqlClient.SqlCommand

        Dim SQLInsert As New SqlClient.SqlCommand
        SQLInsert.Connection = Database.Connection

        CMDLoadDoklady = New SqlClient.SqlCommand(query, _
                           Database.Connection)
        ' DateFrom is cut to midnight. DateTo moves to the last second of its day, e.g. a DateTo
        ' of 31.3. becomes 31.3. 23:59:59, so documents timed during that day still pass the <=
        ' test.
        CMDLoadDoklady.Parameters.AddWithValue("@DateFrom", DateFrom.Date)
        CMDLoadDoklady.Parameters.AddWithValue("@DateTo", DateTo.Date.AddDays(1).AddSeconds(-1))

        ' Each row read becomes one INSERT. The reader is closed only after the final flush, so it
        ' stays open while intermediate batches run.
        Dim drDataReader As SqlClient.SqlDataReader = CMDLoadDoklady.ExecuteReader()

        While drDataReader.Read()
            ' Values are concatenated, not parameterised: report key, document ID, the Sekce.A4
            ' value, server time from GetDate() and the current user's ID. Nothing runs until
            ' CommitAndClear.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka" & _
                    " ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele )" & _
                    " VALUES (" & "'" & IDKh & " ', " & drDataReader("ID") & " , " & Sekce.A4 & " , " & "GetDate(), " & CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1
            ' When a flush fails, the failure is only recorded in bOK; the pending statements were
            ' already discarded by CommitAndClear's Finally block.
            If BatchSizeCurrent >= BatchSize Then
                If Not CommitAndClear() Then bOK = False

            End If

        End While
        ' Flushes the remainder. When the count was an exact multiple of BatchSize, Batch is empty
        ' here and CommitAndClear returns True without executing anything.
        If Not CommitAndClear() Then bOK = False
        drDataReader.Close()
        Return bOK

    End Function

    ''' <summary>
    ''' Lists the items of report IDKh with the Sekce.A4 value in Poradi order, joined to the
    ''' document, its contact and one VAT row per rate. Amounts become 0 when missing and are
    ''' rounded to two decimals. The date column prefers Datum_Prijeti over Datum_ZdanPlneni. DIC
    ''' loses its spaces, so 'CZ 12 34' becomes 'CZ1234'. Grid layout, search columns and toolbar
    ''' handlers all depend on these aliases.
    ''' </summary>
    Public Function GetViewQuery() As String
        qryA4 = " select " & vbLf & _
"kh.ID, " & vbLf & _
"kh.Poradi, " & vbLf & _
"d.ID as ID_Doklad, " & vbLf & _
"k.NazevFirmy, " & vbLf & _
"d.Cislo_Dokladu, " & vbLf & _
"isnull(Datum_Prijeti,d.Datum_ZdanPlneni) as Datum_ZdanPlneni, " & vbLf & _
"REPLACE(k.DIC,' ','') as DIC, " & vbLf & _
"cast(round(isnull(DPH21.Zaklad,0),2) as numeric(14,2)) as Zaklad21, " & vbLf & _
"cast(round(isnull(DPH21.Dan,0),2) as numeric(14,2)) as Dan21, " & vbLf & _
"cast(round(isnull(DPH15.Zaklad,0.0),2) as numeric(14,2)) as Zaklad15, " & vbLf & _
"cast(round(isnull(DPH15.Dan,0.0),2) as numeric(14,2)) as Dan15, " & vbLf & _
"cast(round(isnull(DPH10.Zaklad,0.0),2) as numeric(14,2)) as Zaklad10, " & vbLf & _
"cast(round(isnull(DPH10.Dan,0.0),2) as numeric(14,2)) as Dan10, " & vbLf & _
"UCTO_CIS_Rezim_Plneni.Typ as KodRezimuPlneni, " & vbLf & _
"UCTO_CIS_Rezim_Plneni.Kod, " & vbLf & _
"UCTO_CIS_ZDPH.Kod as ZDPH " & vbLf & _
"from UCTO_Kontrolni_Hlaseni_Polozka kh " & vbLf & _
"join Doklady d on d.ID = kh.ID_Dokladu " & vbLf & _
"left join UCTO_CIS_Rezim_Plneni on UCTO_CIS_Rezim_Plneni.ID = kh.Id_Kod_Rezimu_Plneni " & vbLf & _
"left join UCTO_CIS_ZDPH on UCTO_CIS_ZDPH.ID = kh.IsZDPH " & vbLf & _
"left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
"where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce =" & Sekce.A4 & " order by kh.Poradi asc"
        Return qryA4
    End Function
    ''' <summary>
    ''' Single reload path used after searches and after every toolbar change. Exceptions raised
    ''' while building or starting the load go to ErrorHandler rather than to the caller.
    ''' </summary>
    Public Sub Nacist()
        Try
            GrdA4.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, ParentForm)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Row selection with Extended mode lets users select several rows, which the KRP and ZDPH
    ''' actions then update together. Every column key used here must match an alias in
    ''' GetViewQuery.
    ''' </summary>
    Private Sub GrdA4_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdA4.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 3
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Column 0 is kh.ID, the first column selected; it is hidden but still read by the toolbar
        ' actions as the item key.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True
        e.Layout.Bands(0).Columns("Kod").Hidden = True
        e.Layout.Bands(0).Columns("Poradi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("DIC").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Datum_ZdanPlneni").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("KodRezimuPlneni").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("ZDPH").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Poradi").Header.Caption = "Číslo" & vbNewLine & "řádku"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbNewLine & "daňového dokladu"
        e.Layout.Bands(0).Columns("Datum_ZdanPlneni").Header.Caption = "Datum povinosti" & vbNewLine & "přiznat daň"
        e.Layout.Bands(0).Columns("DIC").Header.Caption = "DIČ DPH"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("KodRezimuPlneni").Header.Caption = "Kód" & vbNewLine & "režimu" & vbNewLine & "plnění"
        e.Layout.Bands(0).Columns("ZDPH").Header.Caption = "§ 44 ZDPH"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Odběratel"
        ' All six amount columns share one number format, right alignment and a Sum summary. The
        ' 21 and 10 pairs are shaded alike, the 15 pair differently.
        e.Layout.Bands(0).Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Zaklad21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("KodRezimuPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ZDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("KodRezimuPlneni").CellAppearance.BackColor = Color.LawnGreen
        e.Layout.Bands(0).Columns("ZDPH").CellAppearance.BackColor = Color.LightGray
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.BackColor = Color.CadetBlue
        ' Footer totals of tax and base per rate, formatted to two decimals through the IxlezaGrid
        ' summary helper.
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan10", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan15", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan21", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad10", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad15", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
        GrdA4.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad21", IxlezaGrid.SummaryField.SummaryFormat.Number2Dec)
    End Sub

    ''' <summary>
    ''' A search only re-runs Nacist, which passes the view query through
    ''' IxlezaCaptionNV.SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. KRP and ZDPH open a picker and stop without changes if it is not
    ''' confirmed with OK. They then issue one UPDATE per selected row, reload, and report
    ''' completion.
    ''' </summary>
    Private Sub TMA4_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMA4.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                DataExporter.ExportGrid(Me.GrdA4)
            Case "KRP"
                Dim iIDKPR As Integer
                Dim frmKPRList As New frmListKodRezimuPlneni(-1)

                If frmKPRList.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    iIDKPR = frmKPRList.iIDSelected
                Else
                    Exit Sub
                End If
                ' Each update stands alone; a failing row is reported by SetKRP and the loop goes
                ' on with the next one.
                For i As Integer = 0 To Me.GrdA4.Selected.Rows.Count - 1
                    SetKRP(Me.GrdA4.Selected.Rows(i).Cells("ID").Value, iIDKPR)
                Next
                Nacist()
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
            Case "ZDPH"
                Dim iIDZDPH As Integer
                Dim frmZDPHList As New frmListZDph(-1)

                If frmZDPHList.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    iIDZDPH = frmZDPHList.iIDSelected
                Else
                    Exit Sub
                End If
                For i As Integer = 0 To Me.GrdA4.Selected.Rows.Count - 1
                    SetZDPH(Me.GrdA4.Selected.Rows(i).Cells("ID").Value, iIDZDPH)
                Next
                Nacist()
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
            ' Opens only the first selected row's document; Val turns the hidden ID_Doklad cell
            ' value into a number.
            Case "Edit"
                If Me.GrdA4.Selected.Rows.Count > 0 Then
                    Doklad.GetNew.Open(Val(Me.GrdA4.Selected.Rows(0).Cells("ID_Doklad").Value))
                End If
            ' Saves the order of GrdA4.Rows as Poradi 1..n. For example, the row at index 2 gets
            ' Poradi 3. The reload then shows that order, because GetViewQuery sorts by Poradi.
            Case "UlozitPoradi"
                For i As Integer = 0 To Me.GrdA4.Rows.Count - 1

                    UlozPoradi(Me.GrdA4.Rows(i).Cells("ID").Value, i + 1)
                Next
                Nacist()
        End Select
    End Sub
    ''' <summary>
    ''' Runs the whole Batch as one command with a 10-second timeout and returns False after
    ''' reporting any exception. Finally always closes the command and clears the buffer, so
    ''' statements from a failed batch are dropped, not retried.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim var As New IxlezaSQLCommand

        Try
            If Batch.Length > 0 Then
                var.CommandText = Batch.ToString
                var.CommandTimeout = 10
                var.ExecuteNonQuery(6)
            End If

            Return True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(var)
            ClearBatch()
        End Try

    End Function
    ''' <summary>
    ''' Clears buffer and counter together so BatchSizeCurrent always equals the number of
    ''' statements in Batch.
    ''' </summary>
    Public Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0
    End Sub

    ''' <summary>
    ''' Sets Id_Kod_Rezimu_Plneni on one item; GetViewQuery joins this ID to UCTO_CIS_Rezim_Plneni
    ''' to show KodRezimuPlneni. Errors are reported, not raised, so the caller's loop continues.
    ''' </summary>
    Private Sub SetKRP(ByVal ID As Integer, ByVal IdKPP As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                                " set  Id_Kod_Rezimu_Plneni =  @IdKPP where id = @ID", Database.Connection)
            cmd.Parameters.AddWithValue("@IdKPP", IdKPP)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked ID in IsZDPH, which GetViewQuery joins to UCTO_CIS_ZDPH to show the ZDPH
    ''' code. Errors are reported and swallowed.
    ''' </summary>
    Private Sub SetZDPH(ByVal ID As Integer, ByVal IdZDPH As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                                " set  IsZDPH =  @IdZDPH where id = @ID", Database.Connection)
            cmd.Parameters.AddWithValue("@IdZDPH", IdZDPH)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one item's Poradi, the value GetViewQuery orders by and the grid shows as the row
    ''' number.
    ''' </summary>
    Private Sub UlozPoradi(ByVal ID As Integer, ByVal Poradi As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                                " set  Poradi = @Poradi  where id = @ID", Database.Connection)
            cmd.Parameters.AddWithValue("@Poradi", Poradi)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
