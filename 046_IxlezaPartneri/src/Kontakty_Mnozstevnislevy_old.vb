' Shows the SYSTEM_Kontakty_Indivceny_Ms rows (MJ_Od/MJ_Do range, Sleva, Cena) for one contact and
' one sub-product in the grid Grd, and lets the user add, edit or delete them. A caller sets
' iIDKontakt and iIDPodprodukt, then calls Nacist, which queries the rows, binds them, selects the
' first one and refreshes the toolbar. Toolbar tools and a row double-click lead to Add, Edit or
' Delete. Add and Edit open the Add_MnozstevSleva dialog with the same two IDs and reload only
' when it returns OK. Delete removes the selected rows and then reloads.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Ixleza.Controls

Public Class Kontakty_Mnozstevnislevy_old
    ''' <summary>
    ''' Both IDs stay -1 until a caller sets them. They must be set before Nacist, Add or Edit,
    ''' because they filter the query and are passed on to the dialog.
    ''' </summary>
    Public iIDKontakt As Integer = -1
    Public iIDPodprodukt As Integer = -1

    Public Sub Nacist()
        Try
            ' The INNER JOINs leave out any row whose sub-product has no matching parent in
            ' std_Produkty or no supplier in std_Kontakty. The first three selected columns are
            ' hidden by position in Grd_InitializeLayout, so keep ID, ID_Produkt and ID_Podprodukt
            ' first.
            Dim sSQL As String = "SELECT      dbo.SYSTEM_Kontakty_Indivceny_Ms.ID, " & _
            "            dbo.std_Produkty.ID AS ID_Produkt, " & _
            "            dbo.SKLAD_Produkty.ID AS ID_Podprodukt, " & _
            "           dbo.SYSTEM_Kontakty_Indivceny_Ms.MJ_Od, " & _
            "           dbo.SYSTEM_Kontakty_Indivceny_Ms.MJ_Do, " & _
            "           dbo.SYSTEM_Kontakty_Indivceny_Ms.Sleva, " & _
            "           dbo.SYSTEM_Kontakty_Indivceny_Ms.Cena" & _
            " FROM       dbo.std_Produkty INNER JOIN" & _
            "           dbo.SKLAD_Produkty INNER JOIN" & _
            "           dbo.std_Kontakty ON dbo.SKLAD_Produkty.ID_Dodavatel = dbo.std_Kontakty.ID ON dbo.std_Produkty.ID = dbo.SKLAD_Produkty.ID_Parent INNER JOIN" & _
            "           dbo.SYSTEM_Kontakty_Indivceny_Ms ON dbo.SKLAD_Produkty.ID = dbo.SYSTEM_Kontakty_Indivceny_Ms.ID_Podprodukt" & _
                                    " WHERE      ID_Kontakt=@ID_Kontakt AND  dbo.SYSTEM_Kontakty_Indivceny_Ms.ID_Podprodukt=@ID_Podprodukt" & _
                                    " ORDER BY   dbo.std_Produkty.Kod_Zbozi "
            Dim oDs As New DataSet
            Dim da As New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            ' The IDs are sent as parameters instead of being joined into the SQL text.
            da.SelectCommand.Parameters.AddWithValue("@ID_Kontakt", iIDKontakt)
            da.SelectCommand.Parameters.AddWithValue("@ID_Podprodukt", iIDPodprodukt)
            da.Fill(oDs, "Tbl")
            ' Binding a new DataSet fires InitializeLayout, which applies the captions, formats
            ' and hidden columns again.
            Grd.SetDataBinding(oDs, "Tbl")
            NETCore.Database.Close(da)
            ' Selecting the first row lets Set_Tlacitka enable Edit and Delete whenever the query
            ' returned data.
            If Grd.Rows.Count > 0 Then Grd.Rows(0).Selected = True

            Set_Tlacitka()
        Catch ex As Exception
            ' Any failure goes to the shared handler, and the grid keeps whatever it showed
            ' before.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'Set edit style

        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        ' Together with RowSelect, the user can select at most one row at a time.
        e.Layout.Override.SelectTypeRow = SelectType.Single
        'Kvuli designu skryje border a caption band
        Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.White
        Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.White
        Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' These columns are hidden by index, not by name. The ID values stay in the data, because
        ' Edit and Delete read them.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        ' Header captions come from translator keys, so the text follows the current language.
        Grd.DisplayLayout.Bands(0).Columns("MJ_Od").Header.Caption = Translator.LocalizedString(520)
        Grd.DisplayLayout.Bands(0).Columns("MJ_Do").Header.Caption = Translator.LocalizedString(521)
        Grd.DisplayLayout.Bands(0).Columns("Sleva").Header.Caption = Translator.LocalizedString(522)
        Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = Translator.LocalizedString(523)

        Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Sleva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' For example, a Sleva of 5 is shown as 5.00, using the current culture's decimal
        ' separator. MJ_Od and MJ_Do use "#0", so 10 is shown as 10.
        Grd.DisplayLayout.Bands(0).Columns("Sleva").Format = "#0.00"
        Grd.DisplayLayout.Bands(0).Columns("MJ_Od").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("MJ_Od").Format = "#0"
        Grd.DisplayLayout.Bands(0).Columns("MJ_Do").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("MJ_Do").Format = "#0"
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only while a row is selected, since Edit reads Selected.Rows(0)
    ''' and would fail without one.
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
    ''' Keyboard and mouse can both change the selection, so the button state is recalculated after
    ''' each.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Try
            Select Case e.Button.Name
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Edit opens only when the double-click landed on a row or inside one. Clicks on headers or
    ''' empty grid space fall through to the Exit Sub below.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim G As UltraGrid = CType(sender, UltraGrid)
        '***** V DoubleClick nejdrive zjistit na co bylo kliknuto ******************
        Dim element As Infragistics.Win.UIElement
        element = G.DisplayLayout.UIElement.LastElementEntered
        Dim selObject As Infragistics.Win.UIElement
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf (element) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = element

        Else
            ' If the element entered is a cell or text inside a row, its RowUIElement ancestor is
            ' looked up instead.
            selObject = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), _
                             Infragistics.Win.UltraWinGrid.RowUIElement)
            If selObject Is Nothing Then
                Exit Sub
            End If
            rowElement = CType(selObject, Infragistics.Win.UltraWinGrid.RowUIElement)
        End If
        '*************************************************************************
        Try
            ' Errors from Edit are swallowed here, so a failed double-click shows nothing to the
            ' user.
            Edit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Add()
        ' For a new record, an ID is reserved through NewID before the dialog opens and handed
        ' over in Tag, with AddNewMode telling the dialog to insert. The grid is reloaded only
        ' when the dialog returns OK.
        Dim F As New Add_MnozstevSleva
        F.iIDKontakt = iIDKontakt
        F.iIDPodprodukt = iIDPodprodukt
        F.AddNewMode = True
        F.Tag = NETCore.Database.NewID("SYSTEM_Kontakty_Indivceny_Ms")
        F.Nacist()
        If F.ShowDialog() = DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        Dim F As New Add_MnozstevSleva
        F.iIDKontakt = iIDKontakt
        F.iIDPodprodukt = iIDPodprodukt
        ' The dialog gets the ID of the first selected row. The toolbar enables Edit only when a
        ' row is selected, and a double-click selects the whole row through RowSelect.
        F.Tag = Grd.Selected.Rows(0).Cells("ID").Value
        F.Nacist()

        If F.ShowDialog() = DialogResult.OK Then
            Nacist()
        End If
    End Sub


    Private Sub Delete()
        ' Any answer other than Yes cancels without deleting anything.
        If UI.MsgboxTranslated(Translator.LocalizedString(524), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' Each selected row gets its own DELETE by ID, and its command is closed after it
            ' runs.
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Indivceny_Ms WHERE ID=@ID", NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
        Next
        ' Reloading rebuilds the grid and, through Nacist, resets the button state.
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These tool keys must match the ones Set_Tlacitka enables and disables. Unlike the
        ' double-click path, exceptions from these calls are not caught here.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
        End Select
    End Sub


End Class
