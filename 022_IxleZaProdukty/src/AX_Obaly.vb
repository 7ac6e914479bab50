' Shows one product's properties in a grid and lets the user delete them. The product ID is kept
' in the control's Tag through p_KrataProduktuID, so it must be set before Nacist_Vlastnosti loads
' the rows, binds them to Grd and refreshes the toolbar. Toolbar, menu and double-click handlers
' route to vls_Add, vls_Edit and vls_Delete. Delete reloads the grid afterwards, and Set_Tlacitka
' keeps Edit and Delete enabled only while a row is selected.
Imports System.Data.SqlClient
Imports IxleZa.Cross
Imports Core.NETCore.Database
Imports Core.NETCore.UI.ErrorHandler
Imports Core.CurrentConnection

Public Class AX_Obaly
    ''' <summary>
    ''' Table that vls_Delete removes rows from.
    ''' </summary>
    Dim cTable As String = "SKLAD_Produkty_Vlastnosti"

    ''' <summary>
    ''' The ID lives in Tag and is read back with Val, so non-numeric Tag text reads as 0.
    ''' </summary>
    Public Property p_KrataProduktuID() As Integer
        Get
            Return Val(Me.Tag)
        End Get
        Set(ByVal Value As Integer)
            Me.Tag = Value
        End Set
    End Property

    ''' <summary>
    ''' These properties and the two colour properties below pass straight through to the grid
    ''' caption.
    ''' </summary>
    Public Property p_GridLabelText() As String
        Get
            Return Me.Grd.Text
        End Get
        Set(ByVal Value As String)
            Me.Grd.Text = Value
        End Set
    End Property

    Public Property p_GridLabelBackColor() As System.Drawing.Color
        Get
            Return Me.Grd.DisplayLayout.CaptionAppearance.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.Grd.DisplayLayout.CaptionAppearance.BackColor = Value
        End Set
    End Property

    Public Property p_GridLabelForeColor() As System.Drawing.Color
        Get
            Return Me.Grd.DisplayLayout.CaptionAppearance.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.Grd.DisplayLayout.CaptionAppearance.ForeColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the grid for the product in Tag, replacing any earlier binding.
    ''' </summary>
    Public Sub Nacist_Vlastnosti()
        Dim strSQl As String
        Dim cSelect As String = " dbo.SKLAD_Produkty_Vlastnosti.ID, Nazev, Hodnota_Text, Val_3 "


        ' The RIGHT OUTER JOIN keeps property rows that have no unit, and the LEFT OUTER JOIN
        ' keeps rows whose ID_Vlastnost has no catalog entry.
        strSQl = "SELECT   " & cSelect & " FROM       dbo.a_Ciselnik RIGHT OUTER JOIN             dbo.SKLAD_Produkty_Vlastnosti ON dbo.a_Ciselnik.ID = dbo.SKLAD_Produkty_Vlastnosti.ID_MernaJednotka LEFT OUTER JOIN             dbo.SKLAD_CIS_Vlastnosti ON dbo.SKLAD_Produkty_Vlastnosti.ID_Vlastnost = dbo.SKLAD_CIS_Vlastnosti.ID where ID_Produkt=" & Val(Me.Tag)

        Try


            Dim myDataSet As New DataSet
            Dim oleAdapter As SqlDataAdapter

            oleAdapter = New SqlDataAdapter(strSQl, Connection)
            oleAdapter.Fill(myDataSet, "Vlastnosti")
            ' Columns are renamed by position, so cSelect's order matters: for example, Val_3 at
            ' index 3 becomes "M. Jednotka". Column 0 keeps the ID that vls_Delete reads.
            myDataSet.Tables(0).Columns(1).ColumnName = "Vlastnost"
            myDataSet.Tables(0).Columns(2).ColumnName = "Hodnota"
            myDataSet.Tables(0).Columns(3).ColumnName = "M. Jednotka"
            Grd.SetDataBinding(myDataSet, "Vlastnosti")
            Close(oleAdapter)
            ' Rebinding can change the selection, so the button state is recomputed.
            Set_Tlacitka()
        Catch ex As Exception
            ' On failure the error goes to HandleErr with this method, and the grid keeps whatever
            ' it showed before.
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub

    Public Sub vls_Add()


    End Sub

    Public Sub vls_Edit()


    End Sub

    ''' <summary>
    ''' Deletes the row whose ID is in column 0 of the first selected grid row, then reloads the
    ''' grid. A selection is needed, which Set_Tlacitka enforces by disabling Delete when none
    ''' exists.
    ''' </summary>
    Public Sub vls_Delete()
        Dim oRec As New ADODB.Recordset

        ' Opening a Recordset on a DELETE statement runs the statement on the ADO connection.
        oRec.Open("DELETE " & cTable & " where ID=" & Val(Grd.Selected.Rows(0).Cells(0).Text), mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        oRec = Nothing

        Nacist_Vlastnosti()

    End Sub

    ''' <summary>
    ''' Routes toolbar buttons by name, then re-evaluates which buttons are enabled.
    ''' </summary>
    Private Sub Tool_Vlastnosti_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Name
            Case "Add"
                vls_Add()
            Case "Edit"
                vls_Edit()
            Case "Delete"
                vls_Delete()
        End Select
        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Single-row selection means Selected.Rows holds at most one row. The hidden column 0 is the
    ''' ID, and column 2 (Hodnota) is right-aligned.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
        Set_Tlacitka()


    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub


    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' For example, with no row selected, Edit and Delete are disabled. After a click selects a
    ''' row, the mouse-up handler enables both.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub mn_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        vls_Add()

    End Sub

    Private Sub mn_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        vls_Edit()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        vls_Delete()
    End Sub

    ''' <summary>
    ''' Edits only when exactly one row is selected. Any exception raised here is swallowed.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Try

            If Grd.Selected.Rows.Count = 1 Then
                vls_Edit()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Routes toolbar tools by key, and "Aktualizovat" reloads the grid from the database.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                vls_Add()
            Case "Edit"
                vls_Edit()
            Case "Delete"
                vls_Delete()
            Case "Aktualizovat"
                Nacist_Vlastnosti()
        End Select
    End Sub
End Class
