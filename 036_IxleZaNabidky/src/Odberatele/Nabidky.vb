' Loads customer offers into a grid, filtered by the find bar's text and date conditions and
' optionally by one customer, and routes toolbar, double-click and find-bar events to add, open,
' delete, export and reload. The customer is kept in iIDKontakt: Nacist(IDKontakt) stores it and
' reloads, while the IDKontakt property only stores it. Every change that succeeds ends in the
' parameterless Nacist. That method builds the SQL, binds it to the grid, and then re-enables Edit
' and Delete to match the selection. Setting the grid's data source fires InitializeLayout, which
' hides, captions and formats the columns and then applies the stored look.
Imports System.Data.SqlClient

Namespace Odberatele
''' <summary>
''' Seznam nabidek odberatelum (NABIDKY, ID_Typ 2), vsech nebo jednoho odberatele (IDKontakt), jak
''' ho ukazuje FrmNabidky odberatelum a karta partnera: nova a otevrit pres rozhrani nabidek
''' odberatelum (Core.NETCore.Nabidky.Odberatele.Nabidka), odstranit, export a aktualizace.
''' </summary>
Public Class Nabidky

    ''' <summary>-1: the list is not limited to one customer.</summary>
    Private iIDKontakt As Integer = -1

    ''' <summary>
    ''' Setting this does not reload the grid, so the new customer filter takes effect on the next
    ''' Nacist.
    ''' </summary>
    Public Property IDKontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            iIDKontakt = value
        End Set
    End Property

    ''' <summary>Stores the customer and reloads.</summary>
    Public Sub Nacist(ByVal IDKontakt As Integer)
        iIDKontakt = IDKontakt
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads the grid with the find bar's filters. Add, Edit, Delete, refresh and the find bar
    ''' call this.
    ''' </summary>
    Public Sub Nacist()
        ' DoEvents on both sides of the cursor change lets the wait cursor be painted before the
        ' query blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' The first three columns stay ID, ID_Typ, ID_Kontakt: InitializeLayout hides them by
            ' position.
            Dim qrySQL As String = " SELECT NABIDKY.ID, NABIDKY.ID_Typ, NABIDKY.ID_Odberatel as ID_Kontakt, NABIDKY.Cislo, NABIDKY.Datum, " &
                                   " v_KONTAKTY_Nazev.Nazev as Odberatel, " &
                                   " PROVOZOVNY_CIS_Strediska.Number + '-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " &
                                   " tZavedl.Uzivatel as Zavedl, tVyrizuje.Uzivatel as Vyrizuje, PRIPADY.Cislo as Pripad, NABIDKY.Poznamka " &
                                   " FROM NABIDKY " &
                                   " LEFT JOIN v_KONTAKTY_Nazev ON NABIDKY.ID_Odberatel = v_KONTAKTY_Nazev.ID " &
                                   " LEFT JOIN v_UZIVATELE_Jmeno tZavedl ON NABIDKY.ID_Zavedl = tZavedl.ID " &
                                   " LEFT JOIN v_UZIVATELE_Jmeno tVyrizuje ON NABIDKY.ID_Vyrizuje = tVyrizuje.ID " &
                                   " LEFT JOIN PRIPADY ON NABIDKY.ID_Pripad = PRIPADY.ID " &
                                   " LEFT JOIN PROVOZOVNY_CIS_Strediska ON NABIDKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " &
                                   " WHERE NABIDKY.ID_Typ=@Typ"

            ' The find bar rewrites the query with its text conditions first and then with its
            ' date range over Datum, as set up in the constructor.
            qrySQL = AxFindBar1.SQL_GetTextQry(qrySQL)
            qrySQL = AxFindBar1.SQL_GetDateQry(qrySQL)
            ' Zero and the default -1 both mean no customer filter.
            If iIDKontakt > 0 Then qrySQL = "SELECT * FROM (" & qrySQL & ") DTBL WHERE ID_Kontakt=@Kontakt"

            ' The customer filter above wraps the filtered query as the derived table DTBL. The
            ' outer SELECT is what allows the alias ID_Kontakt in its WHERE. The command runs on
            ' the shared connection.
            Dim tmpCmd As New SqlCommand(qrySQL, Core.NETCore.Database.Connection)
            tmpCmd.Parameters.AddWithValue("@Typ", CInt(Core.NETCore.Nabidky.Enums.Typ.Odberatel))
            ' @Kontakt is bound only when the wrapped query refers to it. For example, IDKontakt
            ' 57 binds @Typ and @Kontakt=57, while 0 or -1 binds @Typ alone.
            If iIDKontakt > 0 Then tmpCmd.Parameters.AddWithValue("@Kontakt", iIDKontakt)
            Dim tmpTable As New DataTable
            ' Load reads every row into the table before the command is closed two lines below.
            tmpTable.Load(tmpCmd.ExecuteReader)
            ' Binding the new table raises InitializeLayout, which hides the first three columns
            ' by position.
            Grd.DataSource = tmpTable
            Core.NETCore.Database.Close(tmpCmd)

            ' Columns are auto-sized only when IsDifferentView is False. Otherwise the widths are
            ' left as they are.
            If AxFindBar1.IsDifferentView = False Then
                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
            End If
            ' Marks Datum read-only in the bound table.
            tmpTable.Columns.Item("Datum").ReadOnly = True

            ' Edit and Delete are recomputed from the selection as it stands after the rebind.
            Set_Tlacitka()
        Catch ex As Exception
            ' The cursor is restored after the Try block, so the wait cursor is also cleared when
            ' the query fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clicking any cell selects its whole row, and only single-row selection is allowed.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        ' Poznamka is hidden in the grid but stays one of the find bar's text columns from the
        ' constructor, so it can still be searched.
        e.Layout.Bands(0).Columns("Poznamka").Hidden = True

        ' Chr(13) breaks the caption into the two header lines allowed by ColHeaderLines = 2.
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(89) & Chr(13) & Translator.LocalizedString(90)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(91) & Chr(13) & Translator.LocalizedString(92)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(93)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(94)
        e.Layout.Bands(0).Columns("Zavedl").Header.Caption = Translator.LocalizedString(95)
        e.Layout.Bands(0).Columns("Vyrizuje").Header.Caption = Translator.LocalizedString(96)
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = Translator.LocalizedString(97) & Chr(13) & Translator.LocalizedString(98)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(99)

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' The stored look under this key is loaded last, after all the defaults above have been
        ' set.
        AxFindBar1.LoadVzhled(Grd, "SEZNAM_NABIDEK_ODBERATELUM")
    End Sub

    Enum AX_DoubleClickAction
        OdDblClickEdit = 1
        OdDblClickDoubleClick = 2
        OdDblClickEditAndDoubleClick = 3
    End Enum

    Private iDoubleClickAction As AX_DoubleClickAction = AX_DoubleClickAction.OdDblClickDoubleClick
    Public Property p_DoubleClickAction() As AX_DoubleClickAction
        Get
            Return iDoubleClickAction
        End Get
        Set(ByVal value As AX_DoubleClickAction)
            iDoubleClickAction = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' The date filter starts one month before today's midnight and ends at the current moment.
        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        AxFindBar1.FilterDateTo = Now()
        ' Text search columns are given as Column:Caption pairs separated by semicolons, and Datum
        ' is the column the date range applies to.
        AxFindBar1.Init_FindBar("Odberatel:Odběratel;Stredisko:Středisko;Zavedl:Zavedl;Vyrizuje:Vyřizuje;Pripad:Obchodní případ;Poznamka:Poznámka", "<ALL>", "Datum:Datum zavedení", "Datum")
    End Sub

    ''' <summary>Edit and Delete need a selected row.</summary>
    Private Sub Set_Tlacitka()
        ' Any selected row enables both buttons, and none disables both.
        Dim Vybrano As Boolean = Grd.Selected.Rows.Count > 0
        UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = Vybrano
        UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = Vybrano
    End Sub

    ''' <summary>
    ''' Keyboard and mouse selection changes both refresh the button state, since Set_Tlacitka is
    ''' not tied to a selection event.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>A double click on a row opens it; one on a header or empty space does nothing.</summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' The element under the last mouse entry counts as a row when it is a RowUIElement or lies
        ' inside one, so a double click on a cell counts too.
        Dim tmp As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        If Not TypeOf tmp Is Infragistics.Win.UltraWinGrid.RowUIElement AndAlso tmp.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)) Is Nothing Then Return
        If Grd.Selected.Rows.Count = 0 Then Return
        ' The grid reloads only when Open reports True.
        If Core.NETCore.Nabidky.Odberatele.Nabidka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    ' Add returns the new offer's ID, and any value above zero triggers a reload.
                    If Core.NETCore.Nabidky.Odberatele.Nabidka.GetNew.Add() > 0 Then Nacist()
                Case "Delete"
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(155), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    If Dodavatele.PCL.Delete(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then Nacist()
                Case "Edit"
                    If Core.NETCore.Nabidky.Odberatele.Nabidka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then Nacist()
                Case "Print"
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    ' Any exception from these actions is shown as a message box instead of going
                    ' to the error handler used by Nacist.
                    Nacist()
            End Select
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Each Find event reloads through Nacist, whatever raised it.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
End Class
End Namespace
