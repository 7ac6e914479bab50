''' <summary>
''' Shows IP address rows from the SHOP_BlackList table in a grid, either for one partner or for all
''' partners, and lets the user add, edit, delete and refresh them from a toolbar. Nacist loads the
''' rows and stores the partner ID in iIDPartner. Each toolbar action, and each dialog that closes
''' with OK, calls Nacist again with that stored ID, so the grid keeps the same filter. SetTlacitka
''' matches the Edit and Delete buttons to the number of selected rows, and it runs after every load
''' and every selection change. Add and Edit both open frmAllowIP with a row ID and a boolean that
''' is True for Add and False for Edit.
''' </summary>
Public Class ctlAllowIP
#Region "Declarations"

    ''' <summary>
    ''' A value of -1 means no partner filter. Before Nacist is first called, Refresh and the dialog
    ''' reloads use -1 and list all rows.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ReadOnly Property IDPartner As Integer
        Get
            Return iIDPartner
        End Get
    End Property

#End Region
#Region "Constructors"
    Sub New()
        InitializeComponent()
    End Sub
#End Region
#Region "Methods"

    Sub Nacist(ByVal IDPartner As Integer)
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        Application.DoEvents()
        Try
            iIDPartner = IDPartner
            Dim sSQL As String
            If IDPartner > -1 Then
                sSQL = "SELECT      ID,            IPAdresa " & _
                                " FROM       SHOP_BlackList" & _
                                                " WHERE IDPartner= @IDPartner"
            Else
                sSQL = "SELECT      ID,            IPAdresa " & _
                                " FROM       SHOP_BlackList" & _
                                                " "


            End If
            ' This is appended after either branch, so both queries list the highest IDs first.
            ' For example, Nacist(5) shows only rows whose IDPartner is 5, newest ID first, while
            ' Nacist(-1) shows every row.
            sSQL &= "  ORDER BY ID Desc "
            Dim da As New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            ' The parameter is added only in the branch whose SQL contains @IDPartner.
            If IDPartner > -1 Then da.SelectCommand.Parameters.AddWithValue("@IDPartner", Me.IDPartner)
            Dim dt As New DataTable()
            da.Fill(dt)
            grd.DataSource = dt
            Core.NETCore.Database.Close(da)

            ' This runs after the grid has been rebound, so the button state reflects the new
            ' rows.
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' This sits outside the Try, so the cursors are reset even when loading fails and the
        ' error goes to HandleErr.
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        Application.DoEvents()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The new record gets its ID from NewID for SHOP_BlackList before the dialog
                ' opens. The grid reloads only if the dialog returns OK.
                Dim frm As New frmAllowIP(Core.NETCore.Database.NewID("SHOP_BlackList"), True)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then Nacist(Me.iIDPartner)
            Case "Edit"
                ' This uses the first selected row. SetTlacitka enables Edit only when exactly one
                ' row is selected.
                Edit(grd.Selected.Rows(0).Cells("ID").Value)
            Case "Delete"
                If (Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1537), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes) Then
                    ' Each selected row is deleted with its own command after a single
                    ' confirmation. The grid is reloaded once, after the loop.
                    For i As Integer = 0 To grd.Selected.Rows.Count - 1
                        Dim cmd As New SqlClient.SqlCommand("DELETE SHOP_BlackList WHERE ID=@ID", Core.NETCore.Database.Connection)
                        cmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(i).Cells("ID").Value)
                        cmd.ExecuteNonQuery()
                        Core.NETCore.Database.Close(cmd)
                    Next
                    Nacist(Me.iIDPartner)
                End If

            Case "Refresh"
                Nacist(Me.iIDPartner)
        End Select
    End Sub

    Private Sub Edit(ByVal ID As Integer)
        Dim frm As New frmAllowIP(ID, False)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then Nacist(Me.iIDPartner)
    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' The three checks cover zero, several and one selected row, and exactly one of them applies.
    ''' For example, with 3 rows selected, Edit is disabled and Delete is enabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Toolbars(0).Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Toolbars(0).Tools("Delete").SharedProps.Enabled = False
        End If
        If grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Toolbars(0).Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Toolbars(0).Tools("Delete").SharedProps.Enabled = True
        End If
        If grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Toolbars(0).Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Toolbars(0).Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub grd_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grd.DoubleClickRow
        Edit(e.Row.Cells("ID").Value)
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' A click on any cell selects the whole row, and the toolbar actions read their IDs from
        ' grd.Selected.Rows.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        'Možnost filtrování
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        'Možnost kliknout na hlavičku grid sloupce
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        'Gridu nastavime výchozí výšku řádku podle fontu
        e.Layout.Override.DefaultRowHeight = 4

        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

        e.Layout.Grid.Height = 0

        'Zrušení mezer mezi buňkami pro mazání!!
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        'Barva pozadí grid sloupce
        e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.White

        'Barva pozadí grid řádku
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.White

        'Autofitovat šíři sloupců podle šíře gridu
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        'Zobrazení 1. Bandu
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 1

        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        'Nastavení vlastností sloupců
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("IPAdresa").Header.Caption = Translator.LocalizedString(1538)
        e.Layout.Bands(0).Columns("IPAdresa").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

    End Sub
#End Region

End Class
