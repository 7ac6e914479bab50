' Shows a dialog for choosing a goods supplier. Contacts flagged as suppliers whose name contains
' the search text are loaded into the grid, and the caller reads the chosen contact's ID from the
' ID property once the dialog has closed. The constructor fills the search box and runs the first
' load before setting Loaded, so later edits of the search text reload the grid. Up and Down in
' the search box move the grid selection with wraparound. The closing handler turns the selected
' row into the result, or clears the result when the dialog is not confirmed.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Infragistics.Win
Imports Core.NETCore.Exporting
Imports Ixleza.Controls.Grid
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri

Public Class Get_Dodavatel
    ''' <summary>
    ''' Stays -1 until an OK close with a selected row stores that row's ID; every other kind of
    ''' close sets it back to -1.
    ''' </summary>
    Private iID As Integer = -1
    Public Property ID() As Integer
        Set(ByVal value As Integer)
            iID = value
        End Set
        Get
            Return iID
        End Get
    End Property
    Public Sub New(ByVal FindText As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtFind.Text = FindText
        ' Loaded is still False here, so the ValueChanged raised by assigning txtFind.Text above
        ' does not start a second load before this one.
        Nacist()
        Loaded = True
    End Sub
    Private Loaded As Boolean = False
    Private Sub Nacist()
        Try
            ' Nazev is matched anywhere in the name. Single quotes in the search text are doubled,
            ' so O'Neil becomes O''Neil and stays inside the SQL string literal.
            Dim Query As String = "SELECT     v_KONTAKTY_Nazev.ID , " & _
               "           v_KONTAKTY_Nazev.Dodavatel_Zkratka, " & _
               "           v_KONTAKTY_Nazev.Nazev" & _
               " FROM       v_KONTAKTY_Nazev with (nolock) " & _
               "           JOIN " & _
               "           SYSTEM_Kontakty with (nolock)  ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
               " WHERE      SYSTEM_Kontakty.JeDodavatel_Zbozi=1 AND v_KONTAKTY_Nazev.Nazev Like '%" & Replace(txtFind.Text, "'", "''") & "%'" & _
               " ORDER BY   v_KONTAKTY_Nazev.Nazev "
            Grd.LoadData(Query, True)

            ' Preselects the first row so that OK works without a click and arrow navigation
            ' starts from row 0.
            If Grd.Rows.Count > 0 Then
                Grd.Rows(0).Selected = True
                Grd.Rows(0).Activate()
            End If
            ' The toolbar state has to follow the selection that the reload just replaced.
            Set_Tlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Down Then

            IxlezaCaption_GoNext()
        ElseIf e.KeyCode = Keys.Up Then
            IxlezaCaption_GoPrev()
        End If
    End Sub
    Private Sub IxlezaCaption_GoNext()
        If Grd Is Nothing Then
            Exit Sub
        End If
        ' With nothing selected, Down picks the first row. From the last row it wraps to the top:
        ' with 5 rows, index 4 goes to 0.
        If Grd.Selected.Rows.Count = 0 And Grd.Rows.Count > 0 Then
            Grd.Rows(0).Selected = True
        ElseIf Grd.Selected.Rows.Count > 0 And Grd.Rows.Count > 0 Then
            If Grd.Selected.Rows(0).Index = Grd.Rows.Count - 1 Then
                Grd.Rows(0).Selected = True
            Else
                Grd.Rows(Grd.Selected.Rows(0).Index + 1).Selected = True
            End If
        End If
        If Grd.Selected.Rows.Count > 0 Then
            Grd.Selected.Rows(0).Activate()
        End If
    End Sub
    Private Sub IxlezaCaption_GoPrev()
        If Grd Is Nothing Then
            Exit Sub
        End If
        If Grd.Selected.Rows.Count = 0 And Grd.Rows.Count > 0 Then
            Grd.Rows(0).Selected = True
        ElseIf Grd.Selected.Rows.Count > 0 And Grd.Rows.Count > 0 Then
            ' Up from row 0 wraps to the last row: with 5 rows, index 0 goes to 4.
            If Grd.Selected.Rows(0).Index = 0 Then
                Grd.Rows(Grd.Rows.Count - 1).Selected = True
            Else
                Grd.Rows(Grd.Selected.Rows(0).Index - 1).Selected = True
            End If
        End If
        If Grd.Selected.Rows.Count > 0 Then
            Grd.Selected.Rows(0).Activate()
        End If
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.ValueChanged
        If Loaded Then
            Nacist()
        End If
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        ' The ID column is hidden from the user but is still read from the selected row when the
        ' dialog closes with OK.
        e.Layout.Bands(0).Columns("ID").Hidden = True

        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(381)
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Header.Caption = Translator.LocalizedString(382)
        ' The abbreviation takes a quarter of the grid width and the name the remaining three
        ' quarters: an 800 px grid gives 200 and 600.
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Width = CInt(Grd.Width / 4)
        e.Layout.Bands(0).Columns("Nazev").Width = CInt(Grd.Width / 4 * 3)
    End Sub

    Private Sub Get_Nazev_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK result stores an ID. Cancel and closing with the window button both fall to
        ' Case Else and reset the ID to -1.
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If Grd.Selected.Rows.Count > 0 Then
                    iID = CInt(Grd.Selected.Rows(0).Cells("ID").Value)
                Else
                    ' With no selected row, OK is downgraded to None and a message is shown
                    ' instead of storing an ID.
                    DialogResult = Windows.Forms.DialogResult.None
                    MsgboxTranslated(Translator.LocalizedString(854), MsgBoxStyle.Information, Nothing, "")
                End If
            Case Else
                iID = -1
        End Select
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only while a row is selected. This runs after each load, each
    ''' key press, each mouse release and each selection change in the grid.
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

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()

    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Add()
        ' A positive return counts as a newly created partner. It is then flagged as a supplier,
        ' so the reload can list it under the supplier filter.
        Dim newId As Integer = Partner.GetNew.List()
        If newId > 0 Then
            Partner.JeDodavatel(newId) = True
            Nacist()
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Exceptions from any tool action are caught and passed to ErrorHandler instead of
        ' propagating out of the toolbar event.
        Try
            Select Case CStr(e.Tool.Key)
                Case "Add"
                    Add()
                Case "Export"
                    DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
