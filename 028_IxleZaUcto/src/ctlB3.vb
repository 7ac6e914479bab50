' Fills and shows one section of the report whose header row is picked by IDKh. LoadItems queries
' the IDs of documents in a date range whose absolute totals, taken per VAT rate and per advance
' payment, add up to a non-zero value under 10000. It queues one INSERT per ID into
' UCTO_Kontrolni_Hlaseni_Polozka, tagged with Sekce.B3, and flushes the queue through
' CommitAndClear. GetViewQuerySum builds a per-rate summary over the stored rows, Nacist loads
' that summary into GrdB3, and the InitializeLayout handler formats the grid. The Batch builder
' and the BatchSizeCurrent counter are shared by LoadItems, CommitAndClear and ClearBatch, and
' IDKh must be set before any of these run.
Imports Core.NETCore.Database
Imports Core.Enums
Imports Core.CoreProperties

Public Class ctlB3
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Queued INSERT statements, one per line, sent together as a single command text by
    ''' CommitAndClear.
    ''' </summary>
    Dim Batch As New System.Text.StringBuilder
    ''' <summary>
    ''' Number of statements now in Batch. ClearBatch sets it back to zero.
    ''' </summary>
    Private BatchSizeCurrent As Integer
    ''' <summary>
    ''' Flush threshold for LoadItems. For example, 250 selected IDs give flushes after the 100th
    ''' and 200th rows, and the last 50 go in the final flush after the loop.
    ''' </summary>
    Private BatchSize As Integer = 100


    ''' <summary>
    ''' Reused by GetViewQuerySum: it first holds the month and year lookup, then the summary query
    ''' that the method returns.
    ''' </summary>
    Dim qryB3 As String = ""
    Private iIDKh As Integer

    ''' <summary>
    ''' ID of the UCTO_Kontrolni_Hlaseni header row. It is written into every queued INSERT and
    ''' filters both queries in GetViewQuerySum.
    ''' </summary>
    Public Property IDKh() As Integer
        Get
            Return iIDKh
        End Get
        Set(ByVal value As Integer)
            iIDKh = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        If CoreInfo.State = SystemState.NET Then
        End If
    End Sub

    ''' <summary>
    ''' Returns False if any flush failed. Batches that were flushed earlier stay written, and a
    ''' failed batch is still cleared, so the rows after it are still processed.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean

        ' Each DPHxx subquery sums one document's item bases and taxes for one VAT rate. ZALOHA
        ' sums advance amounts dated inside the range, counting only records whose own total is
        ' under 10000. Example: DPH21 gross -3000, no 15% or 10% items, ZALOHA SDPH21 4000 gives
        ' 3000 + 4000 = 7000, which is non-zero and under 10000, so the document is kept. Document
        ' kind 14 skips the Datum_Prijeti range check. Dates go into the text as dd.MM.yyyy
        ' literals, so the server parses them.
        Dim strQuery As String = "select " & vbLf & _
                                  " d.ID " & vbLf & _
                                  " from doklady d  " & vbLf & _
                                  " left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
                                  " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf & _
                                  " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
                                  " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina " & vbLf & _
                                  " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                                  " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH)  as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                                  " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                                  " left join (SELECT ID_Zaloha, sum(O_Castka_Celkem) as SDPH0, sum(S_Castka_Celkem) as SDPH15, sum(Z_Castka_Celkem) as SDPH21 FROM (select * from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) < 10000 and Datum>='" & Format(DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DateTo, "dd.MM.yyyy") & " 23:59:59') z GROUP BY ID_Zaloha) ZALOHA on d.ID = ZALOHA.ID_Zaloha  " & vbLf & _
                                  " where d.ID_DruhDokladu in (1,6,8,14) " & vbLf & _
                                  " and d.ID_TypDokladu = 1 " & vbLf & _
                                  " and d.ID_TypCeny <> 2 " & vbLf & _
                                  " and a_Ciselnik_CIS_SkupinyStatu.ID = 1 " & vbLf & _
                                  " and (isnull(Abs(DPH21.CelekmsDph),0) + isnull(Abs(DPH15.CelekmsDph),0) + isnull(Abs(DPH10.CelekmsDph),0) + isnull(Abs(ZALOHA.SDPH21),0) + isnull(Abs(ZALOHA.SDPH15),0) + isnull(Abs(ZALOHA.SDPH0),0)) < 10000  " & vbLf & _
                                  " and (isnull(Abs(DPH21.CelekmsDph),0) + isnull(Abs(DPH15.CelekmsDph),0) + isnull(Abs(DPH10.CelekmsDph),0) + isnull(Abs(ZALOHA.SDPH21),0) + isnull(Abs(ZALOHA.SDPH15),0) + isnull(Abs(ZALOHA.SDPH0),0)) <> 0  " & vbLf & _
                                  " and (Datum_Prijeti>='" & Format(DateFrom, "dd.MM.yyyy") & " 00:00:00' OR  d.ID_DruhDokladu = 14 ) AND (Datum_Prijeti<='" & Format(DateTo, "dd.MM.yyyy") & " 23:59:59' OR  d.ID_DruhDokladu = 14)"

        Dim cmd2 As New SqlClient.SqlCommand
        Dim rs As SqlClient.SqlDataReader
        cmd2.Connection = Connection
        Dim cmd As New SqlClient.SqlCommand(strQuery, Connection)
        Dim bOK As Boolean = True

        ' The reader stays open until after the final flush. Every flush runs through a separate
        ' command object.
        rs = cmd.ExecuteReader
        Do While rs.Read

            ' Row values: the header ID, the document ID, section Sekce.B3, a server-side
            ' GetDate() timestamp and the current user's ID.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) VALUES ('" & IDKh & " ', " & rs.Item("ID") & " , " & Sekce.B3 & " , " & "GetDate(), " & Core.CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1

            ' Flushes as soon as the count reaches BatchSize, which keeps each command text to at
            ' most 100 statements.
            If BatchSizeCurrent >= BatchSize Then
                If Not CommitAndClear() Then bOK = False
            End If

        Loop
        ' Sends what is left over. If the query returned no rows, Batch is empty, so this just
        ' returns True.
        If Not CommitAndClear() Then bOK = False
        rs.Close()
        Return bOK
    End Function


    ''' <summary>
    ''' Reads Mesic and Rok from the header row and then builds the summary query. If the header row
    ''' does not exist, reading its fields throws, and Finally still closes the reader.
    ''' </summary>
    Public Function GetViewQuerySum() As String
        Dim mesic As Integer = 0
        Dim rok As Integer = 0

        qryB3 = "select Mesic,Rok from UCTO_Kontrolni_Hlaseni where id = " & IDKh

        Dim cmd2 As New SqlClient.SqlCommand
        Dim rs As SqlClient.SqlDataReader
        cmd2.Connection = Connection
        Dim cmd As New SqlClient.SqlCommand(qryB3, Connection)

        rs = cmd.ExecuteReader
        Try
            rs.Read()

            mesic = rs("Mesic")
            rok = rs("Rok")

        Finally
            rs.Close()
        End Try


        ' Three UNIONed branches, one per rate. Each one aggregates the stored B3 rows of this
        ' header. The 10% branch uses only item totals. The 15% and 21% branches also add advance
        ' amounts from the header's month and year, counting only records whose own total is under
        ' 10000. Sums are rounded to two decimals: 21% bases of 100.004 and 50.003 give 150.01.
        ' Each Sazba literal is different, so UNION keeps one row per branch. If no rows are
        ' stored, every branch groups nothing and the result is empty.
        qryB3 = " select " & vbLf & _
                "'10,00' Sazba, " & vbLf & _
                "cast(round(sum(Zaklad10),2) as numeric(14,2)) as Zaklad, " & vbLf & _
                "cast(round(sum(Dan10),2) as numeric(14,2)) as Dan " & vbLf & _
                "from ( " & vbLf & _
                "select " & vbLf & _
                " '10' as sazba, " & vbLf & _
                "isnull(DPH10.Zaklad,0) as Zaklad10, " & vbLf & _
                "isnull(DPH10.dan,0) as Dan10 " & vbLf & _
                "from UCTO_Kontrolni_Hlaseni_Polozka kh " & vbLf & _
                "join doklady d on d.ID = kh.ID_Dokladu " & vbLf & _
                "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & Sekce.B3 & vbLf & _
                ") p group by sazba " & vbLf & _
                "union " & vbLf & _
                "select " & vbLf & _
                "'15,00' Sazba, " & vbLf & _
                "cast(round(sum(Zaklad15),2) as numeric(14,2)) as Zaklad, " & vbLf & _
                "cast(round(sum(Dan15),2) as numeric(14,2)) as Dan " & vbLf & _
                "from ( " & vbLf & _
                "select " & vbLf & _
                "'15' as sazba, " & vbLf & _
                "isnull(ZALOHY.S_Castka_Zaklad,0) + isnull(DPH15.Zaklad,0) as Zaklad15, " & vbLf & _
                "isnull(ZALOHY.S_Castka_DPH,0) + isnull(DPH15.dan,0) as Dan15 " & vbLf & _
                "from UCTO_Kontrolni_Hlaseni_Polozka kh " & vbLf & _
                "join doklady d on d.ID = kh.ID_Dokladu " & vbLf & _
                "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                "left join (select ID_Zaloha, sum(S_Castka_Zaklad) as S_Castka_Zaklad, sum(S_Castka_DPH) as S_Castka_DPH, sum(Z_Castka_Zaklad) as Z_Castka_Zaklad, sum(Z_Castka_DPH) as Z_Castka_DPH from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) < 10000 and Year(Datum) = " & rok & " and Month(Datum) = " & mesic & " group by ID_Zaloha ) ZALOHY on d.ID = ZALOHY.ID_Zaloha " & vbLf & _
                "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & Sekce.B3 & vbLf & _
                ") p group by sazba " & vbLf & _
                "union " & vbLf & _
                "select " & vbLf & _
                "'21,00' as Sazba, " & vbLf & _
                "cast(round(sum(Zaklad21),2) as numeric(14,2)) as Zaklad, " & vbLf & _
                "cast(round(sum(Dan21),2) as numeric(14,2)) as Dan " & vbLf & _
                "from ( " & vbLf & _
                "select " & vbLf & _
                "'21' as sazba, " & vbLf & _
                "isnull(ZALOHY.Z_Castka_Zaklad,0) + isnull(DPH21.Zaklad,0) as Zaklad21, " & vbLf & _
                "isnull(ZALOHY.Z_Castka_DPH,0) + isnull(DPH21.dan,0) as Dan21 " & vbLf & _
                "from UCTO_Kontrolni_Hlaseni_Polozka kh " & vbLf & _
                "join doklady d on d.ID = kh.ID_Dokladu " & vbLf & _
                "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                "left join (select ID_Zaloha, sum(S_Castka_Zaklad) as S_Castka_Zaklad, sum(S_Castka_DPH) as S_Castka_DPH, sum(Z_Castka_Zaklad) as Z_Castka_Zaklad, sum(Z_Castka_DPH) as Z_Castka_DPH from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) < 10000 and Year(Datum) = " & rok & " and Month(Datum) = " & mesic & " group by ID_Zaloha ) ZALOHY on d.ID = ZALOHY.ID_Zaloha " & vbLf & _
                "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & Sekce.B3 & vbLf & _
                ") p group by sazba "

        Return qryB3
    End Function

    Public Sub Nacist()
        Try
            ' Building the query also runs the month and year lookup, so a failure there goes to
            ' the error handler instead of the grid.
            GrdB3.LoadDataAsync(GetViewQuerySum(), True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Column keys Sazba, Zaklad and Dan must match the aliases produced by GetViewQuerySum. A
    ''' click selects the whole row, several rows can be selected, and the amount columns use a
    ''' grouped format with two decimals.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdB3.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns("Sazba").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Zaklad").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Dan").Header.VisiblePosition = 3

        e.Layout.Bands(0).Columns("Sazba").Header.Caption = "Sazba "
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = "Základ "
        e.Layout.Bands(0).Columns("Dan").Header.Caption = "Daň "

        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Sazba").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Sazba").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan").CellAppearance.BackColor = Color.PeachPuff

    End Sub

    ''' <summary>
    ''' Toolbar key "Aktualizovat" reloads the summary and "Export" exports the grid. Any other key
    ''' is ignored.
    ''' </summary>
    Private Sub TMB3_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdB3)
        End Select
    End Sub

    ''' <summary>
    ''' Sends the whole Batch as one command with a 10-second timeout. Returns True when the batch
    ''' is empty or the command succeeds, and False after the error handler has reported a failure.
    ''' Finally always closes the command and clears the batch, so statements that failed are
    ''' dropped and not retried.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim strBuffer As Boolean = False
        Dim IxlezaSQLCommand As New Core.IxlezaSQLCommand
        Try
            If Batch.Length > 0 Then

                IxlezaSQLCommand.CommandText = Batch.ToString()
                IxlezaSQLCommand.CommandTimeout = 10
                IxlezaSQLCommand.ExecuteNonQuery(Core.Enums.FormType.Edit)
            End If

            strBuffer = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            strBuffer = False
        Finally
            Close(IxlezaSQLCommand)
            Me.ClearBatch()
        End Try
        Return strBuffer
    End Function

    ''' <summary>
    ''' Clears the builder and the counter together, so BatchSizeCurrent always matches how many
    ''' statements Batch holds.
    ''' </summary>
    Public Sub ClearBatch()
        Me.Batch.Clear()
        Me.BatchSizeCurrent = 0
    End Sub

End Class
