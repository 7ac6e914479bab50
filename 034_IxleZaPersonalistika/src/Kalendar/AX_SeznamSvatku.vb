' Lists the rows of KALENDAR_SeznamSvatku (name, month, day) in a grid and lets the user add, edit
' and delete them through toolbar tools or a double-click. Every change goes through Nacist, which
' re-reads the whole table, rebinds the grid and then resets the toolbar. Toolbar state follows
' the grid selection through Set_Tlacitka. Add and edit open frm_SeznamSvatku_Edit and reselect
' the affected row by its ID after reloading.
Imports Core.NETCore.Database

Namespace Kalendar
Public Class AX_SeznamSvatku

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Entry point for the host; it only loads the data, so call it once the control is created.
    ''' </summary>
    Public Sub Init()
        Nacist()
    End Sub
#Region "Grid"
    ''' <summary>
    ''' Runs when the grid binds. Column 0 is hidden because it holds ID, the first field of the
    ''' SELECT in Nacist. Any error here is shown in a message box rather than thrown.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        'Nastaveni vlastnosti zobrazeni gridu
        Try

            'ZOBRAZENI VLASTNOSTI TABULKY
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            'BARVA RAMEČKU TABULKY
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

            'NASTAVENI ZOBRAZENI JEDNOTLIVYCH SLOUPCU
            e.Layout.Bands(0).ColHeadersVisible = True
            'Nastaveni viditelnosti sloupcu
            e.Layout.Bands(0).Columns(0).Hidden = True
            'Caption
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(51)
            e.Layout.Bands(0).Columns("Nazev").Width = 250
            e.Layout.Bands(0).Columns("Mesic").Header.Caption = Translator.LocalizedString(52)
            e.Layout.Bands(0).Columns("Mesic").Width = 50
            e.Layout.Bands(0).Columns("Den").Header.Caption = Translator.LocalizedString(53)
            e.Layout.Bands(0).Columns("Den").Width = 50

            'BARVA PRI TAZENI
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            'Pocet radku pro zobrazeni hlavicky
            e.Layout.Bands(0).ColHeaderLines = 1

            'Nastaveni filtrovani dat
            Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
           
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try


    End Sub


    Public Sub Nacist()
        ' The query sorts by month and then day, so rows appear in calendar order whatever order
        ' they were inserted in.
        Dim cmd As New SqlClient.SqlDataAdapter("SELECT ID, Nazev,  Mesic, Den FROM KALENDAR_SeznamSvatku ORDER BY Mesic ASC, Den ASC", Core.NETCore.Database.Connection)
        Dim Tbl As New DataSet

        cmd.Fill(Tbl, "tbl")

        Grd.BeginUpdate()
        ' The grid is rebound to a fresh DataSet each time, so the previous selection is lost and
        ' callers must reselect rows themselves.
        Grd.SetDataBinding(Tbl, "tbl")
        Grd.EndUpdate()

        Core.NETCore.Database.Close(cmd)

        'Nastaveni tlacitek nastroju
        Set_Tlacitka()

    End Sub
    'Podle aktualniho vybrani upravi tlacitka v toolbaru
    Private Sub Set_Tlacitka()
        ' With 0 rows selected, edit and delete are both off. With 1 row, both are on. With 2 or
        ' more, only delete is on, because editing works on a single record only.
        Dim Pocet As Integer = Grd.Selected.Rows.Count
        Select Case Pocet
            'Zadny radek neni oznacen
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Exit Select
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
                Exit Select
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
                Exit Select
        End Select
    End Sub

    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick
        ' Double-click edits only when exactly one row is selected, matching the rule in
        ' Set_Tlacitka.
        If Grd.Selected.Rows.Count = 1 Then fncEdit()
    End Sub


#End Region

#Region "Pridani do DB"

    Public Sub fncAdd()
        ' The ID is reserved before the dialog opens and passed to it together with mode 0, which
        ' marks an add.
        Dim ID As Integer = Core.NETCore.Database.NewID("KALENDAR_SeznamSvatku")
        Dim frm As New frm_SeznamSvatku_Edit(0, ID)
        Dim i As Long
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            'Vybrani nove pridaneho zaznamu
            For i = 0 To (Me.Grd.Rows.Count - 1)
                ' The cell text is compared with the Integer ID through VB's implicit conversion.
                ' After a reload, this finds and activates the new row.
                If Me.Grd.Rows(i).Cells("ID").Text = ID Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True
                    Exit For
                End If
            Next
        Else
            ' On cancel, any row stored under the reserved ID is deleted, so an abandoned add
            ' leaves no record behind. The adapter's SelectCommand is used only as a carrier for
            ' the DELETE statement.
            Dim Delete As New SqlClient.SqlDataAdapter("DELETE FROM KALENDAR_SeznamSvatku WHERE ID = @ID", Core.NETCore.Database.Connection)
            Delete.SelectCommand.Parameters.AddWithValue("@ID", ID)
            Delete.SelectCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(Delete)
        End If
        frm.Dispose()
        frm = Nothing

    End Sub

#End Region

#Region "Editovani zaznamu"
    Public Sub fncEdit()
        If Grd.Selected.Rows.Count = 1 Then
            ' The ID is read as text from the single selected row, then passed to the dialog with
            ' mode 1, which marks an edit.
            Dim ID As Long = Grd.Selected.Rows(0).Cells("ID").Text
            Dim frm As New frm_SeznamSvatku_Edit(1, CInt(ID))
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
                'Nastaveni vybraneho radku
                For i As Long = 0 To (Me.Grd.Rows.Count - 1)
                    If Me.Grd.Rows(i).Cells("ID").Text = ID Then
                        Grd.Rows(i).Activated = True
                        Grd.Rows(i).Selected = True
                        Exit For
                    End If
                Next
            End If

            frm.Dispose()
            frm = Nothing
        End If

    End Sub

#End Region

#Region "Mazani zaznamu"

    Public Sub fncDelete()
        If Grd.Selected.Rows.Count > 0 Then
            For i As Integer = 0 To (Grd.Selected.Rows.Count - 1)

                ' One DELETE runs per selected row. Nacist is called only after the loop finishes,
                ' because reloading earlier would rebind the grid and clear Selected.Rows while
                ' the loop is still indexing into it.
                Dim cmd As New SqlClient.SqlDataAdapter("DELETE FROM KALENDAR_SeznamSvatku WHERE ID = @ID", Core.NETCore.Database.Connection)
                cmd.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
                cmd.SelectCommand.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Next
            Nacist()

        End If

    End Sub

#End Region

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' The tool keys must match the ones enabled and disabled in Set_Tlacitka.
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()

        End Select
    End Sub

    ''' <summary>
    ''' Keeps the toolbar in step with every change of selection.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        'Nastaveni tlacitek nastroju
        Set_Tlacitka()
    End Sub

   
End Class
End Namespace
