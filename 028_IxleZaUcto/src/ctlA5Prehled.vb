' A user control that lists the documents recorded under section 5 of one report record,
' identified by IDKh, with each document's base and tax amounts for rates 21, 15 and 10.
' GetViewQuery builds the SQL, and Nacist passes it through the caption's search filter and loads
' it into GrdA5. Nacist runs on a caption search or the "Aktualizovat" tool, and IDKh must be set
' before it runs. When the grid builds its layout, the columns are reordered, captioned, formatted
' and summed. The toolbar can also export the grid or open the first selected document by its
' hidden ID_Doklad.
Imports System.Windows.Forms
Imports System.Drawing
Imports Core.NETCore.UI
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Exporting
Imports Core.Enums

Public Class ctlA5Prehled
#Region "Declares"
    ''' <summary>
    ''' Holds the most recent query text; GetViewQuery overwrites it on every call.
    ''' </summary>
    Private qryA5Prehled As String = ""
    ''' <summary>
    ''' Defaults to 0; GetViewQuery concatenates it straight into the WHERE clause as an integer.
    ''' </summary>
    Private iIDKh As Integer
#End Region
#Region "Events"
    Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)
#End Region
#Region "Properties"
    Public Property IDKh() As Integer
        Get
            Return iIDKh
        End Get
        Set(ByVal value As Integer)
            iIDKh = value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' After the designer setup, registers Cislo_Dokladu as a searchable column so the caption's
    ''' search text can filter on document number.
    ''' </summary>
    Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", True)
    End Sub
#End Region
#Region "Methods"
    Public Sub Nacist()
        Try
           ' Exceptions raised while building the query or starting the load go to ErrorHandler
           ' instead of propagating, so the search and toolbar handlers that call this never see
           ' them.
           GrdA5.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, Me.ParentForm)
        Catch Err As Exception
            ErrorHandler.HandleErr(Err, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Public Function GetViewQuery() As String
        ' Each rate gets its own left join on a DOKLADY_DPH subquery filtered by Sazba, so a rate
        ' the document lacks yields NULL, which isnull turns into 0. Example: a document with one
        ' rate-21 row of base 1000 and tax 210 gives Zaklad21 = 1000 and Dan21 = 210, and zeros
        ' for the other four amounts. Two DPH rows at the same rate would duplicate the document's
        ' row. Datum takes Datum_Prijeti and falls back to d.Datum_ZdanPlneni when it is NULL. The
        ' inner join to Doklady drops report items that have no matching document.
        qryA5Prehled = "select " & vbLf & _
                "d.ID as ID_Doklad, " & vbLf & _
                "k.NazevFirmy, " & vbLf & _
                "d.Cislo_Dokladu, " & vbLf & _
                "isnull(Datum_Prijeti,d.Datum_ZdanPlneni) as Datum, " & vbLf & _
                "isnull(DPH10.Zaklad,0.0) as Zaklad10, " & vbLf & _
                "isnull(DPH15.Zaklad,0.0) as Zaklad15, " & vbLf & _
                "isnull(DPH21.Zaklad,0.0) as Zaklad21, " & vbLf & _
                "isnull(DPH10.Dan,0.0) as Dan10, " & vbLf & _
                "isnull(DPH15.Dan,0.0) as Dan15, " & vbLf & _
                "isnull(DPH21.Dan,0) as Dan21 " & vbLf & _
                "from UCTO_Kontrolni_Hlaseni_Polozka kh" & vbLf & _
                "join Doklady d on d.ID = kh.ID_Dokladu" & vbLf & _
                "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
                "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
                "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce =" & 5

        Return qryA5Prehled
    End Function
#End Region
#Region "GridEvents"
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdA5.InitializeLayout
        ' A click on any cell selects the whole row, and Extended allows several rows at once,
        ' though the Edit tool only uses the first one.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        ' Two header lines are needed for the two-line captions built with vbCrLf below.
        e.Layout.Bands(0).ColHeaderLines = 2
    
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' The column is hidden but stays in each row, because the Edit tool reads the document ID
        ' from it.
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True

        ' The visible order puts rate 21 first and rate 10 last, the reverse of the order in the
        ' query.
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 9

        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbCrLf & "daňového dokladu"

        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbCrLf & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbCrLf & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbCrLf & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Odběratel"


        ' Shows the date as day.month.year with a four-digit year.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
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
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"
        ' Colours alternate by rate: rates 21 and 10 use PeachPuff and rate 15 uses Gainsboro, so
        ' neighbouring rate pairs stay distinguishable.
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = Color.PeachPuff

        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = Color.Gainsboro

        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = Color.PeachPuff

        ' Footer sums cover all six amount columns but are shown without decimals, while the cells
        ' use two.
        GrdA5.SummariesAdd(SummaryType.Sum, "Dan10", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)
        GrdA5.SummariesAdd(SummaryType.Sum, "Dan15", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)
        GrdA5.SummariesAdd(SummaryType.Sum, "Dan21", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)
        GrdA5.SummariesAdd(SummaryType.Sum, "Zaklad10", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)
        GrdA5.SummariesAdd(SummaryType.Sum, "Zaklad21", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)
        GrdA5.SummariesAdd(SummaryType.Sum, "Zaklad15", Core.IxleZaGrid.SummaryField.SummaryFormat.NoDecimals)

    End Sub
#End Region
#Region "CaptionEvents"
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        ' A new search re-runs the whole query with the current filter and IDKh.
        Nacist()
    End Sub
#End Region
#Region "ToolbarsEvents"
    Private Sub TMA5Prehled_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMA5Prehled.ToolClick
        ' Keys must match the toolbar's tool keys exactly; any other key is ignored.
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                DataExporter.ExportGrid(GrdA5)
            Case "Edit"
                ' With no selection nothing happens. With several rows selected, only the first is
                ' opened, after Val and CInt turn its ID_Doklad into an integer.
                If GrdA5.Selected.Rows.Count > 0 Then
                    Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(CInt(Val(GrdA5.Selected.Rows(0).Cells("ID_Doklad").Value)))
                End If
        End Select
    End Sub
#End Region
End Class
