Public Class ctlA5
    ''' <summary>
    ''' Accumulates INSERT statements, one per line, until CommitAndClear sends them all as a single
    ''' command.
    ''' </summary>
    Dim Batch As New Text.StringBuilder
    ''' <summary>
    ''' Counts the statements currently held in Batch and is reset only by ClearBatch.
    ''' </summary>
    Dim BatchSizeCurrent As Integer
    ''' <summary>
    ''' Sets how many rows LoadItems collects before it flushes. With 250 matching rows, LoadItems
    ''' sends batches of 100, 100 and then 50 at the final flush.
    ''' </summary>
    Dim BatchSize As Integer = 100
    ''' <summary>
    ''' Holds the last query text built by GetViewQuerySum.
    ''' </summary>
    Dim qryA5 As String = ""
    Dim iIDKh As Integer
    ''' <summary>
    ''' Every inserted row stores this value, and the summary query filters by it, so it must be set
    ''' before LoadItems or Nacist is called.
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

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidat libovolný kód inicializace po volání InitializeComponent().

    End Sub
    ''' <summary>
    ''' Finds the Doklady IDs for the period and inserts each one as a section A5 item under IDKh,
    ''' returning False if any batch failed to commit. The UNION removes duplicates, so an ID that
    ''' matches both branches is inserted only once.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        ' The first branch requires a_Ciselnik_CIS_SkupinyStatu ID 1 and a summed absolute SDani
        ' under 10000 across the four Sazba joins, so SDani values of 6000 and -5000 give 11000
        ' and the row is excluded. The second branch accepts IDs 1 or 2 when the trimmed DIC of
        ' the joined SYSTEM_Kontakty row is empty, with no amount limit. Because AND binds tighter
        ' than OR, a row qualifies either by Datum_ZdanPlneni with ID_DruhDokladu 1 or 6, or by
        ' Datum_Prijeti with ID_DruhDokladu 8.
        Dim qry As String = " select  " & vbLf & _
                            " d.ID " & vbLf & _
                            " from Doklady d " & vbLf & _
                            " left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
                            " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat " & vbLf & _
                            " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
                            " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina   " & vbLf & _
                            " left join (select * from DOKLADY_DPH where Sazba = 0 and IsRounding = 0 ) DPH0 on  d.ID = DPH0.ID_Doklad  " & vbLf & _
                            " left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                            " left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                            " left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                            " where ID_TypDokladu = 2 " & vbLf & _
                            " and a_Ciselnik_CIS_SkupinyStatu.ID = 1 " & vbLf & _
                            " and (isnull(Abs(DPH0.SDani),0) + isnull(Abs(DPH21.SDani),0) + isnull(abs(DPH15.SDani),0) + isnull(abs(DPH10.SDani),0)) < 10000 " & vbLf & _
                            " and isnull(StornoDoklad,0) <> 1 " & vbLf & _
                            " and ((Datum_ZdanPlneni>=@DateFrom and Datum_ZdanPlneni<=@DateTo and d.ID_DruhDokladu in (1,6)) or (isnull(Datum_Prijeti,'19.02.1989 00:00:00' ) >=@DateFrom and isnull(Datum_Prijeti, '13.08.2985 23:59:59') <=@DateTo) and d.ID_DruhDokladu in (8))" & vbLf & _
                            " union " & vbLf & _
                            "select  " & vbLf & _
                            "d.ID " & vbLf & _
                            "from Doklady d " & vbLf & _
                            "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
                            "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat " & vbLf & _
                            "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
                            "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina   " & vbLf & _
                            "left join (select * from DOKLADY_DPH where Sazba = 0 and IsRounding = 0 ) DPH0 on  d.ID = DPH0.ID_Doklad  " & vbLf & _
                            "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                            "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                            "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                            "where ID_TypDokladu = 2 " & vbLf & _
                            "and a_Ciselnik_CIS_SkupinyStatu.ID in (1,2) " & vbLf & _
                            "and LTRIM(RTRIM(k.DIC)) = ''" & vbLf & _
                            "and isnull(StornoDoklad,0) <> 1 " & vbLf & _
                            "and ((Datum_ZdanPlneni>=@DateFrom and Datum_ZdanPlneni<=@DateTo and d.ID_DruhDokladu in (1,6)) or (isnull(Datum_Prijeti,'19.02.1989 00:00:00' ) >=@DateFrom and isnull(Datum_Prijeti, '13.08.2985 23:59:59') <=@DateTo) and d.ID_DruhDokladu in (8))"

        Dim cmd1 As New SqlClient.SqlCommand
        cmd1.Connection = Core.NETCore.Database.Connection
        Dim OK As Boolean = True
        cmd = New SqlClient.SqlCommand(qry, Core.NETCore.Database.Connection)
        ' Drops the time part so the period starts at midnight of DateFrom.
        cmd.Parameters.AddWithValue("@DateFrom", DateFrom.Date)
        ' Moves DateTo to 23:59:59 of the same day so rows stamped at any time on the last day are
        ' included.
        cmd.Parameters.AddWithValue("@DateTo", DateTo.Date.AddHours(23).AddMinutes(59).AddSeconds(59))
        ' Keeps the reader open on the shared connection while each batch runs through the
        ' separate command created in CommitAndClear.
        dr = cmd.ExecuteReader()
        While dr.Read
            ' Each statement stores IDKh, the row's ID, the Sekce.A5 value, the SQL Server time
            ' from GetDate() and the current user's ID.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) VALUES ('" & IDKh & " ', " & dr("ID") & " , " & Sekce.A5 & " , " & "GetDate(), " & Core.CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1
            ' Flushing every BatchSize rows keeps each command sent to the server bounded in size.
            If BatchSizeCurrent >= BatchSize Then
                ' CommitAndClear is evaluated before the And, so every batch is still attempted,
                ' while OK stays False once any batch has failed.
                OK = CommitAndClear() And OK
            End If
        End While
        ' Sends whatever is left, fewer than BatchSize statements. An empty batch returns True
        ' without calling the database.
        OK = CommitAndClear() And OK
        dr.Close()
        Return OK
    End Function
    ''' <summary>
    ''' Builds a query that totals Zaklad and Dan per Sazba, rounded to two decimals, over the
    ''' Doklady recorded under IDKh in section A5, then stores it in qryA5 and returns it. The
    ''' distinct subquery lists an ID once even if it was inserted more than once, so its
    ''' DOKLADY_DPH rows are not summed twice.
    ''' </summary>
    Public Function GetViewQuerySum() As String
        qryA5 = " select  " & vbLf & _
                "Sazba ," & vbLf & _
                "cast(round(Sum(Zaklad),2) as numeric(14,2)) as Zaklad," & vbLf & _
                "cast(round(Sum(Dan),2) as numeric(14,2)) as Dan " & vbLf & _
                "from DOKLADY_DPH q " & vbLf & _
                "join (" & vbLf & _
                "select distinct " & vbLf & _
                "d.ID," & vbLf & _
                "d.Cislo_Dokladu" & vbLf & _
                "from UCTO_Kontrolni_Hlaseni_Polozka kh" & vbLf & _
                "join doklady d on d.ID = kh.ID_Dokladu" & vbLf & _
                "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
                "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat " & vbLf & _
                "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
                "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina   " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 0 and IsRounding = 0) DPH0 on  d.ID = DPH0.ID_Doklad " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & Sekce.A5 & vbLf & _
                ") IDs on q.ID_Doklad = IDs.ID group by Sazba"
        Return qryA5
    End Function
    Public Sub Nacist()
        Try
            ' Fills the grid from the summary query asynchronously. If the parent form does not
            ' implement IForm, the cast throws and the error goes to the handler below.
            GrdA5.LoadDataAsync(GetViewQuerySum, True, DirectCast(Me.ParentForm, Ixleza.Controls.IForm))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' The column keys must match the aliases Sazba, Zaklad and Dan produced by GetViewQuerySum, so
    ''' renaming either side breaks this layout.
    ''' </summary>
    Private Sub GrdA5_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdA5.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).Columns("Sazba").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Zaklad").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Dan").Header.VisiblePosition = 3

        e.Layout.Bands(0).Columns("Sazba").Header.Caption = "Sazba "
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = "Základ "
        e.Layout.Bands(0).Columns("Dan").Header.Caption = "Daň "
        ' Groups thousands with spaces and always shows two decimal places.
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
    ''' Executes the whole batch as one insert command with a 10 second timeout and reports whether
    ''' it succeeded. Any error is passed to the handler and the method returns False.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim cmd As New Core.IxlezaSQLCommand
        Try
            If Batch.Length > 0 Then
                cmd.CommandText = Batch.ToString()
                cmd.CommandTimeout = 10
                cmd.ExecuteNonQuery(Core.IxlezaSQLCommand.ExecuteType.Insert)
            End If
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' Runs on both success and failure, so the command is always closed and the batch
            ' always emptied. Statements from a failed batch are discarded rather than retried.
            Core.NETCore.Database.Close(cmd)
            ClearBatch()
        End Try
    End Function
    ''' <summary>
    ''' Clears the text and resets the counter together so the threshold check in LoadItems stays in
    ''' step with what Batch holds.
    ''' </summary>
    Public Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0
    End Sub
End Class
