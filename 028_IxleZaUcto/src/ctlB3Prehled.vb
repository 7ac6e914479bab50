' Shows the rows of one UCTO_Kontrolni_Hlaseni record that belong to section 8, with each
' document's tax bases and taxes split by VAT rate (21, 15 and 10) and summed in grid footers. A
' caller sets IDKh and then calls Nacist. Nacist asks GetViewQuery for the SQL, which first reads
' the record's month and year and then builds the grid query around them, and loads the grid
' asynchronously. When the grid's layout is initialized, Grd_InitializeLayout orders, captions,
' formats and totals the columns by their query aliases. The search box and the toolbar both
' reload through Nacist, and the Edit tool opens the first selected document.
Imports Ixleza.Controls
Imports Core
Imports Core.DataSource
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.Enums
Imports Infragistics.Win.UltraWinGrid

Public Class ctlB3Prehled

    Public Event Prerazeni(ByVal ID_Doklad As Int32, ByVal sekce As Sekce)
    ''' <summary>
    ''' Holds the header lookup query first and then the full grid query, and is overwritten on
    ''' every GetViewQuery call.
    ''' </summary>
    Private qryB3Prehled As String = ""
    ''' <summary>
    ''' Id of the UCTO_Kontrolni_Hlaseni row. Both queries filter on it, so it must be set before
    ''' Nacist; the default is 0.
    ''' </summary>
    Private iIDKh As Integer
    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte jakékoli inicializační kód po volání InitializeComponent().

        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", True)
    End Sub

    Public Property IDKh() As Integer
        Get
            Return iIDKh
        End Get
        Set(ByVal value As Integer)
            iIDKh = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the query synchronously on Database.Connection, passes it through
    ''' IxlezaCaptionNV.SQL_GetTextQry together with the registered search column, and starts the
    ''' async grid load. Errors from the header lookup are caught here too.
    ''' </summary>
    Public Sub Nacist()

        Try
            GrdB3Prehled.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, Me.ParentForm)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Works in two steps: it reads Mesic and Rok of the header record, then embeds them and IDKh
    ''' into the grid query.
    ''' </summary>
    Public Function GetViewQuery() As String
        Dim mesic As Integer = 0
        Dim Rok As Integer = 0
        qryB3Prehled = "select Mesic,Rok from UCTO_Kontrolni_Hlaseni where id = " & IDKh
        Dim cmdHeader As SqlCommand = New SqlCommand()
        cmdHeader.Connection = Database.Connection

        Dim cmd As SqlCommand = New SqlCommand(qryB3Prehled, Database.Connection)

        Using rdrHeader As SqlDataReader = cmd.ExecuteReader()
            ' Read's result is not checked. If no header row matches IDKh, the column access below
            ' throws, and Nacist's handler reports it.
            rdrHeader.Read()

            ' Late-bound conversion of the reader values to Integer.
            mesic = rdrHeader("Mesic")
            Rok = rdrHeader("Rok")
            rdrHeader.Close()
        End Using

        ' Takes the section 8 items of the record and joins each document to its contact. Three
        ' subqueries sum DOKLADY_Polozky lines per document for DPHSazba 21, 15 and 10. ZALOHY
        ' adds DOKLADY_Zalohy_DPHDoklady rows whose total is under 10000 and whose Datum falls in
        ' the header's month and year. isnull turns a missing side into 0. For example, 21% lines
        ' of 1000 base and 210 tax with no ZALOHY match give Zaklad21 1000 and Dan21 210. Type-14
        ' documents take both numbers from ZALOHY.Cislo. The aliases must match the column names
        ' used in Grd_InitializeLayout.
        qryB3Prehled = "select 
d.ID as ID_Doklad, 
k.NazevFirmy, 
case
when d.ID_DruhDokladu = 14 then ZALOHY.Cislo 
else d.Cislo_Dokladu 
end as Cislo_Dokladu, 
case 
when d.ID_DruhDokladu = 14 then ZALOHY.Cislo
else d.Cislo_Interni
end as Cislo_Interni,
d.Datum_Prijeti as DPPD,  
REPLACE(k.DIC,' ','') as DIC, 
(isnull(DPH10.Zaklad,0)+ isnull(ZALOHY.O_Castka_Zaklad,0)) as Zaklad10, 
(isnull(DPH15.Zaklad,0)+ isnull(ZALOHY.S_Castka_Zaklad,0)) as Zaklad15, 
(isnull(DPH21.Zaklad,0)+ isnull(ZALOHY.Z_Castka_Zaklad,0)) as Zaklad21, 
(isnull(DPH10.dan,0)+ isnull(ZALOHY.O_Castka_DPH,0)) as Dan10, 
(isnull(DPH15.dan,0)+ isnull(ZALOHY.S_Castka_DPH,0)) as Dan15, 
(isnull(DPH21.dan,0)+ isnull(ZALOHY.Z_Castka_DPH,0)) as Dan21 
from UCTO_Kontrolni_Hlaseni_Polozka kh
join doklady d on d.ID = kh.ID_Dokladu
left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt 
left join a_Ciselnik on a_Ciselnik.ID  = k.Stat
left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat 
left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina 
left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad 
left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH)  as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad 
left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad 
left join (select * from DOKLADY_Zalohy_DPHDoklady where (O_Castka_Celkem + S_Castka_Celkem + Z_Castka_Celkem) < 10000 and Year(Datum) = " & Rok & " and Month(Datum) = " & mesic & "  ) ZALOHY on d.ID = ZALOHY.ID_Zaloha
where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce =" & 8

        Return qryB3Prehled
    End Function

    ''' <summary>
    ''' Columns are looked up by their alias strings, so renaming an alias in GetViewQuery makes
    ''' these lookups fail.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdB3Prehled.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Extended selection allows several rows, but Edit uses only the first selected one.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        ' Two header lines leave room for the captions that are split with vbNewLine.
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' ID_Doklad stays visible but gets no VisiblePosition, so only the columns below are
        ' ordered explicitly.
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = False

        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("DPPD").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 10

        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbNewLine & "daňového dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Interní číslo"
        e.Layout.Bands(0).Columns("DPPD").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Dodavatel"

        e.Layout.Bands(0).Columns("DPPD").Format = "dd.MM.yyyy"
        ' The spaces in this format are literal characters between the digit placeholders, so
        ' amounts show space-separated digit groups with two decimals.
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

        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Name = "Arial"

        'Částka 1
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = System.Drawing.Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = System.Drawing.Color.PeachPuff

        'Částka 2
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = System.Drawing.Color.Gainsboro
        ' The alternating colours pair each base with its tax column and set the 15 rate apart
        ' from 21 and 10.
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = System.Drawing.Color.Gainsboro

        'Částka 3
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = System.Drawing.Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = System.Drawing.Color.PeachPuff
        ' Adds sum footers for all six amount columns in the Mena summary format.
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Dan10", IxleZaGrid.SummaryField.SummaryFormat.Mena)
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Dan15", IxleZaGrid.SummaryField.SummaryFormat.Mena)
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Dan21", IxleZaGrid.SummaryField.SummaryFormat.Mena)
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Zaklad10", IxleZaGrid.SummaryField.SummaryFormat.Mena)
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Zaklad21", IxleZaGrid.SummaryField.SummaryFormat.Mena)
        GrdB3Prehled.SummariesAdd(SummaryType.Sum, "Zaklad15", IxleZaGrid.SummaryField.SummaryFormat.Mena)
    End Sub

    ''' <summary>
    ''' The search reloads through Nacist, so the search text reaches the query through
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Call Nacist()
    End Sub


    Private Sub TMB3Prehled_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMB3Prehled.ToolClick
        ' The keys must match the tool keys of TMB3Prehled; any other key does nothing.
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Call Nacist()

            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Me.GrdB3Prehled)

            Case "Edit"
                If GrdB3Prehled.Selected.Rows.Count > 0 Then
                    ' Val turns the ID_Doklad cell, which is d.ID from the query, into the number
                    ' passed to Open. Nothing happens when no row is selected.
                    Doklady.Prijate.Doklad.GetNew.Open(Val(GrdB3Prehled.Selected.Rows(0).Cells("ID_Doklad").Value))
                End If

        End Select
    End Sub

End Class
