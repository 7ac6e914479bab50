' Lists rows of POPTAVKY with ID_Typ 2 in a grid, limited by the user's role, by the find bar's
' text and date filters, and optionally by one contact. Nacist builds the query in layers: the
' base select, a role filter wrapped around it, the find bar's rewrites, then an optional contact
' wrap. It then runs the query, binds the result to Grd and refreshes the toolbar buttons. Adding,
' editing and deleting are handed to PCL, and the list reloads only when that call reports
' success. The constructor prepares the find bar, and every Find event reloads with the stored
' contact.
Option Explicit On 
Option Strict On


Imports Core
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports IxleZa.Poptavky.Odberatele
Imports System.Data.SqlClient

Namespace Odberatele
Public Class Poptavky
    ''' <summary>
    ''' A value of -1 means no contact filter. Nacist adds the contact condition only when this is
    ''' greater than zero, so 0 and any negative value also show every contact.
    ''' </summary>
    Private iIDKontakt As Integer = -1

    Public Property IDKontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            iIDKontakt = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the contact before loading, so later reloads from the toolbar, the find bar or an
    ''' edit keep the same filter.
    ''' </summary>
    Public Sub Nacist(ByVal IDKontakt As Integer)
        iIDKontakt = IDKontakt
        Nacist()
    End Sub

    ''' <summary>
    ''' Calls DoEvents before and after each cursor change so the wait cursor is painted before the
    ''' blocking query runs. The cursor is reset after the outer Try, so it goes back to default
    ''' even when an error is caught.
    ''' </summary>
    Public Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Dim cmd As SqlCommand
            Dim sSQL As String
            Dim params As New List(Of SqlParameter)
            ' LEFT JOINs keep each POPTAVKY row even when its contact, user, case or stredisko has
            ' no match; those columns then come back NULL. The first five selected columns (ID,
            ' ID_Typ, ID_Kontakt, ID_Prijemce, ID_Stredisko) are hidden by index in
            ' Grd_InitializeLayout, so their order here must not change.
            sSQL = " SELECT     POPTAVKY.ID, " & _
                              "POPTAVKY.ID_Typ, " & _
                                "  POPTAVKY.ID_Kontakt, " & _
                                "  POPTAVKY.ID_Prijemce, " & _
                                "  POPTAVKY.ID_Stredisko, " & _
                                "  POPTAVKY.Cislo, " & _
                                "  POPTAVKY.Datum, " & _
                                "  v_KONTAKTY_Nazev.Nazev as Odberatel , " & _
                                "  PROVOZOVNY_CIS_Strediska.Number + '-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                "  tZavedl.Uzivatel as  Zavedl, " & _
                                "  tVyrizuje.Uzivatel as Vyrizuje,  " & _
                                "  PRIPADY.Cislo as Pripad, " & _
                                "  POPTAVKY.Poznamka  " & _
                                "FROM       POPTAVKY  " & _
                                "  LEFT JOIN  " & _
                                "  v_KONTAKTY_Nazev  " & _
                                "  ON POPTAVKY.ID_Kontakt = v_KONTAKTY_Nazev.ID  " & _
                                "  LEFT JOIN  " & _
                                "  v_UZIVATELE_Jmeno tZavedl  " & _
                                "  ON POPTAVKY.ID_Zavedl = tZavedl.ID  " & _
                                "  LEFT JOIN  " & _
                                "  v_UZIVATELE_Jmeno tVyrizuje  " & _
                                "  ON POPTAVKY.ID_Vyrizuje = tVyrizuje.ID  " & _
                                "  LEFT JOIN  " & _
                                "  PRIPADY   " & _
                                "  ON POPTAVKY.ID_Pripad = PRIPADY.ID  " & _
                                "  LEFT JOIN  " & _
                                "  PROVOZOVNY_CIS_Strediska  " & _
                                "  ON POPTAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                                "WHERE      POPTAVKY.ID_Typ=" & CStr(2)


            ' A role ID greater than zero selects one of the role options below. Each branch wraps
            ' the query as derived table DTBL and filters on its columns, so later layers can wrap
            ' it again.
            If Core.NETCore.Users.User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then

                Dim RS As Core.NETCore.Users.User.RoleSectionOption = _
                    Core.NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.SEZNAM_POPTAVEK_ODBERATELU)
                If RS = Core.NETCore.Users.User.RoleSectionOption.vse Then

                    ' Vsechny provozovny a strediska
                    ' Nic neriesit
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                ElseIf RS = Core.NETCore.Users.User.RoleSectionOption.pouze_jen_vlastni_pobocky Then
                    'ID Konktaktujici osoby je vytknem z tabulky SYSTEM_Kontakty
                    ' a tuto hodnotu zpracuji jako ID Provozovny v BaseSQLu
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Prijemce  IN " & _
                      "(SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=@ID_Uzivatel" & _
                      " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=@ID_Uzivatel) "
                    ' One parameter serves both subqueries. A row is kept when its recipient is
                    ' the central of a branch owned by the user, or any contact owned by the user;
                    ' UNION removes IDs that appear in both.
                    params.Add(New SqlParameter("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID))
                ElseIf RS = Core.NETCore.Users.User.RoleSectionOption.pouze_svoje_stredisko Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  @ID_Stredisko  "
                    ' This branch takes the stredisko from the current session info.
                    params.Add(New SqlParameter("@ID_Stredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
                ElseIf RS = Core.NETCore.Users.User.RoleSectionOption.pouze_svoje_stredisko_s_dceriny Then
                    ' Keeps the stredisko itself plus every stredisko listed as attached to it.
                    ' For example, session stredisko 5 with attached 7 and 9 keeps rows whose
                    ' ID_Stredisko is 5, 7 or 9.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN " & _
                        "(SELECT @ID_Stredisko UNION " & _
                        "SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=@ID_Stredisko) "
                    params.Add(New SqlParameter("@ID_Stredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
                ElseIf RS = Core.NETCore.Users.User.RoleSectionOption.Bez_jakhokoliv_omezeni_jako_Pouze_jen_vlastni_pobocky Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko = @ID_Stredisko  "
                    ' Unlike the session-based branches above, this one and the next take the
                    ' stredisko stored for the user via User.IDStredisko.
                    params.Add(New SqlParameter("@ID_Stredisko", Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID)))
                ElseIf RS = Core.NETCore.Users.User.RoleSectionOption.Bez_jakhokoliv_omezeni_jako_Pouze_svoje_stredisko_s_dceriny Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN " & _
                        "(SELECT @ID_Stredisko UNION " & _
                        "SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=@ID_Stredisko)  "
                    params.Add(New SqlParameter("@ID_Stredisko", Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID)))
                End If
            Else
                ' Uzivatel nema nadefinovaou roli ... pravomoci prevezmu z jeho strediska
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  @ID_Stredisko  "
                ' With no role, the list falls back to the session's stredisko, the same filter as
                ' pouze_svoje_stredisko.
                params.Add(New SqlParameter("@ID_Stredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
            End If

            ' The find bar methods get the role-filtered query and return a replacement, so their
            ' text and date conditions apply only to rows the role already allows.
            sSQL = AxFindBar1.SQL_GetTextQry(sSQL)
            sSQL = AxFindBar1.SQL_GetDateQry(sSQL)

            ' The contact wrap comes last and uses its own parameter name. Each path above adds at
            ' most one of @ID_Uzivatel or @ID_Stredisko, so names never collide.
            If iIDKontakt > 0 Then
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE ID_Kontakt=@ID_Kontakt"
                params.Add(New SqlParameter("@ID_Kontakt", iIDKontakt))
            End If

            ' The parameters are gathered in a list while the SQL is built and attached together.
            ' This way only the parameters of the chosen branch are sent.
            cmd = New SqlCommand(sSQL, Core.NETCore.Database.Connection)
            cmd.Parameters.AddRange(params.ToArray())
            Dim dt As New DataTable
            Try
                ' Load reads the whole reader into the table, so binding does not depend on the
                ' command staying open. Close in Finally runs even when execution or loading
                ' throws.
                dt.Load(cmd.ExecuteReader())
                Me.Grd.DataSource = dt
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
            ' Columns are auto-resized only when IsDifferentView is False, which leaves the widths
            ' of another view in place.
            If Not AxFindBar1.IsDifferentView Then
                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
            End If
            ' Datum is marked read-only on the table after binding.
            dt.Columns("Datum").ReadOnly = True

            ' The new data source can change the selection, so the button states are recomputed.
            Me.Set_Tlacitka()
        Catch ex As Exception
            ' The error is reported and swallowed, and the cursor reset below still runs.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Runs when the grid is bound. Columns 0 to 4 are hidden by position, while ID stays in the
    ''' data for Edit and Delete. Captions split with CrLf fit the two header lines set above.
    ''' Poznamka is hidden but still gets a caption, position and width in case a saved layout shows
    ''' it.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2
        'Mód automatického zobrazení posunu v řádku při rolování
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True

        e.Layout.Bands(0).Columns("Poznamka").Hidden = True

        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(62) & Chr(13) & Chr(10) & Translator.LocalizedString(63)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(64) & Chr(13) & Chr(10) & Translator.LocalizedString(65)
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(66)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(67)
        e.Layout.Bands(0).Columns("Zavedl").Header.Caption = Translator.LocalizedString(68)
        e.Layout.Bands(0).Columns("Vyrizuje").Header.Caption = Translator.LocalizedString(69)
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = Translator.LocalizedString(70) & Chr(13) & Chr(10) & Translator.LocalizedString(71)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(72)


        e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Zavedl").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Vyrizuje").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Pripad").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 8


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

        ' Shows only the date part of Datum.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"

        ' Runs after all the defaults above, so a saved layout applied here overrides them.
        AxFindBar1.LoadVzhled(Grd, "SEZNAM_POPTAVEK_ODBERATELU_dsfg44544456DFTGJEWRTE6549465")
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.Resize
        Try

        Catch ex As Exception

        End Try
    End Sub

    Public Event event_DoubleClick()
    ''' <summary>
    ''' KeyID is the character code from Asc, not a virtual key code. Only key presses that produce
    ''' a character raise it.
    ''' </summary>
    Public Event event_KeyPress(ByVal KeyID As Integer)
   
    Public Enum AX_DoubleClickAction As Integer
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
    ''' <summary>
    ''' Any error from a handler of event_KeyPress is swallowed here.
    ''' </summary>
    Private Sub Grd_Produkty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        Try
            RaiseEvent event_KeyPress(Asc(e.KeyChar))
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Edit and Delete need a selected row. Both then act on Selected.Rows(0), the first selected
    ''' row, even though extended selection allows several.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Pressing a key can move the selection, so the buttons are re-evaluated.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Releasing the mouse ends a click selection, so the buttons are re-evaluated.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Finds the row under the pointer from the last UI element entered, not from the selection.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = _
                  CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' Get the UIElement that got clicked on 
        Dim Element As Infragistics.Win.UIElement = _
            grid.DisplayLayout.UIElement.LastElementEntered

        ' Get the RowUIElement from a Row- or CellUIElement 
        Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf Element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowElement = CType(Element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' A click on a header or empty area has no RowUIElement ancestor, so nothing opens.
            RowElement = CType(Element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If RowElement Is Nothing Then
                Return
            End If
        End If
        ' This opens the clicked row, whatever the selection is. The list reloads only when Edit
        ' returns True.
        If PCL.Edit(CInt(RowElement.Row.Cells("ID").Value)) Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Any error in a tool action, including Edit or Delete failing on an empty selection, is shown
    ''' in a message box with Err.Description, which in a VB Catch holds the exception's message.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key

                Case "Add"
                    ' A positive result from PCL.Add counts as success and triggers a reload. Zero
                    ' or a negative result leaves the list unchanged.
                    If PCL.Add() > 0 Then
                        Nacist()
                    End If
                    Exit Sub
                Case "Delete"
                    ' The user must answer Yes before PCL.Delete is called for the first selected
                    ' row.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označenou poptávku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        If PCL.Delete(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
                            Nacist()
                        End If
                    End If

                    Exit Sub
                Case "Edit"
                    If PCL.Edit(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
                        Nacist()
                    End If
                Case "Print"
                    ' Print ends without any action.
                    Exit Sub
                Case "Export"
                    ' Exports the grid as it is currently bound and laid out.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                    Exit Sub
                Case "Aktualizovat"
                    Nacist()
            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads with the current find bar filters and the stored IDKontakt.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' AddMonths keeps the day within the target month. In January, the start falls in December
        ' of the previous year. A day of 31 against a 30-day month becomes the 30th.
        Me.AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        ' Now() keeps the time of day, so the default range runs from midnight one month ago up to
        ' the moment the control is created.
        Me.AxFindBar1.FilterDateTo = Now()
        ' Names:captions pairs are separated by semicolons, and each name must match a column
        ' alias in the Nacist query. Datum is the column the date range filters on.
        Me.AxFindBar1.Init_FindBar("Odberatel:Odběratel;Stredisko:Středisko;Zavedl:Zavedl;Vyrizuje:Vyřizuje;Pripad:Obchodní případ;Poznamka:Poznámka", "<ALL>", "Datum:Datum zavedení", "Datum")
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
