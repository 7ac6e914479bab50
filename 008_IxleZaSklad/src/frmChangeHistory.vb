' Shows, newest ID first, the change-history rows for one ID_SkladKarta in a read-only grid. The
' constructor stores the ID and calls Nacist. Nacist builds the SQL, loads it into Grd and then
' calls Set_Tlacitka. Grd_InitializeLayout formats the columns by the query's aliases, and the
' grid's key and mouse handlers re-run Set_Tlacitka. The Loaded flag stays False until the first
' load is finished.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Ixleza.Controls.TSaver
Public Class frmChangeHistory
    ''' <summary>
    ''' Set once in the constructor before Nacist runs; it is the only filter in the query's WHERE
    ''' clause.
    ''' </summary>
    Private iID As Integer = -1
    Sub New(ID As Integer)
        ' While Loaded is False, txtFind_ValueChanged does not call Nacist, so control setup
        ' cannot trigger a second load before iID is set.
        Loaded = False
        InitializeComponent()
        iID = ID
        Nacist()
        Me.Text = "Historie změn skladové karty"
        Loaded = True
    End Sub

    Private Sub Nacist()
        ' The DoEvents calls around the cursor change let pending messages and the wait cursor be
        ' processed before the blocking query starts.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Windows.Forms.Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try
            ' The CASE turns ID_Zpusob codes 0, 2, 1 and 8 into translated labels, and any other
            ' code or NULL falls to the ELSE text. Quotes in each translation are doubled, so a
            ' label containing ' becomes '' and stays one SQL literal. The LEFT JOIN keeps history
            ' rows with no matching user, leaving Uzivatel empty.
            Dim Qry As String = "SELECT         SKLAD_Karty_ChangeHistory.ID," & _
                "                SKLAD_Karty_ChangeHistory.Datum ," & _
                "                 v_UZIVATELE_Jmeno.Uzivatel," & _
                "                 SKLAD_Karty_ChangeHistory.New_Min ," & _
                "                 SKLAD_Karty_ChangeHistory.New_Max ," & _
                "                 CASE " & _
                            "					WHEN SKLAD_Karty_ChangeHistory.ID_Zpusob=" & 0 & " THEN '" & Replace(TranslateObject("Ruční úprava"), "'", "''") & "' " & _
                            "					WHEN SKLAD_Karty_ChangeHistory.ID_Zpusob=" & 2 & " THEN '" & Replace(TranslateObject("Systém"), "'", "''") & "' " & _
                            "					WHEN SKLAD_Karty_ChangeHistory.ID_Zpusob=" & 1 & " THEN '" & Replace(TranslateObject("Import"), "'", "''") & "' " & _
                            "					WHEN SKLAD_Karty_ChangeHistory.ID_Zpusob=" & 8 & " THEN '" & Replace(TranslateObject("Zákazník"), "'", "''") & "' " & _
                            "					ELSE '(není informace)' " & _
                        "				END as Zpusob  " & _
                " FROM           SKLAD_Karty_ChangeHistory  with (nolock)  " & _
                "                    LEFT JOIN " & _
                "               v_UZIVATELE_Jmeno " & _
                "               ON SKLAD_Karty_ChangeHistory.ID_Uzivatel=v_UZIVATELE_Jmeno.ID" & _
                " WHERE          SKLAD_Karty_ChangeHistory.ID_SkladKarta=" & iID & _
                " ORDER BY       SKLAD_Karty_ChangeHistory.ID Desc "

            ' Set_Tlacitka runs after the load so the Delete tool matches the new row count.
            Grd.LoadData(Qry, True)
            Set_Tlacitka()
            Grd.Focus()
        Catch ex As Exception
            ' After the error is handled, execution continues to the cursor reset below.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ' This sits outside the Try, so both cursors return to Default whether or not the load
        ' failed.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.Default
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Windows.Forms.Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Setting Cancel lets a caller that opened the form with ShowDialog tell this exit apart.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Loaded Then
            Nacist()
        End If
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Columns are looked up by the SQL aliases, so renaming an alias in Nacist requires the
        ' same change here.
        e.Layout.Bands(0).Columns("ID").Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Uživatel"
        e.Layout.Bands(0).Columns("New_Min").Header.Caption = "Min"
        e.Layout.Bands(0).Columns("New_Max").Header.Caption = "Max"
        e.Layout.Bands(0).Columns("Zpusob").Header.Caption = "Způsob změny"
        ' These formats only change how values are shown; the grid keeps the underlying date and
        ' number values.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"
        e.Layout.Bands(0).Columns("New_Min").Format = "#0.00"
        e.Layout.Bands(0).Columns("New_Max").Format = "#0.00"
        e.Layout.Bands(0).Columns("New_Min").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("New_Max").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


    End Sub
    Private Sub Get_Nazev_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub Set_Tlacitka()
        ' Delete is enabled only when the grid holds at least one row.
        If Grd.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub
    Dim Loaded As Boolean
    Private Sub Grd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
End Class
