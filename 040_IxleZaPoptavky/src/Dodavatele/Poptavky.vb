' Shows a grid of POPTAVKY records with ID_Typ 1, joined to contact names, user names, case
' numbers and cost-centre labels, and lets the user add, edit, delete, export and refresh them
' from a toolbar. Nacist builds the base query, lets AxFindBar1 add its text and date filters,
' loads the result into a DataTable bound to Grd, and then refreshes the Edit and Delete buttons
' through Set_Tlacitka. Binding the table fires Grd_InitializeLayout, which hides the key columns,
' sets captions, order, widths and date format, and then calls LoadVzhled. A successful add, edit
' or delete, a find request and the Aktualizovat tool each end by calling Nacist, so the grid is
' filled again from a new query.
Namespace Dodavatele
Public Class Poptavky

    Public Sub Nacist()

        ' The cursor is changed on both this control and the main form, with DoEvents on either
        ' side so that pending messages are handled before the query blocks the UI thread.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Windows.Forms.Application.DoEvents()

        Try
            Dim qrySQL As String

            ' The LEFT JOINs keep each request even when its contact, users, case or cost centre
            ' is missing, and those columns then come back as NULL. The cost-centre label is
            ' Number + '-' + Nazev, so number 12 with name Sklad shows as 12-Sklad. Under SQL
            ' Server's default setting, a NULL in either part makes the whole label NULL.
            qrySQL = " SELECT     POPTAVKY.ID,  " & _
                          "         POPTAVKY.ID_Typ,  " & _
                          "         POPTAVKY.ID_Kontakt,  " & _
                          "         POPTAVKY.Cislo,  " & _
                          "         POPTAVKY.Datum,  " & _
                          "         v_KONTAKTY_Nazev.Nazev as Odberatel ,  " & _
                          "         PROVOZOVNY_CIS_Strediska.Number + '-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko,  " & _
                          "         tZavedl.Uzivatel as  Zavedl,  " & _
                          "         tVyrizuje.Uzivatel as Vyrizuje,   " & _
                          "         PRIPADY.Cislo as Pripad,  " & _
                          "         POPTAVKY.Poznamka  " & _
                          " FROM       POPTAVKY   " & _
                          "         LEFT JOIN  " & _
                          "         v_KONTAKTY_Nazev " & _
                          "         ON POPTAVKY.ID_Kontakt = v_KONTAKTY_Nazev.ID " & _
                          "         LEFT JOIN " & _
                          "         v_UZIVATELE_Jmeno tZavedl " & _
                          "         ON POPTAVKY.ID_Zavedl = tZavedl.ID " & _
                         "          LEFT JOIN " & _
                         "          v_UZIVATELE_Jmeno tVyrizuje " & _
                         "          ON POPTAVKY.ID_Vyrizuje = tVyrizuje.ID " & _
                          "         LEFT JOIN  " & _
                        "           PRIPADY   " & _
                          "       ON POPTAVKY.ID_Pripad = PRIPADY.ID " & _
                          "         LEFT JOIN " & _
                          "         PROVOZOVNY_CIS_Strediska " & _
                          "         ON POPTAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                          " WHERE      POPTAVKY.ID_Typ=" & 1

            ' The find bar receives the finished query text and returns it with its text filter
            ' applied. The date filter is then applied to that result, and both steps run on every
            ' reload.
            qrySQL = AxFindBar1.SQL_GetTextQry(qrySQL)

            qrySQL = AxFindBar1.SQL_GetDateQry(qrySQL)

            ' The command runs on the shared application connection. The Finally block passes it
            ' to Database.Close even when reading or binding throws.
            Dim tmpCmd As New SqlClient.SqlCommand(qrySQL, Core.NETCore.Database.Connection)
            Dim tmpTable As New DataTable
            Try
                tmpTable.Load(tmpCmd.ExecuteReader)

                ' Assigning DataSource is what fires Grd_InitializeLayout, so the column names
                ' used there must match the SELECT aliases.
                Grd.DataSource = tmpTable
            Finally
                Core.NETCore.Database.Close(tmpCmd)
            End Try

            ' Auto-sizing is skipped when the find bar reports IsDifferentView as True, which
            ' leaves the column widths as they are.
            If AxFindBar1.IsDifferentView = False Then
                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
            End If

            ' Only Datum is marked read-only here. If the column is missing, the lookup throws and
            ' the error goes to the Catch below.
            tmpTable.Columns.Item("Datum").ReadOnly = True

            Call Set_Tlacitka()
        Catch ex As Exception
            ' A failure in building, running or binding the query goes to the shared error handler
            ' together with this method's identity. The method then carries on and restores the
            ' cursor.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' The cursor reset comes after the Try block, so it runs both after success and after a
        ' handled failure.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Fires each time Nacist binds a new table, so every setting here is applied again on each
    ''' reload.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag

        e.Layout.Bands(0).ColHeadersVisible = True

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Columns 0, 1 and 2 are hidden by position, which depends on the SELECT listing ID,
        ' ID_Typ and ID_Kontakt first. Reordering the query would hide different columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns("Poznamka").Hidden = True


        ' The Cislo and Datum captions are two translated parts joined by Chr(13), which
        ' ColHeaderLines = 2 shows on two header lines. The other captions are fixed Czech text.
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(73) & Chr(13) & Translator.LocalizedString(74)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(75) & Chr(13) & Translator.LocalizedString(76)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = "Odběratel"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns("Zavedl").Header.Caption = "Zavedl"
        e.Layout.Bands(0).Columns("Vyrizuje").Header.Caption = "Vyřizuje"
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = "Obchodní" & Chr(13) & "případ"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"


        ' Visible positions set the display order on their own, whatever order the SELECT returns
        ' the columns in.
        e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Zavedl").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Vyrizuje").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Pripad").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 8

        ' Widths are given in pixels. With AutoFitStyle set to ResizeAllColumns, the grid scales
        ' all columns together to fit its width.
        e.Layout.Bands(0).Columns("Cislo").Width = 80
        e.Layout.Bands(0).Columns("Datum").Width = 80
        e.Layout.Bands(0).Columns("Odberatel").Width = 200
        e.Layout.Bands(0).Columns("Stredisko").Width = 150
        e.Layout.Bands(0).Columns("Zavedl").Width = 150
        e.Layout.Bands(0).Columns("Vyrizuje").Width = 150
        e.Layout.Bands(0).Columns("Pripad").Width = 80
        e.Layout.Bands(0).Columns("Poznamka").Width = 150

        e.Layout.Bands(0).Columns("Cislo").Width = 80
        e.Layout.Bands(0).Columns("Datum").Width = 80
        e.Layout.Bands(0).Columns("Odberatel").Width = 200
        e.Layout.Bands(0).Columns("Stredisko").Width = 150
        e.Layout.Bands(0).Columns("Zavedl").Width = 150
        e.Layout.Bands(0).Columns("Vyrizuje").Width = 150
        e.Layout.Bands(0).Columns("Pripad").Width = 80
        e.Layout.Bands(0).Columns("Poznamka").Width = 150


        ' Datum shows as a two-digit day, a two-digit month and a four-digit year separated by
        ' dots, with no time of day.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"

        ' Called after every default above, so whatever it applies to Grd comes last.
        AxFindBar1.LoadVzhled(Grd, "SEZNAM_POPTAVEK_ODBERATELU_dsfg44544456DFTGJEWRTE6549465")

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch
        End Try
    End Sub

    Private Sub Grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.Resize
        Try

        Catch
        End Try
    End Sub

    Public Event event_DoubleClick()
    ''' <summary>
    ''' Carries the character code of each key pressed in the grid, obtained through Asc on KeyChar.
    ''' </summary>
    Public Event event_KeyPress(ByVal KeyID As Integer)
    Enum AX_DoubleClickAction
        OdDblClickEdit = 1
        OdDblClickDoubleClick = 2
        OdDblClickEditAndDoubleClick = 3
    End Enum

    ''' <summary>
    ''' Holds the double-click mode for callers, starting at OdDblClickDoubleClick (2). The property
    ''' only reads and writes this field.
    ''' </summary>
    Private iDoubleClickAction As AX_DoubleClickAction = AX_DoubleClickAction.OdDblClickDoubleClick
    Public Property p_DoubleClickAction() As AX_DoubleClickAction
        Get
            p_DoubleClickAction = iDoubleClickAction
        End Get
        Set(ByVal value As AX_DoubleClickAction)
            iDoubleClickAction = value
        End Set
    End Property

    Private Sub Grd_Produkty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        Try
            ' Exceptions thrown by subscribers to event_KeyPress are caught and dropped here.
            RaiseEvent event_KeyPress(Asc(e.KeyChar))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The date filter defaults to one month back through now. AddMonths keeps the day within
    ''' the target month: from 31 March it gives the last day of February. In January, the start
    ''' falls in December of the previous year.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        ' FilterDateTo takes the current time rather than midnight, so records entered earlier
        ' today fall inside the range.
        AxFindBar1.FilterDateTo = Now()
        ' Searchable columns are passed as semicolon-separated column:caption pairs whose names
        ' must match the SELECT aliases. Datum is given as the date field together with its
        ' caption.
        AxFindBar1.Init_FindBar("Odberatel:Odběratel;Stredisko:Středisko;Zavedl:Zavedl;Vyrizuje:Vyřizuje;Pripad:Obchodní případ;Poznamka:Poznámka", "<ALL>", "Datum:Datum zavedení", "Datum")


    End Sub

    ''' <summary>
    ''' Edit and Delete both read Grd.Selected.Rows(0), so turning them off when nothing is selected
    ''' keeps that index valid when a tool is clicked.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True

            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False

            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The selection can change by keyboard or by mouse, so both events refresh the buttons.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim tmpGRID As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' The last UI element the mouse entered identifies the double-clicked row, independent of
        ' the grid selection.
        Dim tmp As Infragistics.Win.UIElement = tmpGRID.DisplayLayout.UIElement.LastElementEntered
        Dim rowUIElem As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf tmp Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUIElem = CType(tmp, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            'could be a celluelement so ..
            rowUIElem = CType(tmp.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            ' A double-click on an element with no row ancestor, such as a header, does nothing.
            If rowUIElem Is Nothing Then
                Return
            End If
        End If

        ' Opens the clicked row, whatever the selection is.
        If PCL.Edit(CInt(rowUIElem.Row.Cells("ID").Value)) Then Call Nacist()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Try

            ' Keys must match the toolbar's tool Key strings exactly. An unknown key matches no
            ' case and does nothing.
            Select Case e.Tool.Key

                Case "Add"
                    ' Add returns a number, and only a value above zero triggers a reload.
                    If PCL.Add > 0 Then Call Nacist()
                Case "Delete"

                    ' Any answer other than Yes leaves the method before anything is deleted.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označenou poptávku?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

                    ' Only the first selected row is used. SingleAutoDrag selection lets the user
                    ' select at most one row.
                    Dim mRV As Boolean = PCL.Delete(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

                    If mRV Then Call Nacist()
                Case "Edit"
                    Dim mRV As Boolean = PCL.Edit(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

                    If mRV Then Call Nacist()

                Case "Print"

                Case "Export"
                    Call Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                Case "Aktualizovat"
                    Call Nacist()
            End Select
        Catch
            ' Errors here are shown as a message using Err.Description, not through the shared
            ' handler that Nacist uses.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        ' A find request reloads the grid using the filters the bar now holds.
        Nacist()
    End Sub
End Class
End Namespace
