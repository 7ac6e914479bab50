' Fills and shows section A1 of the record whose ID is held in IDKh. LoadItems reads the matching
' documents for a date range and queues one INSERT per document in Batch. It writes the queue out
' through CommitAndClear every BatchSize rows and once more at the end. Nacist loads the grid from
' GetViewQuery, narrowed by the caption control's search, and Grd_InitializeLayout formats the
' result. Toolbar actions work on the selected grid rows: they set a subject code, reload, export,
' open a document or raise Prerazeni. IDKh must be set before LoadItems or Nacist, because both
' put it into their SQL.
Imports Core
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.PODIK
Imports System.Text


Public Class ctlA1
    Inherits UserControl
    ''' <summary>
    ''' Pending INSERT statements, one per line; LoadItems fills it, and CommitAndClear runs and
    ''' empties it.
    ''' </summary>
    Dim Batch As New System.Text.StringBuilder
    ''' <summary>
    ''' Number of statements now in Batch; ClearBatch sets it back to zero.
    ''' </summary>
    Dim BatchSizeCurrent As Integer
    ''' <summary>
    ''' Flush threshold: once this many statements are queued, LoadItems writes them out.
    ''' </summary>
    Dim BatchSize As Integer = 100
    Dim qryA1 As String = ""
    Dim iIDKh As Integer

    Property IDKh() As Integer
        Get
            Return iIDKh
        End Get
        Set(ByVal value As Integer)
            iIDKh = value
        End Set
    End Property
    ''' <summary>
    ''' Registers two search columns whose SQL names, DIC and Cislo_Dokladu, must match column
    ''' aliases in GetViewQuery.
    ''' </summary>
    Sub New()
        InitializeComponent()
        IxlezaCaptionNV.AddSearchColumn("DIČ", "DIC", True)
        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", False)

    End Sub
    ''' <summary>
    ''' Queues one item row per qualifying document between the two dates and returns False if any
    ''' flush failed; loading goes on after a failed flush.
    ''' </summary>
    Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean

        Dim sql As String = "select " & vbLf _
        & "d.ID " & vbLf _
        & "from doklady d " & vbLf _
        & "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 2 and d.ID_TypCeny = 2 and isnull(StornoDoklad,0) <> 1 and Datum_ZdanPlneni>=@DateFrom AND Datum_ZdanPlneni<=@DateTo"

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim SQLCommand As New SqlClient.SqlCommand(sql, NETCore.Database.Connection)
        SQLCommand.Parameters.AddWithValue("@DateFrom", DateFrom.Date)
        ' Moves the upper bound to 23:59:59 of DateTo, so the whole last day counts; for example,
        ' DateTo 31.1. 14:00 becomes 31.1. 23:59:59.
        SQLCommand.Parameters.AddWithValue("@DateTo", DateTo.Date.AddSeconds(86399))
        Dim dr As SqlClient.SqlDataReader = SQLCommand.ExecuteReader()
        Dim bOK As Boolean = True
        Do While dr.Read()
            ' Each INSERT stores the record ID, the document ID, section A1, the server's current
            ' time and the current user's ID.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) VALUES ('" & IDKh & " ', " & dr("ID") & " , " & Sekce.A1 & " , " & "GetDate(), " & CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1
            ' With 250 documents, flushes run at 100 and 200, and the last 50 go out at the final
            ' flush below.
            If BatchSizeCurrent >= BatchSize Then
                If Not CommitAndClear() Then bOK = False
            End If
        Loop
        ' Writes out the remainder; an empty Batch runs nothing and counts as success.
        If Not CommitAndClear() Then bOK = False
        dr.Close()
        Return bOK

    End Function
    ''' <summary>
    ''' Builds the grid query for section 1 items of IDKh and also keeps it in qryA1. Zaklad adds
    ''' the SDani amounts at rates 0 (rounding rows excluded), 10, 15 and 21, counts a missing rate
    ''' as 0 and rounds to two decimals; for example, 100.004 at 21 alone gives 100.00.
    ''' </summary>
    Function GetViewQuery() As String

        qryA1 = " select     " & vbLf _
& "kh.ID, " & vbLf _
& "k.NazevFirmy, " & vbLf _
& "d.ID as ID_Doklad, " & vbLf _
& "d.Cislo_Dokladu, " & vbLf _
& "isnull(d.Datum_ZdanPlneni,d.Datum) as Datum_ZdanPlneni, " & vbLf _
& "REPLACE(k.DIC,' ','') as DIC, " & vbLf _
& "cast(round((isnull(DPH0.SDani,0) + isnull(DPH21.SDani,0) + isnull(DPH15.SDani,0) + isnull(DPH10.SDani,0)),2) as numeric(14,2)) as Zaklad, " & vbLf _
& "UCTO_CIS_Predmet_Plneni.Kod + ' - ' + UCTO_CIS_Predmet_Plneni.Typ as KodPredmetuPlneni," & vbLf _
& "UCTO_CIS_Predmet_Plneni.Kod" & vbLf _
& "from UCTO_Kontrolni_Hlaseni_Polozka kh" & vbLf _
& "join Doklady d on d.ID = kh.ID_Dokladu" & vbLf _
& "left join UCTO_CIS_Predmet_Plneni on UCTO_CIS_Predmet_Plneni.ID = kh.Id_Kod_Predmetu_Plneni " & vbLf _
& "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf _
& "left join (select * from DOKLADY_DPH where Sazba = 0 and IsRounding <> 1 ) DPH0 on  d.ID = DPH0.ID_Doklad " & vbLf _
& "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf _
& "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf _
& "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf _
& "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce =" & 1
        Return qryA1

    End Function
    ''' <summary>
    ''' Passes the view query through the caption control's search filter and loads the grid
    ''' asynchronously; any exception goes to the error handler.
    ''' </summary>
    Sub Nacist()
        Try

            GrdA1.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, Me.ParentForm)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 (kh.ID), ID_Doklad and Kod are hidden but still read: the toolbar uses ID and
    ''' ID_Doklad.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdA1.InitializeLayout

        ' Clicking selects whole rows, and extended selection allows several rows at once for the
        ' setPKK action.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True
        e.Layout.Bands(0).Columns("Kod").Hidden = True

        e.Layout.Bands(0).Columns("DIC").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Datum_ZdanPlneni").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Zaklad").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").Header.VisiblePosition = 6

        e.Layout.Bands(0).Columns.Item("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbCrLf & "daňového dokladu"
        e.Layout.Bands(0).Columns.Item("Datum_ZdanPlneni").Header.Caption = "DUZP"
        e.Layout.Bands(0).Columns.Item("DIC").Header.Caption = "DIČ" & vbCrLf & "odběratele"
        e.Layout.Bands(0).Columns.Item("Zaklad").Header.Caption = "Základ deně 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns.Item("KodPredmetuPlneni").Header.Caption = "Kód předmětu plnění"
        e.Layout.Bands(0).Columns.Item("NazevFirmy").Header.Caption = "Odběratel"


        e.Layout.Bands(0).Columns.Item("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
        ' Thousands are split by spaces and two decimals are always shown.
        e.Layout.Bands(0).Columns.Item("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns.Item("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("KodPredmetuPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns.Item("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns.Item("Zaklad").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns.Item("KodPredmetuPlneni").CellAppearance.BackColor = Color.LawnGreen
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").Width = 350

        ' Adds a sum of Zaklad to the grid summary.
        GrdA1.SummariesAdd(SummaryType.Sum, "Zaklad", IxleZaGrid.SummaryField.SummaryFormat.Decimalne)

    End Sub
    ''' <summary>
    ''' A new search on the caption control reloads the grid.
    ''' </summary>
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub
    Private Sub TMA1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMA1.ToolClick
        Select Case e.Tool.Key
            Case "setPKK"
                ' If the dialog is not confirmed with OK, nothing is changed.
                Dim frmPKK As New frmListKodPredmetuPlneni(-1)
                Dim PKK As Integer
                Dim mRowsParts As Integer
                If frmPKK.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PKK = frmPKK.iIDSelected
                Else
                    Exit Sub
                End If
                ' Updates each selected row one by one by its item ID; SetKPP catches its own
                ' errors, so one failing row does not stop the rest.
                For mRowsParts = 0 To GrdA1.Selected.Rows.Count - 1
                    SetKPP(GrdA1.Selected.Rows(mRowsParts).Cells("ID").Value, PKK)
                Next
                ' Reloads the grid so the new codes appear before the message is shown.
                Nacist()
                MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(GrdA1)
            Case "Edit"
                If GrdA1.Selected.Rows.Count = 0 Then Exit Sub
                ' Opens only the first selected row's document; Val converts the cell value to a
                ' number.
                NETCore.Doklady.Vydane.Doklad.GetNew.Open(Val(GrdA1.Selected.Rows(0).Cells("ID_Doklad").Value))
            Case "Preradit"
                If GrdA1.Selected.Rows.Count = 0 Then Exit Sub
                ' Passes the first selected document and section A1 to whoever handles Prerazeni.
                RaiseEvent Prerazeni(GrdA1.Selected.Rows(0).Cells("ID_Doklad").Value, Sekce.A1)
        End Select
    End Sub
    Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)


    ''' <summary>
    ''' Runs the whole queue as one command with a 10-second timeout. The Finally block always
    ''' closes the command and clears the queue, so statements from a failed run are dropped, not
    ''' retried.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim cmd As New IxlezaSQLCommand
        Try
            If Batch.Length > 0 Then
                cmd.CommandText = Batch.ToString
                cmd.CommandTimeout = 10
                cmd.ExecuteNonQuery(UI.Forms.Database.Batch)
            End If
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return False
        Finally
            NETCore.Database.Close(cmd)
            ClearBatch()
        End Try
    End Function
    ''' <summary>
    ''' Empties the queue and resets its counter together, so the two stay in step.
    ''' </summary>
    Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0
    End Sub
    ''' <summary>
    ''' Sets the subject code on one item row, using a parameterized UPDATE; errors go to the error
    ''' handler.
    ''' </summary>
    Private Sub SetKPP(ByVal ID As Integer, ByVal IdKPP As Integer)
        Try
            Dim sqlCmd As New System.Data.SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka " & _
                                                              "  set  Id_Kod_Predmetu_Plneni = @IdKPP where id = @ID", NETCore.Database.Connection)
            sqlCmd.Parameters.AddWithValue("@IdKPP", IdKPP)
            sqlCmd.Parameters.AddWithValue("@ID", ID)

            sqlCmd.ExecuteNonQuery()
            NETCore.Database.Close(sqlCmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
End Class
