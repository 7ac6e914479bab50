' Builds and shows one section of a report, whose rows are stored in
' UCTO_Kontrolni_Hlaseni_Polozka and keyed by IDKh and Sekce.B1. LoadItems queries matching
' documents in a date range and writes one item row per document. It queues the INSERT statements
' in the shared Batch buffer, which CommitAndClear flushes every BatchSize rows and once more at
' the end. GetViewQuery builds the read-back query with per-rate totals, and Nacist loads it into
' GrdB1 through the caption's search filter. Toolbar actions update or soft-delete the selected
' rows and then reload the grid. IDKh must be set before LoadItems or Nacist, because both put it
' into their SQL.
Imports Core.NETCore.Doklady
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Text
Imports Core.NETCore.UI
Imports Core.Enums
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Exporting


Public Class ctlB1

#Region "Mine"


    ''' <summary>
    ''' Holds the INSERT statements queued by LoadItems until CommitAndClear sends them as one
    ''' command text; ClearBatch empties it.
    ''' </summary>
    Private Batch As New StringBuilder
    ''' <summary>
    ''' Counts the statements now in Batch; LoadItems compares it with BatchSize, and ClearBatch
    ''' sets it back to 0.
    ''' </summary>
    Private BatchSizeCurrent As Integer
    ''' <summary>
    ''' Flush threshold. For example, 250 matching documents give flushes of 100 and 100 inside the
    ''' loop, then a final flush of 50.
    ''' </summary>
    Private BatchSize As Integer = 100

    ''' <summary>
    ''' Keeps the text of the last query built by GetViewQuery.
    ''' </summary>
    Private qryB1 As String = ""


    ''' <summary>
    ''' Backing field for IDKh; it stays 0 until the property is set.
    ''' </summary>
    Private iIDKh As Integer


#Region "Ostatni"
    ''' <summary>
    ''' Carries a document ID together with a section value.
    ''' </summary>
    Public Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)
#End Region

#End Region


    ''' <summary>
    ''' Identifies the parent report whose items this control writes and reads. It goes into the
    ''' INSERT values and into the view filter.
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
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Registers the columns the caption's search can filter on. DIC is passed True and
        ' Cislo_Dokladu is passed False as the third argument.
        IxlezaCaptionNV.AddSearchColumn("DIČ", "DIC", True)
        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", False)

    End Sub

    ''' <summary>
    ''' Queues one item row per document matched by the query and flushes in batches. It returns
    ''' False if any flush failed, but batches committed earlier stay in the table. An exception
    ''' from ExecuteReader itself is not caught here and reaches the caller.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean

        ' Keeps document kinds 1, 6 and 8 with type 1 and price type not 2, whose contact's state
        ' belongs to group 1. The summed tax of the 21, 15 and 10 rate items must be zero, and a
        ' missing rate counts as 0. The DPH0 subquery derives its Dan as 21 percent of the
        ' zero-rate base: a base of 1000 gives (1000/100)*21 = 210.
        Dim qry As String = "select " & vbLf & _
        "d.ID " & vbLf & _
        "from doklady d  " & vbLf & _
        "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
        "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf & _
        "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat" & vbLf & _
        "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina" & vbLf & _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan  from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad  " & vbLf & _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad  " & vbLf & _
        "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 1 and d.ID_TypCeny <> 2 and a_Ciselnik_CIS_SkupinyStatu.ID = 1 and (isnull(DPH21.dan,0) + isnull(DPH15.dan,0) + isnull(DPH10.dan,0)) = 0 " & _
        "and Datum_ZdanPlneni>=@DateFrom AND Datum_ZdanPlneni<=@DateTo"

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        ' Reads the document IDs over Database.Connection, using date parameters rather than
        ' concatenated text.
        Dim command As New SqlClient.SqlCommand(qry, Database.Connection)
        command.Parameters.AddWithValue("@DateFrom", DateFrom.Date)
        ' Extends DateTo to 23:59:59, so documents dated later on the final day still match; for
        ' example, a DateTo of the 31st covers up to 31st 23:59:59.
        command.Parameters.AddWithValue("@DateTo", DateTo.Date.Add(New TimeSpan(23, 59, 59)))
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader
        Dim bOK As Boolean = True
        Try

        ' Each row appends one INSERT statement. IDKh is written as a quoted literal, the document
        ' ID and the numeric value of Sekce.B1 are concatenated in, the creation time comes from
        ' the server's GetDate() and the user from the current connection.
        Do While reader.Read

            'INSERT
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) " & _
                                "VALUES ('" & IDKh & " ', " & reader.Item("ID") & " , " & Sekce.B1 & " , " & "GetDate(), " & CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent = BatchSizeCurrent + 1

            ' Flushes when the queue reaches BatchSize, which keeps any single command text to at
            ' most 100 statements.
            If BatchSizeCurrent >= BatchSize Then
                ' A failed flush does not stop the loop. It only marks the result False, and
                ' because CommitAndClear always clears the batch, the failed statements are
                ' dropped and later batches are still tried.
                If Not CommitAndClear() Then bOK = False
            End If

        Loop

        ' Sends the remainder. If the count was an exact multiple of 100, Batch is already empty
        ' and CommitAndClear returns True without executing anything.
        If Not CommitAndClear() Then bOK = False

        Finally
            ' Closes the reader even if reading throws, so the connection is not left with an open
            ' reader.
            reader.Close()
        End Try
        Return bOK
    End Function


    ''' <summary>
    ''' Builds the grid query for this report and section; the result is also kept in qryB1. Amounts
    ''' are rounded and cast to two decimals, and a missing rate becomes 0. Passing 1 hides
    ''' soft-deleted rows; any other value returns them too, which is what lets Nacist (which passes
    ''' 0) show them struck through.
    ''' </summary>
    Public Function GetViewQuery(ByVal isSmazano As Integer) As String


        qryB1 = "select " & vbLf & _
               "kh.ID , " & vbLf & _
               "d.ID as ID_Doklad, " & vbLf & _
               "k.NazevFirmy, " & vbLf & _
               "d.Cislo_Dokladu, " & vbLf & _
               "d.Cislo_Interni, " & vbLf & _
               "d.Datum_ZdanPlneni as DPPD, " & vbLf & _
               "REPLACE(k.DIC,' ','') as DIC, " & vbLf & _
               "a_Ciselnik.Val_3 as ZkratkaStat, " & vbLf & _
               "a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace," & vbLf & _
               " cast(round(isnull(DPH0.Zaklad,0),2) as numeric(14,2)) as Zaklad0, " & vbLf & _
               "cast(round(isnull(DPH0.dan,0),2) as numeric(14,2)) as Dan0, " & vbLf & _
               "cast(round(isnull(DPH10.Zaklad,0),2) as numeric(14,2)) as Zaklad10, " & vbLf & _
               "cast(round(isnull(DPH10.dan,0),2) as numeric(14,2)) as Dan10, " & vbLf & _
               "cast(round(isnull(DPH15.Zaklad,0),2) as numeric(14,2)) as Zaklad15," & vbLf & _
               "cast(round(isnull(DPH15.dan,0.0),2) as numeric(14,2)) as Dan15," & vbLf & _
               "cast(round(isnull(DPH21.Zaklad,0),2) as numeric(14,2)) as Zaklad21, " & vbLf & _
               "cast(round(isnull(DPH21.dan,0),2) as numeric(14,2)) as Dan21, " & vbLf & _
               "UCTO_CIS_Predmet_Plneni.Kod + ' - ' + UCTO_CIS_Predmet_Plneni.Typ as KodPredmetuPlneni," & vbLf & _
               "UCTO_CIS_Predmet_Plneni.Kod, " & vbLf & _
               "isnull(kh.IsSmazano,0) as IsSmazano " & vbLf & _
               "from UCTO_Kontrolni_Hlaseni_Polozka kh" & vbLf & _
               "left join UCTO_CIS_Predmet_Plneni on UCTO_CIS_Predmet_Plneni.ID = kh.Id_Kod_Predmetu_Plneni " & vbLf & _
               "join Doklady d on d.ID = kh.ID_Dokladu" & vbLf & _
               "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
               "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf & _
               "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat" & vbLf & _
               "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina" & vbLf & _
               "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan  from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad  " & vbLf & _
               "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
               "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad  " & vbLf & _
               "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad  " & vbLf & _
               "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce = " & Sekce.B1

        ' Adds the filter only when asked; a null IsSmazano counts as not deleted.
        If isSmazano = 1 Then
            qryB1 = qryB1 & " and isnull(kh.IsSmazano,0) = 0"
        End If

        Return qryB1
    End Function
    ''' <summary>
    ''' Loads the view query asynchronously after SQL_GetTextQry applies the caption's search text.
    ''' Errors are reported through HandleErr instead of being thrown to the caller.
    ''' </summary>
    Public Sub Nacist()

        Try
            GrdB1.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery(0)), True, Me.ParentForm)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
    ''' <summary>
    ''' Shapes the grid each time a new layout is bound. Every column key used here must match an
    ''' alias in GetViewQuery.
    ''' </summary>
    Private Sub GrdB1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdB1.InitializeLayout

        ' Clicking selects whole rows and allows several to be selected at once; the toolbar
        ' actions loop over that selection.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 3
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' The key columns are hidden but stay in the row, because the toolbar reads ID and
        ' ID_Doklad and InitializeRow reads IsSmazano.
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Kod").Hidden = True
        e.Layout.Bands(0).Columns("IsSmazano").Hidden = True

        ' Sets the display order: identity columns first, then base and tax pairs for the 0, 21,
        ' 15 and 10 rates, then code, state and location.
        e.Layout.Bands(0).Columns("DIC").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("DPPD").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Zaklad0").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Dan0").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("ZkratkaStat").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Lokace").Header.VisiblePosition = 16

        ' Multi-line captions rely on ColHeaderLines being 3 above.
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbCrLf & "daňového dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Interní číslo"
        e.Layout.Bands(0).Columns("DPPD").Header.Caption = "Datum povinosti" & vbCrLf & "přiznat daň"
        e.Layout.Bands(0).Columns("DIC").Header.Caption = "DIČ DPH"
        e.Layout.Bands(0).Columns("Zaklad0").Header.Caption = "Základ daně" & vbCrLf & "(pro nulovou sazbu)"
        e.Layout.Bands(0).Columns("Dan0").Header.Caption = "Základ deně 1" & vbCrLf & "(dopočtená)"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("ZkratkaStat").Header.Caption = "Kód státu"
        e.Layout.Bands(0).Columns("Lokace").Header.Caption = "Lokace"
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").Header.Caption = "Kód" & vbCrLf & "předmětu" & vbCrLf & "plnění"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Dodavatel"


        ' Amounts use a grouped pattern with two decimals, matching the two-decimal cast in the
        ' query.
        e.Layout.Bands(0).Columns("DPPD").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Zaklad21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad0").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan0").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad0").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan0").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("DPPD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ZkratkaStat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Lokace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Italic = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Name = "Arial"

        ' Colours the base and tax columns of each rate alike, and alternates the colours between
        ' rates so the pairs stand apart.
        e.Layout.Bands(0).Columns("Zaklad0").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan0").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("KodPredmetuPlneni").CellAppearance.BackColor = Color.LawnGreen

        ' Adds sum rows for every tax and base column; soft-deleted rows are included whenever the
        ' query returns them.
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan0", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan10", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan15", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan21", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)

        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad0", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad10", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad15", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)
        GrdB1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad21", IxleZaGrid.SummaryField.SummaryFormat.NoFormat)


    End Sub


    ''' <summary>
    ''' Creates the shared "Odebrano" appearance the first time any row initializes, then reuses it.
    ''' Rows flagged as deleted get strikeout, italic and crimson text. Val of the value
    ''' concatenated with "" turns a DBNull into 0, so a null flag is not struck.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdB1.InitializeRow

        If GrdB1.DisplayLayout.Appearances.Exists("Odebrano") Then
        Else

            Dim appBold As New Infragistics.Win.Appearance("Odebrano")
            appBold.FontData.Strikeout = DefaultableBoolean.True
            appBold.FontData.Italic = DefaultableBoolean.True
            appBold.ForeColor = Color.Crimson
            GrdB1.DisplayLayout.Appearances.Add(appBold)

        End If

        If Val(e.Row.Cells("IsSmazano").Value & "") = 1 Then e.Row.Appearance = GrdB1.DisplayLayout.Appearances("Odebrano")

    End Sub


    ''' <summary>
    ''' Reloads the grid when the caption's search runs, so the new filter text is applied.
    ''' </summary>
    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by their key. Every action that changes data reloads the grid
    ''' afterwards so the changes show.
    ''' </summary>
    Private Sub TMNeidentVyrobci_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMB1.ToolClick
        Select Case e.Tool.Key


            Case "Aktualizovat"
                Nacist()
            Case "Export"
                DataExporter.ExportGrid(Me.GrdB1)

            Case "setKPP"

                ' Opens the subject-code picker. If the user cancels, nothing changes.
                Dim fr As New frmListKodPredmetuPlneni(-1)

                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Applies the chosen code to each selected row with one UPDATE per row, then
                    ' reloads the grid and confirms.
                    Dim idKPP As Integer = fr.iIDSelected

                    For i As Integer = 0 To GrdB1.Selected.Rows.Count - 1
                        SetKPP(GrdB1.Selected.Rows(i).Cells("ID").Value, idKPP)
                    Next

                    Nacist()

                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "Edit"
                ' Opens only the first selected row's document, using its document ID rather than
                ' the item ID.
                If GrdB1.Selected.Rows.Count > 0 Then
                    Prijate.Doklad.GetNew.Open(Val(GrdB1.Selected.Rows(0).Cells("ID_Doklad").Value))
                End If

            ' Soft delete: sets IsSmazano to 1 on each selected item. The rows stay in the table
            ' and Nacist still shows them struck through.
            Case "Delete"

                For i As Integer = 0 To GrdB1.Selected.Rows.Count - 1
                    Delete(GrdB1.Selected.Rows(i).Cells("ID").Value, 1)
                Next

                Nacist()

            ' Undo of the soft delete: sets IsSmazano back to 0 on each selected item.
            Case "UnDelete"

                For i As Integer = 0 To GrdB1.Selected.Rows.Count - 1
                    Delete(GrdB1.Selected.Rows(i).Cells("ID").Value, 0)
                Next

                Nacist()

        End Select
    End Sub

    ''' <summary>
    ''' Sends the whole queue as one command text with a 10-second timeout. With an empty queue it
    ''' runs nothing and returns True. The Finally block always closes the command and clears the
    ''' queue, so a failed batch is discarded rather than kept for a retry.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim cmd As New IxlezaSQLCommand
        Try
            If Batch.Length > 0 Then
                cmd.CommandText = Batch.ToString
                cmd.CommandTimeout = 10
                cmd.ExecuteNonQuery(6)
            End If
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cmd)
            ClearBatch()
        End Try
    End Function


    ''' <summary>
    ''' Resets the queue and its counter together so they cannot disagree.
    ''' </summary>
    Public Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0
    End Sub

    ''' <summary>
    ''' Sets the subject code on one item row with a parameterized UPDATE. An error is reported and
    ''' swallowed, so a loop over selected rows carries on with the next row.
    ''' </summary>
    Private Sub SetKPP(ByVal ID As Integer, ByVal IdKPP As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka   set  Id_Kod_Predmetu_Plneni =  @IdKPP where id = @ID", Database.Connection)
            cmd.Parameters.AddWithValue("@IdKPP", IdKPP)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' Writes deleteFlag into IsSmazano for one item row: 1 marks it deleted, 0 restores it. As in
    ''' SetKPP, an error is reported and the caller's loop continues.
    ''' </summary>
    Private Sub Delete(ByVal ID As Integer, ByVal deleteFlag As Integer)
        Try
            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka   set  IsSmazano = @IsSmazano  where id = @ID", Database.Connection)
            cmd.Parameters.AddWithValue("@IsSmazano", deleteFlag)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
