' Lists the serial numbers tied to one document item in a grid, with a find bar for filtering and
' a toolbar for edit, export and refresh. Nacist(ID) stores the item ID. Every reload then queries
' for that ID, passes the query through the find bar to add its search condition, sorts it by
' Cislo and binds the result to the grid. Toolbar clicks, find requests and double-clicks all lead
' back to the private Nacist or to Edit. Edit opens Add_SerNum for the selected row and reloads
' when the dialog is not cancelled.
Imports infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class AX_SerialNum_Item
    Public Event event_ItemsCountChange(ByVal Items As Integer)

    Public Sub New()
        InitializeComponent()
        ' Sets up two searchable fields, Cislo and Datum, each labelled with its field name
        ' followed by a localized caption.
        AxFindBar1.Init_FindBar("Cislo:" & Translator.LocalizedString(1187), "Cislo", "Datum:" & Translator.LocalizedString(1188), "Datum")
    End Sub

    Public ReadOnly Property ItemsCount() As Integer
        Get
            ' Counts the rows bound by the last load, so it reflects any find-bar filter in
            ' effect.
            Return Grd.Rows.Count()
        End Get
    End Property
    ''' <summary>
    ''' When True, Edit shows a message instead of opening the dialog; loading and export still
    ''' work.
    ''' </summary>
    Dim iReadOnly As Boolean = False
    Public Property isReadOnly() As Boolean
        Get
            Return iReadOnly
        End Get

        Set(value As Boolean)
            iReadOnly = value
        End Set
    End Property

#Region "Dim iIDPolozka As Integer"
    ''' <summary>
    ''' Stays -1 until Nacist(ID) is called, so an earlier reload queries with ID -1.
    ''' </summary>
    Dim iIDPolozka As Integer = -1
    ''' <summary>
    ''' Nacti seriova cisla pro tuto polozku
    ''' </summary>
    ''' <param name="IDPolozka">ID polozky</param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDPolozka As Integer)
        ' Stored so that later reloads from the toolbar, the find bar or Edit reuse the same item.
        iIDPolozka = IDPolozka
        Nacist()
    End Sub

    ''' <summary>Nacti data</summary>
    ''' <remarks></remarks>
    Private Sub Nacist()

        ' Calling DoEvents around the cursor change lets the wait cursor paint before the blocking
        ' query runs.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            Dim sqlQuery As String
            ' Matches rows whose in-side or out-side item ID equals the stored ID.
            sqlQuery = "SELECT  ID, " & _
                                "       Cislo" & _
                            " FROM   DOKLADY_Polozky_Sernum" & _
                            " WHERE  ID_Polozka_In = " & iIDPolozka & _
                            " OR        ID_Polozka_Out = " & iIDPolozka & " "

            ' The find bar takes the base query and returns it with its search condition added.
            sqlQuery = AxFindBar1.SQL_GetTextQry(sqlQuery)
            ' Wrapping the filtered query as a derived table makes the ORDER BY apply to its final
            ' result.
            sqlQuery = "SELECT * from (" & sqlQuery & ") DTBL ORDER BY Cislo "

            Dim DS As New DataSet
            Dim dA As New SqlClient.SqlDataAdapter(sqlQuery, NETCore.Database.Connection)
            DS.Clear()
            ' The table name "Tbl" must match the binding member on the next line.
            dA.Fill(DS, "Tbl")
            Grd.SetDataBinding(DS, "Tbl")

            NETCore.Database.Close(dA)
            ' Preselecting the first row lets Set_Tlacitka enable Edit right after a load that
            ' returns rows.
            If (Me.Grd.Rows.Count > 0) Then Me.Grd.Rows(0).Selected = True
            Set_Tlacitka()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' The cursor is restored outside the Try, so this also runs after a handled error.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region


#Region "Grd ..."
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = CType(sender, UltraGrid)
        Dim row As RowUIElement
        ' Double-clicks with no RowUIElement at or above the element under the mouse, such as on
        ' empty space, exit without editing.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf element Is RowUIElement Then
            row = CType(element, RowUIElement)
        Else
            row = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If
        Edit()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        e.Layout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).ColHeadersVisible = False
        ' Column 0 is the query's ID and stays hidden; column 1 is Cislo.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Header.Caption = Translator.GetString(40)

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs after each load, key press and mouse release, because selection can change through any
    ''' of these.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If (Grd.Selected.Rows.Count > 0) Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
#End Region

#Region "  Menu - fce "

    Private Sub Edit()
        ' With several rows selected, only the first is edited.
        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub
        If iReadOnly Then
            UI.MsgboxTranslated(984, MsgBoxStyle.Information)
            Exit Sub
        End If

        Try
            Dim new_Frm As Add_SerNum
            new_Frm = New Add_SerNum(Grd.Selected.Rows.Item(0).Cells("ID").Value)

            ' Any result other than Cancel counts as a change and triggers a reload.
            If new_Frm.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then

                Nacist()
            End If
            new_Frm.Dispose()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region "UltraToolbarsManager1_ToolClick"

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Edit"
                Edit()
                ' Reloads after Edit whatever its outcome, including the read-only and cancel
                ' paths.
                Nacist()

            Case "Export"
                ' Exports the grid as currently shown, including find-bar filtering.
                NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Aktualizovat"
                Nacist()

        End Select
    End Sub

#End Region


    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        ' Each find request reloads using the find bar's current text.
        Nacist()
    End Sub

End Class
