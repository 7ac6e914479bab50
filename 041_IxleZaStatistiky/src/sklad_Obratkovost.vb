' Loads a stock-turnover grid for the warehouse of the current session and lets the user either
' browse it or edit reorder limits and order quantities in place. Nacist builds one SQL statement
' from the session warehouse and the caption's date range, passes it through the caption and
' starts an asynchronous grid load. The load start and end events lock and unlock the controls and
' maintain the Loaded flag, which InitializeRow uses to hide every row's save button during a
' load. The isEditMinMax state button chooses between two modes: a read-only mode with row
' selection, and an edit mode where Minimum_MJ, Maximum_MJ and Objednat are editable. In edit mode
' the per-row save button writes the card's minimum and maximum, and CreateOrder turns every row
' with an Objednat value into one supplier order. SetTlacitka runs after mouse, key and load
' events to keep the toolbar tools in step with the current selection and mode.
Imports Ixleza.Controls
Imports Core
Imports Core.IBase
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Constants

Public Class sklad_Obratkovost

    ''' <summary>
    ''' Passed as both name arguments to HaveAccess and ShowAdvancedManagement for the Export and
    ''' Restrictions tools.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SKLAD - Obrátkovost zboží"
        End Get
    End Property

    ''' <summary>
    ''' Identifier handed to the advanced access checks and to the restrictions dialog; changing it
    ''' makes those calls refer to a different identifier.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "4A69CFEA-838C-11DF-825C-0602DFD72085"
        End Get
    End Property

    ''' <summary>
    ''' False from the start of Nacist until OnAsyncLoadEnd. While it is False, InitializeRow hides
    ''' the SaveButton on each row it sees, so freshly loaded rows start with no visible button and
    ''' only CellChange reveals one.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Sets the caption's default range to the value FiveLastMonth and registers the Datum column
    ''' under a display label; the range is read back later through DateFrom and DateTo when Nacist
    ''' builds the query.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.FiveLastMonth
        IxlezaCaption1.AddDateColumn("Datum výdeje", "Datum")

    End Sub

    ''' <summary>
    ''' Builds the whole statement as one string and starts the asynchronous load; it returns before
    ''' any data arrive. The session warehouse ID and both caption dates are concatenated into the
    ''' text on each call, so every search reflects the caption's current range and the current
    ''' session. The output column ProdejniCenaCelkem is the sum of Cena_MJ_PoSleve divided by the
    ''' sum of Mnozstvi_Vydej, e.g. 220 / 4 = 55, and it is 0 when nothing was issued, which avoids
    ''' a division by zero.
    ''' </summary>
    Private Sub Nacist()
        Try
            ' Reset before the new load starts, so rows created by this load get a hidden save
            ' button in InitializeRow.
            Loaded = False
            ' Rows are every card of the session warehouse, inner-joined to its level-2 product
            ' and that product's level-1 parent, so a card lacking either level is dropped. Pohyby
            ' sums issued quantity and counts joined items per card for movement kind 2 on
            ' non-cancelled documents in the range; PohybySkupina gives the same totals across the
            ' whole parent group; SkladovaSkupina sums MJ_FIFO, minimum and maximum over the
            ' group's cards without any date filter. PosledniNakup takes the highest item ID of
            ' kind 1 per card and reads that item's purchase price. Null seasonal limits and
            ' reservations become 0.
            Dim qry As String = "  " & vbNewLine & _
                             "SELECT         Skupiny.ID AS ID_Skupina, " & vbNewLine & _
                             "               Produkty.ID AS ID_Produkt, " & vbNewLine & _
                             "               SKLAD_Karty.ID as ID_SkladKarta, " & vbNewLine & _
                             "               Produkty.ID_Dodavatel, " & vbNewLine & _
                             "               Produkty.Kod_Zbozi AS KodProduktu ,  " & vbNewLine & _
                             "               Skupiny.Kod_Zbozi AS KodSkupiny ,  " & vbNewLine & _
                             "               Skupiny.TecDoc_BrandName AS Znacka ,  " & vbNewLine & _
                             "               SYSTEM_Kontakty.JeDodavatel_Zkratka as ZkratkaDodavatele, " & vbNewLine & _
                             "               Pohyby.PocetPohybu, " & vbNewLine & _
                             "               Pohyby.ProdaneMJCelkem, " & vbNewLine & _
                             "               PohybySkupina.PocetPohybu as PocetPohybuSkupina , " & vbNewLine & _
                             "               PohybySkupina.ProdaneMJCelkem as ProdaneMJCelkemSkupina , " & vbNewLine & _
                             "               CASE WHEN Pohyby.ProdaneMJCelkem > 0 THEN Pohyby.ProdejniCenaCelkem / Pohyby.ProdaneMJCelkem ELSE 0 END as ProdejniCenaCelkem, " & vbNewLine & _
                             "               PosledniNakupCena.PosledniNC as PosledniNakupniCena, " & vbNewLine & _
                             "               SKLAD_Karty.Minimum_MJ ," & vbNewLine & _
                             "               SKLAD_Karty.Maximum_MJ ," & vbNewLine & _
                             "               SKLAD_Karty.MJ_FIFO as Zustatek ," & vbNewLine & _
                             "               isnull(SKLAD_Karty.MJ_Rezervace,0.0) as MJ_Rezervace ," & vbNewLine & _
                             "               isnull(dbo.v_SKLAD_MinMax_Group_Season.MJ_Min,0.0) as Minimum_MJSkupina ," & vbNewLine & _
                             "               isnull(dbo.v_SKLAD_MinMax_Group_Season.MJ_Max,0.0) as Maximum_MJSkupina ," & vbNewLine & _
                             "               SkladovaSkupina.Zustatek as ZustatekSkupina  ," & vbNewLine & _
                             "               '' as Sortiment, " & vbNewLine & _
                             "               SKLAD_CIS_Nazvy.Nazev AS Nazev,  " & vbNewLine & _
                             "               " & vbNewLine & _
                             "               'Ulozit' as SaveButton, " & vbNewLine & _
                             vbTab & vbTab & vbTab & "    convert(decimal (18,2), Null) as Objednat  " & vbNewLine & _
                             "" & vbNewLine & _
                             "               " & vbNewLine & _
                             "FROM           (SELECT * FROM SKLAD_Karty With (nolock) where ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_KArty " & vbNewLine & _
                             "               JOIN " & vbNewLine & _
                             "               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=2) Produkty " & vbNewLine & _
                             "               ON SKLAD_Karty.ID_Produkt = Produkty.ID " & vbNewLine & _
                             "               JOIN " & vbNewLine & _
                             "               (SELECT * FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=1) Skupiny " & vbNewLine & _
                             "               ON Produkty.ID_Parent = Skupiny.ID " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               SKLAD_CIS_Nazvy with (nolock)  ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               SYSTEM_Kontakty  with (nolock) ON Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               (SELECT     Count(Vydejky.ID) as PocetPohybu , " & vbNewLine & _
                             "                           DOKLADY_Polozky.ID_SkladKarta, " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Mnozstvi_Vydej) as ProdaneMJCelkem, " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Cena_MJ_Nakupni) as NakupniCenaCelkem , " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Cena_MJ_PoSleve) as ProdejniCenaCelkem " & vbNewLine & _
                             "               FROM        (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE ID_DruhPohybu = " & 2 & ") DOKLADY_Polozky " & vbNewLine & _
                             "                           JOIN " & vbNewLine & _
                             "                           (SELECT ID FROM DOKLADY_Prijemky with (nolock) WHERE Datum>='" & Format(IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' AND ISNULL(DOKLADY_Prijemky.Je_Storno, 0)=0 ) Vydejky " & vbNewLine & _
                             "                           ON DOKLADY_Polozky.ID_Prijemka = Vydejky.ID " & vbNewLine & _
                             "               GROUP BY    DOKLADY_Polozky.ID_SkladKarta " & vbNewLine & _
                             "               ) Pohyby ON SKLAD_Karty.ID=Pohyby.ID_SkladKarta " & vbNewLine & _
                             "           " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               (SELECT     Count(Vydejky.ID) as PocetPohybu , " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Mnozstvi_Vydej) as ProdaneMJCelkem, " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Cena_MJ_Nakupni) as NakupniCenaCelkem , " & vbNewLine & _
                             "                           sum(DOKLADY_Polozky.Cena_MJ_PoSleve) as ProdejniCenaCelkem, " & vbNewLine & _
                             "                           Produkty.ID_Parent as ID_Skupina " & vbNewLine & _
                             "               FROM        (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE ID_DruhPohybu = " & 2 & ") DOKLADY_Polozky " & vbNewLine & _
                             "                           JOIN " & vbNewLine & _
                             "                           (SELECT ID FROM DOKLADY_Prijemky with (nolock) WHERE Datum>='" & Format(IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' AND ISNULL(DOKLADY_Prijemky.Je_Storno, 0)=0 ) Vydejky " & vbNewLine & _
                             "                           ON DOKLADY_Polozky.ID_Prijemka = Vydejky.ID " & vbNewLine & _
                             "                           JOIN " & vbNewLine & _
                             "                           (SELECT * FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty " & vbNewLine & _
                             "                           ON DOKLADY_Polozky.ID_SkladKarta=SKLAD_Karty.ID " & vbNewLine & _
                             "                           JOIN " & vbNewLine & _
                             "                           (SELECT  ID, ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & vbNewLine & _
                             "                           ON Produkty.ID=SKLAD_Karty.ID_Produkt " & vbNewLine & _
                             "               GROUP BY    Produkty.ID_Parent " & vbNewLine & _
                             "               ) PohybySkupina ON Skupiny.ID=PohybySkupina.ID_Skupina " & vbNewLine & _
                             "           " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               (SELECT     Produkty.ID_Parent as ID_Skupina, " & vbNewLine & _
                             "                           Sum(MJ_FIFO) as Zustatek , " & vbNewLine & _
                             "                           Sum(Minimum_MJ) as Minimum_MJ, " & vbNewLine & _
                             "                           sum(Maximum_MJ) as Maximum_MJ " & vbNewLine & _
                             "               FROM        (SELECT * FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty " & vbNewLine & _
                             "                           JOIN " & vbNewLine & _
                             "                           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & vbNewLine & _
                             "                           ON SKLAD_Karty.ID_Produkt=Produkty.ID " & vbNewLine & _
                             "               GROUP BY    Produkty.ID_Parent " & vbNewLine & _
                             "               ) SkladovaSkupina ON Skupiny.ID=SkladovaSkupina.ID_Skupina " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               (SELECT Max(ID) as ID, ID_SkladKarta FROM (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE ID_DruhPohybu=" & 1 & ") DOKLADY_Polozky GROUP BY ID_SkladKarta)  PosledniNakup " & vbNewLine & _
                             "               ON SKLAD_Karty.ID=PosledniNakup.ID_SkladKarta " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               (SELECT ID, Cena_MJ_Nakupni as PosledniNC FROM DOKLADY_Polozky with (nolock) ) PosledniNakupCena  " & vbNewLine & _
                             "               ON PosledniNakup.ID=PosledniNakupCena.ID " & vbNewLine & _
                             "               LEFT JOIN " & vbNewLine & _
                             "               dbo.v_SKLAD_MinMax_Group_Season  " & vbNewLine & _
                             "               ON dbo.v_SKLAD_MinMax_Group_Season.ID_Skupina = Skupiny.ID AND dbo.v_SKLAD_MinMax_Group_Season.ID_Sklad =" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

            ' The text handed to the grid is whatever SQL_GetTextQry returns for the built
            ' statement, not the statement itself.
            qry = IxlezaCaption1.SQL_GetTextQry(qry)
            ' Loads the grid asynchronously with the parent form cast to IForm; OnAsyncLoadStart
            ' and OnAsyncLoadEnd bracket this load.
            Grd.LoadDataAsync(qry, True, CType(Me.ParentForm, IForm))
        Catch ex As Exception
            ' Only errors raised while building the text or starting the load reach this handler.
            ' On that path Loaded stays False.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the caption and toolbar for the duration of the load, so neither a second search
    ''' nor a toolbar action can run against a grid that is still filling.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the controls and recomputes the tool states for the new selection. Loaded is set
    ''' last, so rows initialised during the load keep their hidden save buttons; rows initialised
    ''' after this point keep whatever visibility they already have.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        SetTlacitka()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the card ID and the current minimum and maximum from the clicked cell's row, whichever
    ''' column raised the event. It writes them through SetMinimumMaximum with change-history source
    ''' value 0, then hides the row's save button until the next edit of a limit.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Dim ID_SkladKarta As Integer = CType(e.Cell.Row.Cells("ID_SkladKarta").Value, Integer)
        Dim Minimum_MJ As Double = CType(e.Cell.Row.Cells("Minimum_MJ").Value, Double)
        Dim Maximum_MJ As Double = CType(e.Cell.Row.Cells("Maximum_MJ").Value, Double)
        NETCore.Warehouse.SkladoveKarty.Karta.SetMinimumMaximum(ID_SkladKarta, Minimum_MJ, Maximum_MJ, CType(0, NETCore.GlobalEnums.ChangeHistorySourceType))
        e.Cell.Row.Cells("SaveButton").Hidden = True
    End Sub

    ''' <summary>
    ''' Shows the row's save button when the edit is in the Minimum_MJ or Maximum_MJ cell of that
    ''' row. Edits to Objednat do not reveal it, because that value is only read by CreateOrder. Or
    ''' evaluates both Activated checks, and any error is shown in a translated message box.
    ''' </summary>
    Private Sub Grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        Try
            If e.Cell.Row.Cells("Minimum_MJ").Activated Or e.Cell.Row.Cells("Maximum_MJ").Activated Then
                e.Cell.Row.Cells("SaveButton").Hidden = False
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' While a load is running, every row's save button is hidden. After the load, visibility is
    ''' left unchanged, so a button revealed by CellChange stays visible when the row is initialised
    ''' again. The white background is reapplied on every call.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If Not Loaded Then
            e.Row.Cells("SaveButton").Hidden = True
        End If

        e.Row.Cells("SaveButton").Appearance.BackColor = System.Drawing.Color.White

    End Sub

    ''' <summary>
    ''' Configures the grid according to the isEditMinMax button at the moment the layout is
    ''' initialised. The ToolClick handler reloads the grid when that button is clicked, so the
    ''' layout is rebuilt for the new mode rather than restyled in place.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        If CType(UltraToolbarsManager1.Tools("isEditMinMax"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then

            ' First every column is locked to no-edit with cell selection. The three editable
            ' columns are then reopened further down; reversing that order would lock them again.
            For Each _Column As Infragistics.Win.UltraWinGrid.UltraGridColumn In Grd.DisplayLayout.Bands(0).Columns
                _Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                _Column.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            Next

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            ' Alternate rows are kept white in edit mode, so that only the edit columns draw
            ' attention.
            e.Layout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.White

            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Bands(0).Columns("Minimum_MJ").Hidden = False
            e.Layout.Bands(0).Columns("Maximum_MJ").Hidden = False

            ' Editor for Objednat. It is Nullable, so clearing the cell returns it to DBNull,
            ' which CreateOrder treats as "do not order this row". The mask nnn allows at most
            ' three digits, e.g. 0 to 999, and #0 displays whole numbers.
            Dim Col_Min_MJ As New Infragistics.Win.UltraWinEditors.UltraNumericEditor

            With Col_Min_MJ
                .SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
                .FormatString = "#0"
                .MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskInput = "nnn"
                .Nullable = True
                .DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
            End With

            ' Objednat comes from the query as a null decimal(18,2) placeholder; here it becomes a
            ' visible, editable, bold, right-aligned column 110 pixels wide.
            e.Layout.Bands(0).Columns("Objednat").EditorComponent = Col_Min_MJ
            e.Layout.Bands(0).Columns("Objednat").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
            e.Layout.Bands(0).Columns("Objednat").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Layout.Bands(0).Columns("Objednat").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Bands(0).Columns("Objednat").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            e.Layout.Bands(0).Columns("Objednat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Objednat").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Objednat").Width = 110
            e.Layout.Bands(0).Columns("Objednat").Header.Caption = "Objednat (MJ)"
            e.Layout.Bands(0).Columns("Objednat").Hidden = False

            ' Same mask and format as the Objednat editor but without Nullable, for the card
            ' minimum.
            Dim Col_Min_MJEdit As New Infragistics.Win.UltraWinEditors.UltraNumericEditor

            With Col_Min_MJEdit
                .SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
                .FormatString = "#0"
                .MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskInput = "nnn"
                .DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
            End With

            ' Reopens Minimum_MJ for editing after the loop above locked every column.
            e.Layout.Bands(0).Columns("Minimum_MJ").EditorComponent = Col_Min_MJEdit
            e.Layout.Bands(0).Columns("Minimum_MJ").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
            e.Layout.Bands(0).Columns("Minimum_MJ").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Layout.Bands(0).Columns("Minimum_MJ").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Bands(0).Columns("Minimum_MJ").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Editor for the card maximum, configured like the minimum editor.
            Dim Col_Max_MJEdit As New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            With Col_Max_MJEdit
                .SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
                .FormatString = "#0"
                .MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                .MaskInput = "nnn"
                .DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
            End With

            e.Layout.Bands(0).Columns("Maximum_MJ").EditorComponent = Col_Max_MJEdit
            e.Layout.Bands(0).Columns("Maximum_MJ").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
            e.Layout.Bands(0).Columns("Maximum_MJ").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Layout.Bands(0).Columns("Maximum_MJ").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Bands(0).Columns("Maximum_MJ").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' SaveButton holds the literal text from the query; here it is drawn as a centred
            ' button with a save image, and clicking it raises ClickCellButton.
            e.Layout.Bands(0).Columns("SaveButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            e.Layout.Bands(0).Columns("SaveButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            e.Layout.Bands(0).Columns("SaveButton").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("SaveButton").CellAppearance.Image = My.Resources.save_blue_16

            ' The grid's DataSource must be a DataSet at this point. Making these three table
            ' columns writable lets the grid store the edited limits and order quantities back
            ' into the loaded table, where ClickCellButton and CreateOrder read them.
            CType(Grd.DataSource, DataSet).Tables(0).Columns("Minimum_MJ").ReadOnly = False
            CType(Grd.DataSource, DataSet).Tables(0).Columns("Maximum_MJ").ReadOnly = False
            CType(Grd.DataSource, DataSet).Tables(0).Columns("Objednat").ReadOnly = False
        Else
            ' Browse mode selects whole rows, with extended selection allowing several at once,
            ' and hides the three edit columns. The toolbar handler then works from Selected.Rows
            ' instead of Selected.Cells.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

            For Each _Column As Infragistics.Win.UltraWinGrid.UltraGridColumn In Grd.DisplayLayout.Bands(0).Columns
                _Column.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            Next

            e.Layout.Bands(0).Columns("Minimum_MJ").Hidden = True
            e.Layout.Bands(0).Columns("Maximum_MJ").Hidden = True
            e.Layout.Bands(0).Columns("Objednat").Hidden = True
        End If

        ' Two header lines match the captions below, each built from two localized strings joined
        ' by a newline.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Hides the first four columns by position, which are ID_Skupina, ID_Produkt,
        ' ID_SkladKarta and ID_Dodavatel in the SELECT order. Reordering the SELECT changes which
        ' columns disappear. They stay in the row cells, where the toolbar, save button and order
        ' code read them.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True

        ' Each caption is two localized strings stacked over the two header lines.
        e.Layout.Bands(0).Columns("KodSkupiny").Header.Caption = Translator.LocalizedString(166) & vbNewLine & Translator.LocalizedString(167)
        e.Layout.Bands(0).Columns("KodProduktu").Header.Caption = Translator.LocalizedString(168) & vbNewLine & Translator.LocalizedString(169)
        e.Layout.Bands(0).Columns("ZkratkaDodavatele").Header.Caption = Translator.LocalizedString(170) & vbNewLine & Translator.LocalizedString(171)
        e.Layout.Bands(0).Columns("PocetPohybu").Header.Caption = Translator.LocalizedString(172) & vbNewLine & Translator.LocalizedString(173)
        e.Layout.Bands(0).Columns("ProdaneMJCelkem").Header.Caption = Translator.LocalizedString(174) & vbNewLine & Translator.LocalizedString(175)
        e.Layout.Bands(0).Columns("ProdejniCenaCelkem").Header.Caption = Translator.LocalizedString(176) & vbNewLine & Translator.LocalizedString(177)
        e.Layout.Bands(0).Columns("PosledniNakupniCena").Header.Caption = Translator.LocalizedString(178) & vbNewLine & Translator.LocalizedString(179)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(180) & vbNewLine & Translator.LocalizedString(181)
        e.Layout.Bands(0).Columns("Minimum_MJ").Header.Caption = Translator.LocalizedString(182) & vbNewLine & Translator.LocalizedString(183)
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.Caption = Translator.LocalizedString(184) & vbNewLine & Translator.LocalizedString(185)
        e.Layout.Bands(0).Columns("Zustatek").Header.Caption = Translator.LocalizedString(186) & vbNewLine & Translator.LocalizedString(187)
        e.Layout.Bands(0).Columns("SaveButton").Header.Caption = ""
        e.Layout.Bands(0).Columns("Minimum_MJSkupina").Header.Caption = Translator.LocalizedString(188) & vbNewLine & Translator.LocalizedString(189)
        e.Layout.Bands(0).Columns("Maximum_MJSkupina").Header.Caption = Translator.LocalizedString(190) & vbNewLine & Translator.LocalizedString(191)
        e.Layout.Bands(0).Columns("ZustatekSkupina").Header.Caption = Translator.LocalizedString(192) & vbNewLine & Translator.LocalizedString(193)
        e.Layout.Bands(0).Columns("PocetPohybuSkupina").Header.Caption = Translator.LocalizedString(194) & vbNewLine & Translator.LocalizedString(195)
        e.Layout.Bands(0).Columns("ProdaneMJCelkemSkupina").Header.Caption = Translator.LocalizedString(196) & vbNewLine & Translator.LocalizedString(197)
        ' These two captions are literal text, not localized strings.
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Značka"
        e.Layout.Bands(0).Columns("MJ_Rezervace").Header.Caption = "Rezervace"

        e.Layout.Bands(0).Columns("KodSkupiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("KodProduktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ZkratkaDodavatele").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("PocetPohybu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ProdaneMJCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ProdejniCenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("PosledniNakupniCena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Rezervace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Minimum_MJSkupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Maximum_MJSkupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ZustatekSkupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("PocetPohybuSkupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("ProdaneMJCelkemSkupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' #0 shows whole numbers; # ### ##0.00 puts spaces between digit groups and keeps two
        ' decimals, e.g. 1234567.5 displays as 1 234 567.50.
        e.Layout.Bands(0).Columns("PocetPohybu").Format = "#0"
        e.Layout.Bands(0).Columns("ProdaneMJCelkem").Format = "#0"
        e.Layout.Bands(0).Columns("ProdejniCenaCelkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("PosledniNakupniCena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Minimum_MJ").Format = "#0"
        e.Layout.Bands(0).Columns("Maximum_MJ").Format = "#0"
        e.Layout.Bands(0).Columns("Zustatek").Format = "#0"
        e.Layout.Bands(0).Columns("MJ_Rezervace").Format = "#0"
        e.Layout.Bands(0).Columns("Minimum_MJSkupina").Format = "#0"
        e.Layout.Bands(0).Columns("Maximum_MJSkupina").Format = "#0"
        e.Layout.Bands(0).Columns("ZustatekSkupina").Format = "#0"
        e.Layout.Bands(0).Columns("PocetPohybuSkupina").Format = "#0"
        e.Layout.Bands(0).Columns("ProdaneMJCelkemSkupina").Format = "#0"

        e.Layout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Name = "Tahoma"

        ' Fixed column order: identification first, then movement figures, then the card's limits
        ' with Objednat, stock, reservation and save button, and finally the group totals.
        e.Layout.Bands(0).Columns("KodSkupiny").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("KodProduktu").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("ZkratkaDodavatele").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 5

        e.Layout.Bands(0).Columns("PocetPohybu").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("ProdaneMJCelkem").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("ProdejniCenaCelkem").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("PosledniNakupniCena").Header.VisiblePosition = 9

        e.Layout.Bands(0).Columns("Minimum_MJ").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Objednat").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Zustatek").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("MJ_Rezervace").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("SaveButton").Header.VisiblePosition = 15


        e.Layout.Bands(0).Columns("Minimum_MJSkupina").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Maximum_MJSkupina").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("ZustatekSkupina").Header.VisiblePosition = 18


        e.Layout.Bands(0).Columns("PocetPohybuSkupina").Header.VisiblePosition = 19
        e.Layout.Bands(0).Columns("ProdaneMJCelkemSkupina").Header.VisiblePosition = 20

        e.Layout.Bands(0).Columns("SaveButton").CellAppearance.BackColor = System.Drawing.Color.White

        ' Adds sum summaries for the issued quantity and the stock balance through the grid's
        ' SummariesAdd helper.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "ProdaneMJCelkem", 1)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zustatek", 1)

        '###############################
        'Layout
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_OBRATKOVOST_56445498")
        ' Columns are auto-sized after the saved layout has been applied. The save button width is
        ' set afterwards, so it stays at 50 pixels whatever the resize does.
        e.Layout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
        e.Layout.Bands(0).Columns("SaveButton").Width = 50
        '###############################
    End Sub

    ''' <summary>
    ''' isEditMinMax itself only reloads the grid. Every other tool works on the first selected
    ''' cell's row in edit mode, or on the first selected row in browse mode, and the two branches
    ''' differ only in that source and in CreateOrder.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        If e.Tool.Key <> "isEditMinMax" Then
            ' In edit mode selection is cell-based, so Selected.Rows does not give the row here;
            ' the row is taken from the first selected cell.
            If CType(UltraToolbarsManager1.Tools("isEditMinMax"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                If Grd.Selected.Cells.Count > 0 Then
                    Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grd.Selected.Cells(0).Row

                    Select Case e.Tool.Key
                        Case "Dodavatel"
                            ' Opens the related partner, product, group, card or stock-group
                            ' record, using IDs read from the hidden ID columns of the row.
                            NETCore.Partneri.Partner.GetNew.Open(CType(Row.Cells("ID_Dodavatel").Value, Integer), System.Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod.Name.ToString)
                        Case "Produkt"
                            NETCore.Produkty.Produkt.GetNew.Open(CType(Row.Cells("ID_Produkt").Value, Integer))
                        Case "Skupina"
                            NETCore.Produkty.Skupina.GetNew.Open(CType(Row.Cells("ID_Skupina").Value, Integer))
                        Case "SkladKarta"
                            NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CType(Row.Cells("ID_SkladKarta").Value, Integer))
                        Case "SkladSkupina"
                            NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CType(Row.Cells("ID_Skupina").Value, Integer))
                        Case "SkladInfo"
                            ' Passes the group ID, the session warehouse and the row's supplier to
                            ' the stock item info view.
                            Core.NETCore.BI.IUI.IFC.ShowUIStockItemInfo(CType(Row.Cells("ID_Skupina").Value, Integer), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CType(Row.Cells("ID_Dodavatel").Value, Integer), False)
                    End Select
                End If

                ' Export and Restrictions work without a selection and each first checks advanced
                ' access for this report's sGUID. CreateOrder is reachable only in edit mode,
                ' because only this branch handles it.
                Select Case e.Tool.Key
                    Case "Export"
                        If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub
                        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                    Case "Restrictions"
                        If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Print, sNAME, sNAME) Then Exit Sub
                        Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
                    Case "CreateOrder"
                        CreateOrder()
                End Select
            Else
                ' Browse mode: the first of possibly several selected rows is used for the
                ' record-opening tools.
                If Grd.Selected.Rows.Count > 0 Then
                    Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grd.Selected.Rows(0)

                    Select Case e.Tool.Key
                        Case "Dodavatel"
                            NETCore.Partneri.Partner.GetNew.Open(CType(Row.Cells("ID_Dodavatel").Value, Integer), System.Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod.Name.ToString)
                        Case "Produkt"
                            NETCore.Produkty.Produkt.GetNew.Open(CType(Row.Cells("ID_Produkt").Value, Integer))
                        Case "Skupina"
                            NETCore.Produkty.Skupina.GetNew.Open(CType(Row.Cells("ID_Skupina").Value, Integer))
                        Case "SkladKarta"
                            NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CType(Row.Cells("ID_SkladKarta").Value, Integer))
                        Case "SkladSkupina"
                            NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CType(Row.Cells("ID_Skupina").Value, Integer))
                        Case "SkladInfo"
                            Core.NETCore.BI.IUI.IFC.ShowUIStockItemInfo(CType(Row.Cells("ID_Skupina").Value, Integer), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CType(Row.Cells("ID_Dodavatel").Value, Integer), False)
                    End Select
                End If

                ' Same Export and Restrictions handling as in edit mode; CreateOrder has no case
                ' here.
                Select Case e.Tool.Key
                    Case "Export"
                        If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub
                        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                    Case "Restrictions"
                        If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Print, sNAME, sNAME) Then Exit Sub
                        Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
                End Select
            End If
        Else
            ' Toggling the mode reloads the grid so InitializeLayout runs again and reads the new
            ' Checked state.
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Double-click is wired to the grid but does nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

    End Sub

    ''' <summary>
    ''' Selection can change through the keyboard or the mouse, so each of these four events
    ''' recomputes the tool states.
    ''' </summary>
    Private Sub Grd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub Grd_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' In edit mode, each record tool is enabled only when its ID on the selected cell's row is
    ''' above 0. Val of the value concatenated with an empty string turns DBNull into 0, so a row
    ''' without a supplier disables Dodavatel. CreateOrder is disabled first and enabled again at
    ''' the end, so it ends up enabled in edit mode. In browse mode the five tools are enabled when
    ''' at least one row is selected and left as they are otherwise, while CreateOrder is disabled.
    ''' Errors are shown in a translated message box.
    ''' </summary>
    Private Sub SetTlacitka()

        Try
            If CType(UltraToolbarsManager1.Tools("isEditMinMax"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                If Grd.Selected.Cells.Count > 0 Then
                    Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grd.Selected.Cells(0).Row

                    UltraToolbarsManager1.Tools("CreateOrder").SharedProps.Enabled = False

                    If Val(Row.Cells("ID_Dodavatel").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("Dodavatel").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Dodavatel").SharedProps.Enabled = False
                    End If

                    If Val(Row.Cells("ID_Produkt").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = False
                    End If

                    If Val(Row.Cells("ID_Skupina").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = False
                    End If

                    ' SkladKarta and SkladSkupina both depend only on the card ID, although
                    ' SkladSkupina opens its record by group ID.
                    If Val(Row.Cells("ID_SkladKarta").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("SkladSkupina").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("SkladSkupina").SharedProps.Enabled = False
                    End If
                Else
                    UltraToolbarsManager1.Tools("Dodavatel").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("SkladSkupina").SharedProps.Enabled = False
                End If

                UltraToolbarsManager1.Tools("CreateOrder").SharedProps.Enabled = True
            Else
                If Grd.Selected.Rows.Count > 0 Then
                    UltraToolbarsManager1.Tools("Dodavatel").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("SkladSkupina").SharedProps.Enabled = True

                End If

                UltraToolbarsManager1.Tools("CreateOrder").SharedProps.Enabled = False

            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    ''' <summary>
    ''' The caption's search action reloads with the current date range.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Validates before writing anything. It needs at least one row with Objednat set, every such
    ''' row must have a supplier, and all of them must share one supplier. The user then confirms,
    ''' and one order header is created followed by one item per row. For example, rows with
    ''' Objednat 5 and 3 both for supplier 12 give one order with two items; if the second row's
    ''' supplier were 14, the method stops with a message and creates nothing.
    ''' </summary>
    Private Sub CreateOrder()
        Dim Rows As New List(Of Integer)

        ' Collects the indexes of top-level rows whose Objednat is not DBNull; a cleared Objednat
        ' cell counts as not ordered.
        For i = 0 To Grd.Rows.Count - 1
            If Not IsDBNull(Grd.Rows(i).Cells("Objednat").Value) Then Rows.Add(i)
        Next

        If Rows.Count <= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Je potřeba nastavit množství k objednání alespoň pro jednu položku.", MsgBoxStyle.Information, Nothing, "")

            Exit Sub
        Else
            ' -1 marks "no supplier seen yet"; the first row sets it and each later row must match
            ' it.
            Dim ID_Dodavatel As Integer = -1
            Dim ID_Mena As Integer

            For i = 0 To Rows.Count - 1
                If IsDBNull(Grd.Rows(Rows(i)).Cells("ID_Dodavatel").Value) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Objednávku lze vygenerovat pouze pro karty s nastaveným dodavatelem.", MsgBoxStyle.Critical, Nothing, "")

                    Exit Sub
                End If
                ' And evaluates both comparisons; the second compares the stored ID with the
                ' cell's Object value.
                If ID_Dodavatel <> -1 And ID_Dodavatel <> Grd.Rows(Rows(i)).Cells("ID_Dodavatel").Value Then
                    Ixleza.Controls.UI.MsgboxTranslated("Objednávku lze vygenerovat pouze pro karty jednoho dodavatele.", MsgBoxStyle.Critical, Nothing, "")

                    Exit Sub
                End If
                If ID_Dodavatel = -1 Then
                    ID_Dodavatel = Grd.Rows(Rows(i)).Cells("ID_Dodavatel").Value
                End If

            Next

            ' Confirmation comes only after validation, and nothing is written unless the answer
            ' is Yes.
            If Ixleza.Controls.UI.MsgboxTranslated("Přejete si vytvořit z označených položek objednávku u dodavatele?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

            Dim ID_Produkt As Integer = -1
            Dim ID_Karta As Integer = -1
            Dim ID_Skupina As Integer = -1
            Dim Mnoztvi As Integer = 0

            ' The order uses the supplier's currency and the exchange rate returned for that
            ' currency and supplier under the supplier-invoice usage type.
            ID_Mena = NETCore.Partneri.Partner.IDCurrency(ID_Dodavatel)
            Dim TmpERate As Double = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.DODAVATELSKE_FAKTURY, ID_Mena, ID_Dodavatel).exRate

            ' The header is created for the centre and warehouse of the current session; the
            ' returned ID links every item and the commit.
            Dim SessionInfo As New CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            Dim ID_Order As Integer = NETCore.Objednavky.Dodavatele.Objednavka.Create(SessionInfo, ID_Dodavatel, ID_Mena, TmpERate, "")

            For i = 0 To Rows.Count - 1
                ID_Produkt = Grd.Rows(Rows(i)).Cells("ID_Produkt").Value
                ID_Karta = Grd.Rows(Rows(i)).Cells("ID_SkladKarta").Value
                ID_Skupina = Grd.Rows(Rows(i)).Cells("ID_Skupina").Value
                ' Objednat is decimal, so CType rounds to the nearest integer, with halves going
                ' to the even number, e.g. 2.5 becomes 2; the editor's nnn mask normally limits
                ' input to whole numbers.
                Mnoztvi = CType(Grd.Rows(Rows(i)).Cells("Objednat").Value, Integer)


                ' Each item carries the supplier, the new order ID, the group, the card and the
                ' whole-number quantity.
                NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(ID_Dodavatel, ID_Order, ID_Skupina, ID_Karta, Mnoztvi)
            Next

            ' Commits only after every item has been added, then opens the new order with the
            ' parent form as owner.
            NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Order)

            NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, ID_Order)
        End If
    End Sub
End Class
