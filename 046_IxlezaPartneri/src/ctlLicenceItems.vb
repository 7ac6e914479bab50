' Shows the items of one licence in a grid and lets the user add, edit, delete and reload them,
' reporting the row count to the host through OnChange. The public Nacist overload must be called
' first: it stores the partner, licence and two currency IDs that the query and the item dialog
' both use, then runs the private Nacist. Every change (dialog OK, delete) and the reload tool end
' in the private Nacist, which requeries the grid and resets the toolbar buttons. Row
' initialization then marks each row as inside or outside its invoicing period.
Imports Core.NETCore.UI


Public Class ctlLicenceItems
    ''' <summary>
    ''' Raised after each successful load with Grd.Rows.Count; a failed load skips it because the
    ''' exception jumps past the RaiseEvent.
    ''' </summary>
    Public Event OnChange(ByVal Items As Integer)

    ''' <summary>
    ''' All four IDs stay -1 until the public Nacist sets them, so a reload before that filters on
    ''' ID_Licence=-1.
    ''' </summary>
    Private iIDPartner As Int32 = -1
    Private iIDLicence As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1

    Public Sub Nacist(ByVal IDPartner As Integer, ByVal IDLicence As Integer, IDMena As Integer, ByVal IDMenaCizi As Integer)
        Me.iIDPartner = IDPartner
        Me.iIDLicence = IDLicence
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi

        ' Added here and not in the private Nacist, so reloads from the toolbar, dialogs or delete
        ' don't add the sum again.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CenaCelkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Mena)
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim _sqltext As String
            ' InvoiceActive is 1 when InvoiceFrom is at or before now and InvoiceTo is today or
            ' later or null: with InvoiceFrom yesterday and InvoiceTo null it is 1, with InvoiceTo
            ' yesterday it is 0. InvoiceTo is compared to the date-only cast, so an item ending
            ' today stays active all day. Active is an empty placeholder that Grd_InitializeRow
            ' fills with an icon. ID and InvoiceActive must stay the first two columns, because
            ' the layout hides them by position.
            _sqltext = "SELECT" & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.ID, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE WHEN InvoiceFrom <= GetDate() AND (InvoiceTo >= CAST(GetDate() as DATE) OR InvoiceTo is null) THEN 1 ELSE 0 END as InvoiceActive, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as Active, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.Kod_Zbozi as Polozka , " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.Nazev_2 as Nazev, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.Mnozstvi, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "MJednotky.Val_2 as MJednotka, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.Cena_Celkem_PoSleve as CenaCelkem," & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.ValidFrom, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.ValidTo, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.InvoiceFrom, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.InvoiceTo, " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences.Poznamka" & _
                       " FROM" & vbTab & vbTab & vbTab & vbTab & "GLOBAL_Tasks_Licences with (nolock) " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=GLOBAL_Tasks_Licences.ID_Skupina " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik MJednotky ON MJednotky.ID=GLOBAL_Tasks_Licences.ID_MJednotka" & _
                        " WHERE" & vbTab & vbTab & vbTab & "ID_Licence=" & iIDLicence

            Grd.LoadData(_sqltext, True)
            RaiseEvent OnChange(Grd.Rows.Count)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs in Finally so the buttons match the current selection even when loading fails.
            SetButtonLayout()
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub Add()
        ' The new record's ID is taken from NewID before the dialog opens, and the grid reloads
        ' only when the dialog returns OK.
        Dim _F As New frmLicenceItem(Core.NETCore.Database.NewID("GLOBAL_Tasks_Licences"), iIDPartner, iIDLicence, iIDMena, iIDMenaCizi, Ixleza.Controls.Enums.OpenModeList.Add)
        If _F.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Uses the single selected ID; the Edit tool is only enabled with exactly one row
        ' selected, but Grd_OnEdit calls this without that check.
        Dim _F As New frmLicenceItem(Grd.SelectedID, iIDPartner, iIDLicence, iIDMena, iIDMenaCizi, Ixleza.Controls.Enums.OpenModeList.Edit)
        If _F.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        Dim _SQLcmd As New SqlClient.SqlCommand
        _SQLcmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Each selected ID is deleted by its own command on the shared connection, so if one
            ' delete fails, the earlier ones stay done and the reload is skipped, while Finally
            ' still closes the command.
            For Each id As Integer In Grd.SelectedIDs
                _SQLcmd.CommandText = "DELETE GLOBAL_Tasks_Licences WHERE ID=" & id
                _SQLcmd.ExecuteNonQuery()
            Next
            Nacist()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(_SQLcmd)
        End Try
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        If Me.DesignMode Then
            Exit Sub
        End If
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Columns(0) and Columns(1) are ID and InvoiceActive by the SELECT order; InvoiceActive
        ' stays in the row data for Grd_InitializeRow to read.
        With e.Layout.Bands(0)

            'Skryte sloupce
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True

            .Columns("Poznamka").Hidden = True


            With .Columns("Polozka")
                .Width = 90
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Header.Caption = "Kód"
            End With

            With .Columns("Nazev")
                .Width = 150
                .Header.Caption = "Název"
            End With

            'Aktivita fakturace
            With .Columns("Active")
                ' The column shows only the per-row icon, so the caption is an image and the width
                ' is locked at 22.
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.Info_16__2_

                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .MinWidth = 22
                .MaxWidth = 22
                .LockedWidth = True
                .Hidden = False
            End With

            With .Columns("Mnozstvi")
                .Format = "#0.00"
                .Header.Caption = "Množství"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("CenaCelkem")
                ' Right-aligned and bold like Mnozstvi; the grid sum added in the public Nacist is
                ' on this column.
                .Format = "# ### ##0.00"
                .Header.Caption = "Cena celkem"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("MJednotka")
                .Header.Caption = "MJ"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .MinWidth = 40
                .MaxWidth = 40
                .Width = 40
                .LockedWidth = True
            End With

            With .Columns("ValidFrom")
                .Format = "dd.MM.yyyy"
                .Header.Caption = "Platnost (od)"
                .Hidden = True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            With .Columns("ValidTo")
                .Format = "dd.MM.yyyy"
                .Header.Caption = "Platnost (do)"
                ' A null ValidTo means no end, matching how the query treats a null InvoiceTo as
                ' still active.
                .NullText = "(bez omezení)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            With .Columns("InvoiceFrom")
                .Format = "dd.MM.yyyy"
                .Header.Caption = "Fakturace (od)"
                .Hidden = True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            With .Columns("InvoiceTo")
                .Format = "dd.MM.yyyy"
                .Header.Caption = "Fakturace (do)"
                .NullText = "(bez omezení)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            ' Poznamka is hidden as a column but shown as gray preview text under each row, up to
            ' 5 lines.
            .AutoPreviewField = "Poznamka"
            .AutoPreviewEnabled = True
            .AutoPreviewMaxLines = 5
            .Override.RowPreviewAppearance.ForeColor = Color.DimGray

        End With

        ' Runs last, after all the column defaults set above.
        CtlVzhled1.LoadVzhled(Grd, "PARTNER_LICENCE_ITEMS_7_1_382")

    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        ' The three appearances are created on the first row and reused; the Exists checks keep
        ' later rows and reloads from adding duplicates.
        If Not (Grd.DisplayLayout.Appearances.Exists("apActive")) Then
            Dim _ApActive As New Infragistics.Win.Appearance("apActive")
            _ApActive.Image = My.Resources.process_green_16
            Grd.DisplayLayout.Appearances.Add(_ApActive)
        End If
        If Not (Grd.DisplayLayout.Appearances.Exists("apInActive")) Then
            Dim _ApActive As New Infragistics.Win.Appearance("apInActive")
            _ApActive.Image = My.Resources.history_16
            Grd.DisplayLayout.Appearances.Add(_ApActive)
        End If
        If Not (Grd.DisplayLayout.Appearances.Exists("apInActiveRow")) Then
            Dim _ApActive As New Infragistics.Win.Appearance("apInActiveRow")
            _ApActive.ForeColor = Color.Gray
            Grd.DisplayLayout.Appearances.Add(_ApActive)
        End If

        ' Appending "" turns a null value into an empty string, which Val reads as 0, so a null
        ' InvoiceActive counts as inactive and gets the history icon and gray text.
        If Val(e.Row.Cells("InvoiceActive").Value & "") = 1 Then
            e.Row.Cells("Active").Appearance = Grd.DisplayLayout.Appearances("apActive")
        Else
            e.Row.Cells("Active").Appearance = Grd.DisplayLayout.Appearances("apInActive")
            e.Row.Appearance = Grd.DisplayLayout.Appearances("apInActiveRow")
        End If
    End Sub

    ''' <summary>
    ''' Raised by the grid itself, so editing starts here without going through the toolbar button
    ''' state.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        ' Edit needs exactly one selected row, Delete works for any count above zero, and both are
        ' off with no selection.
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        ElseIf Grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

End Class
