' Shows and edits cross-reference links (CROSS_Connection rows) between OEM numbers and stock
' products in an UltraGrid, in one of two modes chosen by which of iIDOem or iIDSkupina holds a
' value other than -1. Nacist_Oem and Nacist_Produkt set the mode fields, query the database and
' bind the grid. Binding raises InitializeLayout and InitializeRow, which read the same fields to
' hide ID columns and colour rows, so the fields must be set before binding. SetLayout then
' enables toolbar tools from the mode and the current selection, and runs again after keyboard and
' mouse input on the grid. Toolbar clicks route to Delete, Edit, the add dialogs and export, and
' each change ends by calling Nacist to reload the active mode.
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Imports Core
Imports Core.NETCore

Public Class Synaptic_Cross_Replacing

    ''' <summary>
    ''' When a Karta_Oem instance is assigned here, its AfterAddGroup event reloads this view
    ''' through Karta_Oem_AfterAddGroup; while it is Nothing no handler fires.
    ''' </summary>
    Public WithEvents Karta_Oem As Karta_Oem

    ''' <summary>
    ''' Mode selectors, where -1 means unset. Each loader sets one and resets the other to -1, so
    ''' Nacist, Edit and Delete pick OEM mode when iIDOem is set and product mode otherwise.
    ''' SetLayout and the AddOE tool test for values above zero instead.
    ''' </summary>
    Public iIDOem As Integer = -1
    Public iIDSkupina As Integer = -1

    ''' <summary>
    ''' Reloads whichever mode is active, checking OEM first; with both fields at -1 it does nothing
    ''' and the grid keeps its current data.
    ''' </summary>
    Public Sub Nacist()
        If iIDOem <> -1 Then
            Nacist_Oem(iIDOem)
        ElseIf iIDSkupina <> -1 Then
            Nacist_Produkt(iIDSkupina)
        End If
    End Sub

    Public Sub Nacist_Oem(ByVal IDOem As Integer)
        Dim SqlStr As String
        Dim SqlStr2 As String
        Dim da As SqlDataAdapter
        Dim da2 As SqlDataAdapter
        Dim ds As DataSet

        ' The mode fields are set before SetDataBinding because the layout and row handlers raised
        ' by binding read them.
        iIDOem = IDOem
        iIDSkupina = -1
        ' Level-one rows: every product linked to this OEM, one row per CROSS_Connection, so
        ' ID_Spojeni identifies the row. ID_Produkt is selected twice. InitializeLayout hides the
        ' first six columns by position, leaving Kod_Zbozi and Nazev visible.
        SqlStr = "SELECT     CROSS_Oem.ID AS ID_Oem," & _
            "             SKLAD_Produkty.ID AS ID_Produkt," & _
            "             SKLAD_Produkty.ID AS ID_ProduktX," & _
            "             CROSS_Oem.OEM_Cislo," & _
            "             CROSS_Oem.OEM_Cislo_EX1," & _
            "             CROSS_Connection.ID AS ID_Spojeni," & _
            "             SKLAD_Produkty.Kod_Zbozi," & _
            "             SKLAD_CIS_Nazvy.Nazev" & _
            " FROM       CROSS_Oem INNER JOIN" & _
            "            CROSS_Connection ON " & _
            "             CROSS_Oem.ID = CROSS_Connection.ID_OEM" & _
            "             INNER JOIN" & _
            "            SKLAD_Produkty ON " & _
            "             CROSS_Connection.ID_Produkt = SKLAD_Produkty.ID" & _
            "             LEFT OUTER JOIN" & _
            "            SKLAD_CIS_Nazvy ON" & _
            "             SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
            " WHERE      CROSS_Oem.ID=@ID"
        ' Level-two rows: for each connection of this OEM, the other OEMs linked to the same
        ' product, found by joining CROSS_Connection to itself on ID_Produkt and excluding the OEM
        ' itself. ID_Spojeni holds this OEM's connection, the parent key, and ID_Spojeni_2 the
        ' other OEM's connection. For example, if OEMs 5 and 8 both link to product 40, the
        ' product-40 row under OEM 5 gets a child row for OEM 8.
        SqlStr2 = "SELECT     CROSS_Oem.ID AS ID_Oem," & _
        "             CROSS_Oem_1.ID AS ID_OemX ," & _
        "             CROSS_Connection.ID AS ID_Spojeni," & _
        "             CROSS_Connection_1.ID AS ID_Spojeni_2," & _
        "             CROSS_Oem_1.ID AS ID_Oem_2," & _
        "             CROSS_Vyrobci.ID_Typ AS TypVyrobce," & _
        "             CROSS_Oem_1.OEM_Cislo," & _
        "             CROSS_Vyrobci.Nazev AS Vyrobce," & _
        "             CROSS_Oem_1.Nazev_2 as Nazev" & _
        " FROM       CROSS_Oem INNER JOIN" & _
        "            CROSS_Connection ON " & _
        "             CROSS_Oem.ID = CROSS_Connection.ID_OEM" & _
        "             INNER JOIN" & _
        "            CROSS_Connection CROSS_Connection_1 ON " & _
        "             CROSS_Connection.ID_Produkt = CROSS_Connection_1.ID_Produkt" & _
        "             INNER JOIN" & _
        "            CROSS_Oem CROSS_Oem_1 ON " & _
        "             CROSS_Connection_1.ID_OEM = CROSS_Oem_1.ID" & _
        "  AND             CROSS_Oem.ID <> CROSS_Oem_1.ID" & _
        "            LEFT OUTER JOIN" & _
        "            SKLAD_CIS_Nazvy ON" & _
        "             CROSS_Oem_1.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
        "             LEFT OUTER JOIN" & _
        "            CROSS_Vyrobci ON" & _
        "             CROSS_Oem_1.ID_Vyrobce = CROSS_Vyrobci.ID" & _
        " WHERE      CROSS_Oem.ID=@ID"


        ds = New DataSet
        da = New SqlDataAdapter(SqlStr, NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID", iIDOem)
        da2 = New SqlDataAdapter(SqlStr2, NETCore.Database.Connection)
        da2.SelectCommand.Parameters.AddWithValue("@ID", iIDOem)

        ' Both tables are filled before the relation is added, because it links existing columns.
        ' It nests each Tbl2 row under the Tbl1 row with the same ID_Spojeni, which gives the grid
        ' its second band.
        da.Fill(ds, "Tbl1")
        da2.Fill(ds, "Tbl2")
        ds.Relations.Add("Level2", ds.Tables("Tbl1").Columns("ID_Spojeni"), ds.Tables("Tbl2").Columns("ID_Spojeni"))

        ' Binding raises InitializeLayout and InitializeRow. Selecting the first row lets the
        ' SetLayout call below apply the one-row state. With no rows, the zero-selection state
        ' applies.
        Grd.SetDataBinding(ds, "Tbl1")
        If Grd.Rows.Count > 0 Then
            Grd.Rows(0).Selected = True
        End If

        NETCore.Database.Close(da)
        NETCore.Database.Close(da2)


        SetLayout()
    End Sub

    ''' <summary>
    ''' Loads product mode: every OEM linked to the product IDSkupina, shown as a single band. The
    ''' wait cursor is set on this control and the main form and reset after the Try, so it is
    ''' restored whether the load succeeds or the error is handled. The DoEvents calls let the
    ''' cursor change paint around the query. No row is preselected, so SetLayout starts from the
    ''' zero-selection state.
    ''' </summary>
    Public Sub Nacist_Produkt(ByVal IDSkupina As Integer)
        Dim SqlStr As String
        Dim da As SqlDataAdapter
        Dim ds As DataSet

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            iIDOem = -1
            iIDSkupina = IDSkupina

            ' InitializeLayout hides columns 0 to 3 (ID_Oem, ID_Spojeni, TypVyrobce, ID_Produkt)
            ' by position, leaving OEM_Cislo, Vyrobce and Nazev visible.
            SqlStr = "SELECT     CROSS_Oem.ID AS ID_Oem," & _
        "             CROSS_Connection.ID AS ID_Spojeni," & _
                "             CROSS_Vyrobci.ID_Typ AS TypVyrobce," & _
                "             CROSS_Connection.ID_Produkt," & _
                "             CROSS_Oem.OEM_Cislo," & _
                "             CROSS_Vyrobci.Nazev AS Vyrobce," & _
                "             CROSS_Oem.Nazev_2 as Nazev" & _
        " FROM       CROSS_Oem INNER JOIN" & _
        "            CROSS_Connection ON " & _
        "            CROSS_Oem.ID = CROSS_Connection.ID_OEM" & _
        " LEFT OUTER JOIN" & _
        "            CROSS_Vyrobci ON" & _
        "             CROSS_Oem.ID_Vyrobce = CROSS_Vyrobci.ID" & _
        " LEFT OUTER JOIN" & _
        "            SKLAD_CIS_Nazvy ON CROSS_Oem.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
        " WHERE      CROSS_Connection.ID_Produkt=@ID"

            ds = New DataSet
            da = New SqlDataAdapter(SqlStr, NETCore.Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@ID", iIDSkupina)
            da.Fill(ds, "Tbl1")
            Grd.SetDataBinding(ds, "Tbl1")

            NETCore.Database.Close(da)
            SetLayout()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs when binding builds the layout. Settings shared by both modes apply first. The hidden
    ''' columns are then picked by index, so they depend on the column order of the SELECT lists
    ''' above. Any error, such as a missing band, is swallowed and leaves the layout partly set.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True


            ' OEM mode hides the first six columns of each band: the IDs, plus the OEM numbers in
            ' band 0 and TypVyrobce in band 1, which InitializeRow shows as row colour instead.
            If iIDOem <> -1 Then
                e.Layout.Bands(0).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

                e.Layout.Bands(1).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

                e.Layout.Bands(1).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

                e.Layout.Bands(0).Columns(0).Hidden = True
                e.Layout.Bands(0).Columns(1).Hidden = True
                e.Layout.Bands(0).Columns(2).Hidden = True
                e.Layout.Bands(0).Columns(3).Hidden = True
                e.Layout.Bands(0).Columns(4).Hidden = True
                e.Layout.Bands(0).Columns(5).Hidden = True

                e.Layout.Bands(1).Columns(0).Hidden = True
                e.Layout.Bands(1).Columns(1).Hidden = True
                e.Layout.Bands(1).Columns(2).Hidden = True
                e.Layout.Bands(1).Columns(3).Hidden = True
                e.Layout.Bands(1).Columns(4).Hidden = True
                e.Layout.Bands(1).Columns(5).Hidden = True

            End If

            If iIDSkupina <> -1 Then
                e.Layout.Bands(0).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

                e.Layout.Bands(0).Columns(0).Hidden = True
                e.Layout.Bands(0).Columns(1).Hidden = True
                e.Layout.Bands(0).Columns(2).Hidden = True
                e.Layout.Bands(0).Columns(3).Hidden = True

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is created. A blank Vyrobce or Nazev gets a gray, centred
    ''' placeholder assigned to the cell value itself. An error is swallowed, which leaves only that
    ''' row's formatting unfinished.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Band 0 rows in OE mode have no Vyrobce or TypVyrobce column, so those lookups are
            ' skipped for them.
            If e.Row.Band.Columns.Exists("Vyrobce") AndAlso Trim(e.Row.Cells("Vyrobce").Value & "") = "" Then
                e.Row.Cells("Vyrobce").Value = "<---<není>--->"
                e.Row.Cells("Vyrobce").Appearance.ForeColor = Color.Gray
                e.Row.Cells("Vyrobce").Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Nazev is selected in every band of both modes, so it needs no Exists check.
            If Trim(e.Row.Cells("Nazev").Value & "") = "" Then
                e.Row.Cells("Nazev").Value = "<---<není>--->"
                e.Row.Cells("Nazev").Appearance.ForeColor = Color.Gray
                e.Row.Cells("Nazev").Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' TypVyrobce picks the row colour: 1 is blue, 2 is green, anything else is black. A
            ' null value becomes "" and Val returns 0, so rows without a manufacturer are black.
            ' Bands without the column, such as band 0 in OEM mode, also count as 0.
            Select Case If(e.Row.Band.Columns.Exists("TypVyrobce"), Val(e.Row.Cells("TypVyrobce").Value & ""), 0)
                Case 1
                    e.Row.Appearance.ForeColor = Color.RoyalBlue
                Case 2
                    e.Row.Appearance.ForeColor = Color.Green
                Case Else
                    e.Row.Appearance.ForeColor = Color.Black
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables toolbar tools from the mode and the selection count. Only IDs above zero count as
    ''' loaded, so an ID of 0 falls to the last branch, which fills the control with lblInfo and
    ''' disables all four tools. In OEM mode, AddOE needs exactly one band-0 row because its handler
    ''' reads the product ID from that row. Karta and Delete need at least one selected row.
    ''' </summary>
    Public Sub SetLayout()
        If iIDOem > 0 Then
            If Grd.Selected.Rows.Count = 0 Then
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            ElseIf Grd.Selected.Rows.Count = 1 Then
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = True
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = True
                ElseIf Grd.Selected.Rows(0).Band.Index = 1 Then
                    Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = False
                End If
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
            lblInfo.Visible = False
        ElseIf iIDSkupina > 0 Then
            If Grd.Selected.Rows.Count = 0 Then
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            ElseIf Grd.Selected.Rows.Count = 1 Then
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
            lblInfo.Visible = False
        Else
            lblInfo.Dock = DockStyle.Fill
            lblInfo.Visible = True
            Me.UltraToolbarsManager1.Tools("AddSkupina").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("AddOE").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard and mouse input both change the grid selection, so tool states are recomputed after
    ''' each.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetLayout()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetLayout()
    End Sub

    ''' <summary>
    ''' Opens a detail card for the first selected row only. In OEM mode a band-0 row opens the
    ''' product by ID_Produkt and a band-1 row opens the other OEM by ID_OemX. In product mode the
    ''' row's OEM opens by ID_Oem. The toolbar enables Karta only while a row is selected, because
    ''' Rows(0) needs one.
    ''' </summary>
    Public Sub Edit()
        If iIDOem <> -1 Then
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                NETCore.Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)
            End If

            If Grd.Selected.Rows(0).Band.Index = 1 Then
                NETCore.Prevodniky.Cross.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_OemX").Value)
            End If
        End If


        If iIDSkupina <> -1 Then
            Try
                NETCore.Prevodniky.Cross.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Oem").Value)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the CROSS_Connection row behind each selected grid row after one confirmation, then
    ''' reloads. In OEM mode a band-0 row removes this OEM's link to the product (ID_Spojeni). A
    ''' band-1 row removes the other OEM's link to that product (ID_Spojeni_2) and leaves this OEM's
    ''' link in place. The loop reads the selection, so the reload must come after it.
    ''' </summary>
    Public Sub Delete()
        Dim i As Integer
        Dim cmd As SqlCommand

        If iIDOem <> -1 Then
            Try
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si odstranit spojení na vybraná čísla?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

                ' Each DELETE commits on its own. If one fails, the earlier ones stay done and the
                ' catch reloads the grid.
                For i = 0 To Grd.Selected.Rows.Count - 1
                    If Grd.Selected.Rows(i).Band.Index = 0 Then
                        cmd = New SqlCommand("DELETE CROSS_Connection where ID=@ID", NETCore.Database.Connection)
                        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID_Spojeni").Value)
                        Try
                            cmd.ExecuteNonQuery()
                        Finally
                            NETCore.Database.Close(cmd)
                        End Try
                    ElseIf Grd.Selected.Rows(i).Band.Index = 1 Then
                        cmd = New SqlCommand("DELETE CROSS_Connection where ID=@ID", NETCore.Database.Connection)
                        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID_Spojeni_2").Value)
                        Try
                            cmd.ExecuteNonQuery()
                        Finally
                            NETCore.Database.Close(cmd)
                        End Try
                    End If
                Next
                Nacist()

            Catch ex As Exception
                UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Try
                    Nacist()
                Catch ex2 As Exception
                    UI.ErrorHandler.HandleErr(ex2, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
            End Try
        End If


        ' Product mode has a single band, so each selected row's ID_Spojeni is that OEM's link to
        ' this product.
        If iIDSkupina <> -1 Then
            Try
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si odstranit spojení na vybraná čísla?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                For i = 0 To Grd.Selected.Rows.Count - 1
                    cmd = New SqlCommand("DELETE CROSS_Connection where ID=@ID", NETCore.Database.Connection)
                    cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID_Spojeni").Value)
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        NETCore.Database.Close(cmd)
                    End Try
                Next
                Nacist()

            Catch ex As Exception
                UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Nacist()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The first Select handles tools that act on the selection and export; the second handles the
    ''' add dialogs and refresh. Each key matches at most one case across both.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Delete"
                Delete()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Karta"
                Edit()
        End Select

        Select Case e.Tool.Key
            Case "AddOE"
                ' In OEM mode the new link is for the product of the single selected band-0 row;
                ' any other selection does nothing. For example, selecting the row with ID_Produkt
                ' 40 opens AddReplacingOE with a new CROSS_Connection ID and 40. A null ID_Produkt
                ' becomes 0 through Val.
                If iIDOem > 0 Then
                    If Grd.Selected.Rows.Count = 1 Then
                        If Grd.Selected.Rows(0).Band.Index = 0 Then
                            Dim sProduktovaPol As New AddReplacingOE(NETCore.Database.NewID("CROSS_Connection"), CInt(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "")))
                            If sProduktovaPol.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Nacist()
                            End If
                            ' The dialog is disposed whatever it returns, after any reload.
                            sProduktovaPol.Dispose()
                        End If
                    End If
                ElseIf iIDSkupina > 0 Then
                    Dim sProduktovaPol As New AddReplacingOE(NETCore.Database.NewID("CROSS_Connection"), iIDSkupina)
                    If sProduktovaPol.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    sProduktovaPol.Dispose()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("OE číslo není nastaveno.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case "AddSkupina"
                ' AddSkupina links a product to the current OEM, so only OEM mode opens the
                ' dialog. Product mode and the unset state show a message and stop.
                If iIDOem <> -1 Then
                    Dim sProduktovaPol As New AddReplacingGR(NETCore.Database.NewID("CROSS_Connection"), iIDOem)
                    If sProduktovaPol.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    sProduktovaPol.Dispose()
                ElseIf iIDSkupina > 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nelze přidat skupinu pouze OE číslo.", MsgBoxStyle.Information)
                    Exit Sub
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("OE číslo není nastaveno.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the active mode after the attached Karta_Oem adds a group.
    ''' </summary>
    Private Sub Karta_Oem_AfterAddGroup() Handles Karta_Oem.AfterAddGroup
        Nacist()
    End Sub

    ''' <summary>
    ''' Creates the designer controls that every method here uses: Grd, UltraToolbarsManager1 and
    ''' lblInfo.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
