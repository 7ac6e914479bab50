' A WinForms user control that fills and maintains the B2 items of the UCTO_Kontrolni_Hlaseni
' record chosen by IDKh. It selects qualifying documents, queues one insert per document and lets
' the user edit per-item flags in an Infragistics grid. LoadItems runs the selection for a date
' range and feeds INSERT statements into the shared Batch builder. CommitAndClear executes that
' batch every 100 rows and once more at the end. GetViewQuery reads the report's month and year
' and builds the display query, whose column aliases the grid layout, row handler and toolbar
' actions all depend on. The editing toolbar actions update item rows one at a time through
' parameterized commands and then call Nacist to reload the grid.
Imports Core
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Ixleza.Controls
Imports Core.NETCore
Imports Infragistics.Win

Public Class ctlB2
    ''' <summary>
    ''' Holds the pending INSERT statements, one per line, and is shared by LoadItems,
    ''' CommitAndClear and ClearBatch. It is empty when LoadItems starts because CommitAndClear
    ''' clears it in its Finally block.
    ''' </summary>
    Private Batch As New System.Text.StringBuilder
    ''' <summary>
    ''' Counts the statements in Batch since the last clear; only ClearBatch resets it to 0.
    ''' </summary>
    Private BatchSizeCurrent As Integer
    ''' <summary>
    ''' Flush threshold for LoadItems. For example, 250 qualifying documents give executions of 100,
    ''' 100 and a final 50.
    ''' </summary>
    Private BatchSize As Integer = 100
    Public Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)


    ''' <summary>
    ''' Scratch field: GetViewQuery first stores the month/year lookup here, then overwrites it with
    ''' the display query it returns.
    ''' </summary>
    Private qryB2 As String = ""
    Private iIDKh As Integer

    ''' <summary>
    ''' ID of the UCTO_Kontrolni_Hlaseni row. It is written as ID_Kontrolni_Hlaseni on every
    ''' inserted item and used as the filter in GetViewQuery, so set it before loading.
    ''' </summary>
    Public Property IDKh() As Integer
        Get
            Return iIDKh
        End Get
        Set(ByVal Value As Integer)
            iIDKh = Value

        End Set
    End Property

    ''' <summary>
    ''' Registers search columns on the caption control. The field names are the same aliases DIC,
    ''' Cislo_Dokladu and Cislo_Interni that GetViewQuery returns, so the two must stay in step.
    ''' </summary>
    Public Sub New()
        ' Toto volání je vyžadované návrhářem.
        InitializeComponent()
        ' Přidejte jakékoli inicializační kódy po InitializeComponent().
        IxlezaCaptionNV.AddSearchColumn("DIČ", "DIC", True)
        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", True)
        IxlezaCaptionNV.AddSearchColumn("Interní číslo  dokladu", "Cislo_Interni", True)
    End Sub

    ''' <summary>
    ''' Selects document IDs for the period and queues one item insert per ID, flushing every
    ''' BatchSize rows. Returns True only if every flush succeeded. A failed chunk is dropped while
    ''' later chunks are still attempted.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean

        ' Per-document totals come from three grouped subqueries over DOKLADY_Polozky, one each
        ' for DPHSazba 21, 15 and 10, plus ZALOHA. ZALOHA sums the DOKLADY_Zalohy_DPHDoklady rows
        ' dated inside the period whose three amounts together exceed 10000. A document qualifies
        ' when the absolute values of all six totals add up to more than 10000, with missing
        ' subquery rows counted as 0 through isnull. For example, base 8000 plus tax 1680 gives
        ' 9680 and is excluded, while a total of -12100 counts as 12100 and is included.
        Dim query = "select " & vbLf & _
        " d.ID " & vbLf & _
        " from doklady d  " & vbLf & _
        " left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
        " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf & _
        " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
        " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina " & vbLf & _
        " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
        " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH)  as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
        " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
        " left join (SELECT ID_Zaloha, sum(O_Castka_Celkem) as SDPH0, sum(S_Castka_Celkem) as SDPH15, sum(Z_Castka_Celkem) as SDPH21 FROM (select * from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) > 10000 and Datum>=@DatumOd AND Datum<=@DatumDo) z GROUP BY ID_Zaloha) ZALOHA on d.ID = ZALOHA.ID_Zaloha" & vbLf & _
        " where d.ID_DruhDokladu in (1,6,8,14) " & vbLf & _
        " and d.ID_TypDokladu = 1 " & vbLf & _
        " and d.ID_TypCeny <> 2 " & vbLf & _
        " and a_Ciselnik_CIS_SkupinyStatu.ID = 1 " & vbLf & _
        " and ( isnull(Abs(DPH21.CelekmsDph),0) + isnull(Abs(DPH15.CelekmsDph),0) + isnull(Abs(DPH10.CelekmsDph),0) + isnull(Abs(ZALOHA.SDPH21),0) + isnull(Abs(ZALOHA.SDPH15),0) + isnull(Abs(ZALOHA.SDPH0),0)) > 10000 " & vbLf & _
        " and (Datum_Prijeti>=@DatumOd OR d.ID_DruhDokladu = 14 ) AND (Datum_Prijeti<=@DatumDo OR d.ID_DruhDokladu = 14)"


        Dim cmdK As SqlCommand
        Dim DRk As SqlDataReader
        Dim bOK As Boolean = True

        ' provedem aktualizaci
        Dim cmdU As New SqlCommand
        cmdU.Connection = Database.Connection

        ' The where clause keeps only ID_DruhDokladu 1, 6, 8 or 14 and skips the Datum_Prijeti
        ' range on both ends for 14, so those documents are taken whatever their Datum_Prijeti.
        ' Because a_Ciselnik_CIS_SkupinyStatu.ID = 1 tests a left-joined column, contacts without
        ' a state group never qualify.
        cmdK = New SqlCommand(query, Database.Connection)
        cmdK.Parameters.AddWithValue("@DatumOd", DateFrom.Date)
        ' The upper bound is the last second of DateTo, while DateFrom is truncated to midnight.
        ' For example, DateTo 31.03 14:00 becomes 31.03 23:59:59, so documents from any time on
        ' the final day fall inside.
        cmdK.Parameters.AddWithValue("@DatumDo", DateTo.Date.AddDays(1).AddSeconds(-1))
        DRk = cmdK.ExecuteReader
        While DRk.Read
            ' Each statement records the report ID, the document ID, section B2, the server time
            ' via GetDate() and the current user's ID.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) VALUES ('" & IDKh & " ', " & DRk.Item("ID") & " , " & Sekce.B2 & " , " & "GetDate(), " & Core.CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1
            ' Flushes while the reader is still open; the batch runs through Core.IxlezaSQLCommand
            ' against CommonDB.
            If BatchSizeCurrent >= BatchSize Then
                If Not CommitAndClear() Then bOK = False
            End If
        End While
        ' Flushes the remainder. With no qualifying documents, Batch is empty and this returns
        ' True without executing anything.
        If Not CommitAndClear() Then bOK = False
        ' uzavřu readera  
        DRk.Close()
        Return bOK
    End Function

    ''' <summary>
    ''' Builds the grid's display query for the B2 items of report IDKh. It expects the report row
    ''' to exist, because Mesic and Rok are read straight after the first Read.
    ''' </summary>
    Public Function GetViewQuery() As String
        Dim cmdK As SqlCommand
        Dim cmdU As SqlCommand
        Dim DRk As SqlDataReader
        Dim mesic As Integer = 0
        Dim rok As Integer = 0

        qryB2 = "select Mesic,Rok from UCTO_Kontrolni_Hlaseni where id = @ID"
        cmdU = New SqlCommand
        cmdU.Connection = Database.Connection
        cmdK = New SqlCommand(qryB2, Database.Connection)
        cmdK.Parameters.AddWithValue("@ID", IDKh)
        DRk = cmdK.ExecuteReader
        DRk.Read()
        mesic = DRk.Item("Mesic")
        rok = DRk.Item("Rok")

        DRk.Close()

        ' Each rate's amounts add the document's item sums to the matching ZALOHY amounts: O with
        ' 10, S with 15 and Z with 21. Only the 21 columns also add KOREKCE, the items with ID_Typ
        ' 999, and every amount is rounded to numeric(14,2). ZALOHY is ungrouped and limited to
        ' the report's year and month, so each matching row yields its own grid row. DPPD falls
        ' back to the ZALOHY date when Datum_ZdanPlneni is null, and DIC loses its spaces, so "CZ
        ' 123" becomes "CZ123".
        qryB2 = "select  " & vbLf & _
"kh.ID, " & vbLf & _
"kh.Poradi, " & vbLf & _
"k.NazevFirmy, " & vbLf & _
"d.ID as ID_Doklad, " & vbLf & _
"case " & vbLf & _
"when d.ID_DruhDokladu = 14 then ZALOHY.Cislo " & vbLf & _
"else d.Cislo_Dokladu " & vbLf & _
"end as Cislo_Dokladu, " & vbLf & _
"case " & vbLf & _
"when d.ID_DruhDokladu = 14 then d.Cislo_Interni " & vbLf & _
"else d.Cislo_Interni " & vbLf & _
"end as Cislo_Interni, " & vbLf & _
"isnull(d.Datum_ZdanPlneni , ZALOHY.Datum) as DPPD, " & vbLf & _
"REPLACE(k.DIC,' ','') as DIC, " & vbLf & _
"cast(round( (isnull(DPH10.Zaklad,0) + isnull(ZALOHY.O_Castka_Zaklad,0)) ,2) as numeric(14,2)) as Zaklad10, " & vbLf & _
"cast(round( (isnull(DPH15.Zaklad,0) + isnull(ZALOHY.S_Castka_Zaklad,0) ) ,2) as numeric(14,2)) as Zaklad15, " & vbLf & _
"cast(round( (isnull(DPH21.Zaklad,0) + isnull(ZALOHY.Z_Castka_Zaklad,0) + isnull(KOREKCE.zaklad,0) ) ,2) as numeric(14,2)) as Zaklad21, " & vbLf & _
"cast(round( (isnull(DPH10.dan,0) + isnull(ZALOHY.O_Castka_DPH,0) ) ,2) as numeric(14,2)) as Dan10, " & vbLf & _
"cast(round( (isnull(DPH15.dan,0) + isnull(ZALOHY.S_Castka_DPH,0) ) ,2) as numeric(14,2)) as Dan15, " & vbLf & _
"cast(round( (isnull(DPH21.dan,0) + isnull(ZALOHY.Z_Castka_DPH,0) + isnull(KOREKCE.dan,0)) ,2) as numeric(14,2)) as Dan21, " & vbLf & _
"UCTO_CIS_Pomer.Kod as Pomer, " & vbLf & _
"isnull(kh.IsSmazano,0) as IsSmazano, " & vbLf & _
"UCTO_CIS_ZDPH.Kod as ZDPH " & vbLf & _
"from UCTO_Kontrolni_Hlaseni_Polozka kh" & vbLf & _
"join Doklady d on d.ID = kh.ID_Dokladu" & vbLf & _
"left join UCTO_CIS_Pomer on UCTO_CIS_Pomer.ID = kh.IsPomer " & vbLf & _
"left join UCTO_CIS_ZDPH on UCTO_CIS_ZDPH.ID = kh.IsZDPH " & vbLf & _
"left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
"left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf & _
"left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf & _
"left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina " & vbLf & _
"left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
"left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH)  as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
"left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
"left join (select * from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) > 10000 and Year(Datum) = " & rok & " and Month(Datum) = " & mesic & " ) ZALOHY on d.ID = ZALOHY.ID_Zaloha " & vbLf & _
"left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where ID_Typ = 999 group by id_doklad ) KOREKCE on d.ID = KOREKCE.ID_Doklad " & vbLf & _
"where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce =" & Sekce.B2 & " order by kh.Poradi asc"

        Return qryB2
    End Function

    ''' <summary>
    ''' Reloads the grid from GetViewQuery after passing it through the caption control's
    ''' SQL_GetTextQry. Errors raised while starting the load are reported through ErrorHandler and
    ''' not rethrown.
    ''' </summary>
    Public Sub Nacist()
        Try
            GrdB2.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, Me.ParentForm)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())

        End Try
    End Sub

    ''' <summary>
    ''' Column keys here are the aliases from GetViewQuery, so renaming an alias means changing it
    ''' in both places or the Columns lookup fails.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdB2.InitializeLayout

        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Override.SelectTypeRow = SelectType.Extended

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        ' Hidden columns are still read by code: ID and ID_Doklad by the toolbar actions, and
        ' IsSmazano by Grd_InitializeRow.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True
        e.Layout.Bands(0).Columns("IsSmazano").Hidden = True

        ' The visible order puts the 21 pair before 15 and 10, the reverse of the query's column
        ' order.
        e.Layout.Bands(0).Columns("Poradi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("DIC").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("DPPD").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Pomer").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("ZDPH").Header.VisiblePosition = 14

        e.Layout.Bands(0).Columns("Poradi").Header.Caption = "Číslo" & vbCrLf & "řádku"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbCrLf & "daňového dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Interní číslo"
        e.Layout.Bands(0).Columns("DPPD").Header.Caption = "Datum povinosti" & vbCrLf & "přiznat daň"
        e.Layout.Bands(0).Columns("DIC").Header.Caption = "DIČ DPH"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Pomer").Header.Caption = "Použitý poměr"
        e.Layout.Bands(0).Columns("ZDPH").Header.Caption = "§ 44 ZDPH"



        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Dodavatel"

        e.Layout.Bands(0).Columns("DPPD").Format = "dd.MM.yyyy"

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

        e.Layout.Bands(0).Columns("DPPD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Pomer").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ZDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("ZDPH").CellAppearance.BackColor = Color.LightGray
        e.Layout.Bands(0).Columns("Pomer").CellAppearance.BackColor = Color.LightSteelBlue
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.BackColor = Color.CadetBlue

        ' Sum summaries for the six amount columns add up every row the grid holds, including rows
        ' marked as deleted.
        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan10", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)
        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan15", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)
        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan21", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)

        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad10", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)
        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad15", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)
        GrdB2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad21", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_2)
    End Sub

    ''' <summary>
    ''' Marks soft-deleted items: rows whose IsSmazano is 1 get the shared "Odebrano" appearance,
    ''' which is struck-through italic crimson text.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdB2.InitializeRow

        ' The appearance is created on the first row that is initialized and reused afterwards, so
        ' it is added to the layout only once.
        If GrdB2.DisplayLayout.Appearances.Exists("Odebrano") = False Then
            Dim StatusCommentChanged As New Appearance("Odebrano")
            StatusCommentChanged.FontData.Strikeout = DefaultableBoolean.True
            StatusCommentChanged.FontData.Italic = DefaultableBoolean.True
            StatusCommentChanged.ForeColor = Color.Crimson
            GrdB2.DisplayLayout.Appearances.Add(StatusCommentChanged)
        End If


        ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so only a stored
        ' 1 strikes the row. GetViewQuery lists items whatever their IsSmazano, so deleted items
        ' stay visible.
        If Val(e.Row.Cells("IsSmazano").Value & "") = 1 Then
            e.Row.Appearance = GrdB2.DisplayLayout.Appearances("Odebrano")

        End If

    End Sub

    ''' <summary>
    ''' A search from the caption control reloads the grid through Nacist.
    ''' </summary>
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. The editing actions write row by row and reload once
    ''' afterwards, so the grid shows the stored state.
    ''' </summary>
    Private Sub TMB2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMB2.ToolClick

        Select Case e.Tool.Key

            Case "Aktualizovat"
                Nacist()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdB2)

            Case "Edit"
                ' Opens only the first selected row; with nothing selected, nothing is opened.
                If GrdB2.Selected.Rows.Count > 0 Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(GrdB2.Selected.Rows(0).Cells("ID_Doklad").Value)))
                End If

            ' Lets the user pick an entry and stores its ID in IsPomer of every selected item.
            ' Cancel returns before anything is written or reloaded.
            Case "setPomer"
                Dim pomerList As New frmListPomer(-1)
                Dim ipomer As Integer

                If pomerList.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ipomer = pomerList.iIDSelected
                Else
                    Exit Sub
                End If


                ' Each update runs on its own: a failing row is reported inside SetPomer, the loop
                ' goes on, and "Hotovo" is still shown. With no row selected, nothing is written
                ' but the grid still reloads.
                For i As Integer = 0 To Me.GrdB2.Selected.Rows.Count - 1
                    SetPomer(Me.GrdB2.Selected.Rows(i).Cells("ID").Value, ipomer)
                Next

                Nacist()

                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")


            ' Same flow as setPomer, writing the chosen ID into IsZDPH.
            Case "ZDPH"
                Dim ZDPHList As New frmListZDph(-1)
                Dim iIDZDPH As Integer

                If ZDPHList.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    iIDZDPH = ZDPHList.iIDSelected
                Else
                    Exit Sub
                End If


                For i As Integer = 0 To Me.GrdB2.Selected.Rows.Count - 1
                    SetZDPH(Me.GrdB2.Selected.Rows(i).Cells("ID").Value, iIDZDPH)
                Next

                Nacist()

                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdB2)

            ' Sets IsSmazano to 1 on each selected item and keeps the row; UnDelete below sets it
            ' back to 0.
            Case "Delete"

                For i As Integer = 0 To Me.GrdB2.Selected.Rows.Count - 1
                    Delete(Me.GrdB2.Selected.Rows(i).Cells("ID").Value, 1)
                Next

                Nacist()

            Case "UnDelete"

                For i As Integer = 0 To Me.GrdB2.Selected.Rows.Count - 1
                    Delete(Me.GrdB2.Selected.Rows(i).Cells("ID").Value, 0)

                Next

                Nacist()

            ' Renumbers every row, 1-based, in the order of the grid's Rows collection: the third
            ' row gets Poradi 3. GetViewQuery sorts by Poradi, so the reload keeps that order.
            Case "UlozitPoradi"

                For i As Integer = 0 To Me.GrdB2.Rows.Count - 1
                    UlozPoradi(Me.GrdB2.Rows(i).Cells("ID").Value, i + 1)

                Next

                Nacist()

        End Select


    End Sub


    ''' <summary>
    ''' Executes everything queued in Batch as one command text, reporting any error and returning
    ''' False. In both cases the Finally closes the command and empties Batch, so failed statements
    ''' are not retried.
    ''' </summary>
    Public Function CommitAndClear() As Boolean
        Dim cmd As New Core.IxlezaSQLCommand
        Try
            ' An empty batch skips execution and still returns True.
            If Batch.Length > 0 Then

                cmd.CommandText = Batch.ToString
                ' The command timeout is 10 seconds.
                cmd.CommandTimeout = 10
                cmd.ExecuteNonQuery(Core.IxlezaSQLCommand.enumDatabases.CommonDB)
            End If
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return False
        Finally
            'the connection gets closed if possible.
            Database.Close(cmd)
            ClearBatch()
        End Try


    End Function

    ''' <summary>
    ''' Resets the text and the counter together; a stale counter would make the next flush trigger
    ''' early.
    ''' </summary>
    Public Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0
    End Sub

    ''' <summary>
    ''' Sets IsPomer of one UCTO_Kontrolni_Hlaseni_Polozka row. Errors are reported and swallowed,
    ''' so callers looping over rows continue.
    ''' </summary>
    Private Sub SetPomer(ByVal ID As Integer, ByVal IdPomer As Integer)

        Try
            ' provedem aktualizaci

            Dim cmdU As New SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                       " set  IsPomer =  @IdPomer" & _
                                       " where id = @ID" _
                                        , Database.Connection)
            cmdU.Parameters.AddWithValue("@IdPomer", IdPomer)
            cmdU.Parameters.AddWithValue("@ID", ID)
            cmdU.ExecuteNonQuery()
            Database.Close(cmdU)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern as SetPomer, for the IsZDPH column.
    ''' </summary>
    Private Sub SetZDPH(ByVal ID As Integer, ByVal IdZDPH As Integer)

        Try
            ' provedem aktualizaci

            Dim cmdU As New SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                       " set  IsZDPH =  @IdZDPH" & _
                                       " where id = @ID" _
                                        , Database.Connection)
            cmdU.Parameters.AddWithValue("@IdZDPH", IdZDPH)
            cmdU.Parameters.AddWithValue("@ID", ID)
            cmdU.ExecuteNonQuery()
            Database.Close(cmdU)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the soft-delete flag; ToolClick passes 1 for Delete and 0 for UnDelete, and the row
    ''' is kept either way.
    ''' </summary>
    Private Sub Delete(ByVal ID As Integer, ByVal smazano As Integer)

        Try
            ' provedem aktualizaci

            Dim cmdU As New SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                       " set  IsSmazano = @Smazano  where id = @ID" _
                                        , Database.Connection)
            cmdU.Parameters.AddWithValue("@Smazano", smazano)
            cmdU.Parameters.AddWithValue("@ID", ID)
            cmdU.ExecuteNonQuery()
            Database.Close(cmdU)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Stores one item's display position; UlozitPoradi supplies consecutive numbers starting at 1.
    ''' </summary>
    Private Sub UlozPoradi(ByVal ID As Integer, ByVal Poradi As Integer)

        Try
            ' provedem aktualizaci

            Dim cmdU As New SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka  " & _
                                       " set  Poradi = @Poradi  where id = @ID" _
                                        , Database.Connection)
            cmdU.Parameters.AddWithValue("@Poradi", Poradi)
            cmdU.Parameters.AddWithValue("@ID", ID)
            cmdU.ExecuteNonQuery()
            Database.Close(cmdU)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
End Class
