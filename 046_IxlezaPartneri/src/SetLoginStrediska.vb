' Lists a partner's per-centre EDI login rows in a grid and lets the user add, edit, delete or
' reload them from a toolbar. Public Nacist(id) stores the partner id in iIDPartner, and the
' private Nacist reads SYSTEM_Kontakty_EDISettings joined to centres into the grid. Selection
' changes drive SetTlacitka, which enables toolbar tools. Add and Edit open FrmEDILoginStrediska
' and reload only when it returns OK, while Delete runs one DELETE per selected row and then
' reloads.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.Shared.Threading

Public Class SetLoginStrediska

    ''' <summary>
    ''' Shared by load, add and edit; stays -1 until Nacist(id) is called, so an earlier Refresh
    ''' queries IDPartner=-1 and Add passes -1 to the dialog.
    ''' </summary>
    Dim iIDPartner As Integer = -1

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point for callers: remembers the partner, then loads its rows.
    ''' </summary>
    Public Sub Nacist(ByVal _IDPartner As Integer)
        iIDPartner = _IDPartner
        Nacist()
    End Sub

    Private Sub Nacist()
        ' Pumping messages around the cursor change lets the wait cursor paint before the blocking
        ' query starts.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        System.Windows.Forms.Application.DoEvents()

        Dim xCommand As SqlCommand = Nothing
        Try
            ' The partner id goes through Val then CStr, so only numeric text reaches the SQL.
            ' FullEdi becomes 'NE' when null or 0 and 'ANO' otherwise. The centre name is Number
            ' and Nazev joined by a space and trimmed, so a row with no matching centre from the
            ' LEFT JOIN shows an empty string.
            Dim sSQL As String = "SELECT " & _
                        "     SYSTEM_Kontakty_EDISettings.ID as ID, " & _
                        "            LTRIM(RTRIM(ISNULL(PROVOZOVNY_CIS_Strediska.Number,'') + ' ' + ISNULL(PROVOZOVNY_CIS_Strediska.Nazev,'')))  as NazevStredisko, " & _
                        "           ISNULL(SYSTEM_Kontakty_EDISettings.Login,'') as Login, " & _
                        "           ISNULL(SYSTEM_Kontakty_EDISettings.Pass,'') as Pass, " & _
                        "			CASE WHEN isnull(FullEdi,0)=0 THEN 'NE' ELSE 'ANO' END as FullEdi" & _
                        " FROM " & _
                        "      SYSTEM_Kontakty_EDISettings (nolock) " & _
                        "           LEFT JOIN" & _
                        "           PROVOZOVNY_CIS_Strediska with (nolock) ON SYSTEM_Kontakty_EDISettings.IDStredisko = PROVOZOVNY_CIS_Strediska.ID" & _
                        " WHERE " & _
                        "     SYSTEM_Kontakty_EDISettings.IDPartner=" & CStr(Val(iIDPartner)) & "  "
            xCommand = New SqlCommand(sSQL, Database.Connection)
            Dim dt As New DataTable
            ' Reads every row into a fresh table; binding it below replaces whatever the grid
            ' showed before.
            dt.Load(xCommand.ExecuteReader())

            grd.DataSource = dt

            SetTlacitka()

        Catch ex As Exception
            ' Tool states are reset on failure too, so the toolbar matches whatever the grid still
            ' holds.
            SetTlacitka()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        Finally
            If xCommand IsNot Nothing Then
                Database.Close(xCommand)
            End If
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub grd_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

        ' Whole-row clicks with Extended selection allow several rows to be selected, which
        ' SetTlacitka and Delete count on.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        e.Layout.Bands(0).ColHeadersVisible = True
        ' These keys must match the column aliases in the Nacist query. FullEdi is not set up
        ' here, so it keeps its default caption and position.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("NazevStredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns("Login").Header.Caption = "Přihlašovací jméno"
        e.Layout.Bands(0).Columns("Pass").Header.Caption = "Prihlašovací heslo"


        e.Layout.Bands(0).Columns("NazevStredisko").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("NazevStredisko").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("NazevStredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Login").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Pass").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


        e.Layout.Bands(0).Columns("NazevStredisko").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Login").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Pass").Header.VisiblePosition = 3

    End Sub

    ''' <summary>
    ''' Add is always on, Edit needs exactly one row because Edit reads Selected.Rows(0), and Delete
    ''' needs at least one. For example, with 3 rows selected, Add is on, Edit is off and Delete is
    ''' on.
    ''' </summary>
    Private Sub SetTlacitka()

        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
        If grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
        If grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If


    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            ' Reloads for the partner already stored; it does not change iIDPartner.
            Case "Refresh"
                Nacist()
        End Select

    End Sub

    Private Sub Add()

        ' The new record's ID is taken from Database.NewID before the dialog opens, and True marks
        ' it as new. The grid reloads only on OK.
        Dim frm As New FrmEDILoginStrediska(Database.NewID("SYSTEM_Kontakty_EDISettings"), iIDPartner, True)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If


    End Sub
    Private Sub Edit()

        ' Appending "" then Val turns a Nothing or DBNull cell into 0 instead of throwing.
        Dim frm As New FrmEDILoginStrediska(CInt(Val(grd.Selected.Rows(0).Cells("ID").Value & "")), iIDPartner, False)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If

    End Sub
    Private Sub Delete()
        Try

            ' Nothing is deleted unless the user answers Yes.
            If UI.MsgboxTranslated("Odstranit vybrané záznamy ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                Dim idx As Integer = 0
                ' Each selected row gets its own DELETE, run and closed before the next one. If
                ' one fails, rows already deleted stay gone; the outer Catch shows the message and
                ' reloads.
                For idx = 0 To grd.Selected.Rows.Count - 1
                    Dim sSQL As String = "DELETE FROM SYSTEM_Kontakty_EDISettings WHERE ID=" & CStr(Val(grd.Selected.Rows(idx).Cells("ID").Value & ""))
                    Dim SQLTutuSpecifikaci As New SqlCommand(sSQL, Database.Connection)
                    Try
                        SQLTutuSpecifikaci.ExecuteNonQuery()
                    Finally
                        Database.Close(SQLTutuSpecifikaci)
                    End Try
                Next


                ' Reloading refreshes both the grid and the tool states after the deletions.
                Nacist()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Nacist()
        End Try
    End Sub

End Class
