' Shows, for one product group, every supplier's price-list rows in an editable grid where a
' percentage typed into Sleva produces a discounted price. InitControl(IDGroup) stores the group
' in iIDGroup and calls the private InitControl. That method gets the supplier IDs from
' GetSuppliers, runs one price query per supplier and appends the rows to a new DataTable that is
' bound to grd. The toolbar and the grid's edit event open frmPriceListEPItem or delete rows
' through CenikEP, then reload the grid. SetButtonLayout enables Edit and Delete from the current
' grid selection.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class ctlPriceEPPreview

    ''' <summary>
    ''' Stays -1 until the public InitControl sets it, so both queries would filter on ID_Produkt=-1
    ''' if the private loader ran first. It is kept so later reloads from the toolbar reuse the same
    ''' group.
    ''' </summary>
    Private iIDGroup As Integer = -1

#Region "Publicke metody"

    Public Sub InitControl(ByVal IDGroup As Integer)

        iIDGroup = IDGroup

        InitControl()

    End Sub


#End Region

#Region "Privatni metody"

    ''' <summary>
    ''' Builds a new DataTable on every call, so each reload replaces all rows and drops any Sleva
    ''' values typed since the last load. One command and one reader serve every supplier's query in
    ''' turn.
    ''' </summary>
    Private Sub InitControl()

        Dim cmd As New SqlCommand
        Dim dReader As SqlDataReader = Nothing
        Dim sQry As String
        cmd.Connection = Database.Connection

        Try

            Dim DT As New DataTable("PriceTable")

            DT.Columns.Add("ID", GetType(Integer))
            DT.Columns.Add("Dodavatel", GetType(String))
            DT.Columns.Add("Cena", GetType(Decimal))
            DT.Columns.Add("Sleva", GetType(Decimal))
            DT.Columns.Add("CenaPoSleve", GetType(Decimal))
            DT.Columns.Add("Datum", GetType(Date))
            DT.Columns.Add("DaysPast", GetType(Integer))

            ' GetSuppliers also runs SetButtonLayout in its Finally block, so the toolbar state is
            ' refreshed before the new rows are bound.
            For Each Item As Integer In GetSuppliers()

                ' Název dodavatele
                Dim sDodavatel As String = Core.NETCore.Partneri.Partner.Nazev(Item)

                ' Plus informace o řešení prefixu a podlechy u dodavatele
                Dim bUsePrefix As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(Item)
                ' These two per-supplier flags decide how strictly price rows are matched to the
                ' cross-reference rows in the join below.
                Dim bUseBrand As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(Item)

                ' Rows always join on Cizi_Kod, with Znacka and Prefix added to the join only when
                ' the supplier's flags are set. Ordering by Is_True descending applies within one
                ' supplier's block, because each supplier's rows are appended after the previous
                ' supplier's.
                sQry = "SELECT         SYSTEM_Kontakty_CenikEP.ID, " _
                    & "				SYSTEM_Kontakty_CenikEP.Cena, " _
                    & "				SYSTEM_Kontakty_CenikEP.ID_Mena, " _
                    & "				SYSTEM_Kontakty_CenikEP.Mena, " _
                    & "				SYSTEM_Kontakty_CenikEP.Datum_Akt as Datum, " _
                    & "				DATEDIFF(day,SYSTEM_Kontakty_CenikEP.Datum_Akt, GetDate()) as DaysPast" _
                    & " FROM			" _
                    & "SYSTEM_Kontakty_Cross with (nolock) " _
                    & "				INNER JOIN " _
                    & "				SYSTEM_Kontakty_CenikEP with (nolock)  " _
                    & "				ON	SYSTEM_Kontakty_Cross.Cizi_Kod = SYSTEM_Kontakty_CenikEP.Cizi_Kod " _
                    & "				" & IIf(bUseBrand, " AND SYSTEM_Kontakty_CenikEP.Znacka = SYSTEM_Kontakty_Cross.Znacka ", "") & " " _
                    & "				" & IIf(bUsePrefix, " AND SYSTEM_Kontakty_CenikEP.Prefix = SYSTEM_Kontakty_Cross.Prefix ", "") & " " _
                    & "WHERE          SYSTEM_Kontakty_Cross.ID_Produkt=" & iIDGroup & " AND  " _
                    & "               SYSTEM_Kontakty_Cross.ID_Kontakt=" & Item & " AND  " _
                    & "               SYSTEM_Kontakty_CenikEP.ID_Kontakt=" & Item & " " _
                    & "ORDER BY		SYSTEM_Kontakty_Cross.Is_True Desc       "

                cmd.CommandText = sQry
                dReader = cmd.ExecuteReader

                Dim DR As DataRow

                While dReader.Read

                    DR = DT.Rows.Add

                    DR("ID") = dReader.Item("ID")
                    DR("Dodavatel") = sDodavatel
                    DR("Cena") = dReader.Item("Cena")
                    ' A new row starts with no discount, so CenaPoSleve equals Cena until a Sleva
                    ' value is entered.
                    DR("Sleva") = DBNull.Value
                    DR("CenaPoSleve") = dReader.Item("Cena")
                    DR("Datum") = dReader.Item("Datum")
                    DR("DaysPast") = dReader.Item("DaysPast")

                End While

                ' The reader must be closed before the next iteration calls ExecuteReader on the
                ' same command and connection.
                dReader.Close()

            Next

            ' Marks every loaded row as unchanged before binding, so the grid starts from a clean
            ' row state.
            DT.AcceptChanges()
            grd.DataSource = DT

        Catch ex As Exception
            ' On an error the DataSource assignment is skipped, and the grid keeps whatever it
            ' showed before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on both the success and error paths; dReader may still be Nothing if the first
            ' query failed to start.
            Database.Close(dReader, cmd)
        End Try
    End Sub

    Private Function GetSuppliers() As List(Of Integer)

        Dim cmd As New SqlCommand
        Dim dReader As SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Dim L As New List(Of Integer)

        Try

            ' DISTINCT returns each supplier once, so each supplier's price query runs only once
            ' per load.
            cmd.CommandText = "SELECT distinct ID_Kontakt FROM SYSTEM_Kontakty_Cross with (nolock) WHERE ID_Produkt=" & iIDGroup

            dReader = cmd.ExecuteReader

            While dReader.Read
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so null,
                ' zero and negative IDs are all skipped.
                If Val(dReader.Item("ID_Kontakt") & "") > 0 Then
                    L.Add(dReader.Item("ID_Kontakt"))
                End If
            End While

            dReader.Close()

            Return L

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' After an error the caller still gets the IDs collected so far, possibly none, and
            ' loads only those suppliers.
            Return L
        Finally
            Database.Close(dReader, cmd)

            SetButtonLayout()
        End Try

    End Function

    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange

        ' Only edits in the Sleva column recalculate. The first Update pushes the row's pending
        ' changes before the cells are read, and the second pushes the computed CenaPoSleve.
        If e.Cell.Column.Key = "Sleva" Then
            e.Cell.Row.Update()
            ' CenaPoSleve is Cena minus Sleva percent of Cena. For example, Cena 200 and Sleva 15
            ' give 200 - (200/100)*15 = 170.
            e.Cell.Row.Cells("CenaPoSleve").Value = Database.cSysnum(e.Cell.Row.Cells("Cena").Value & "") _
                                                    - ((Database.cSysnum(e.Cell.Row.Cells("Cena").Value & "") / 100) * Database.cSysnum(e.Cell.Row.Cells("Sleva").Value & ""))
            e.Cell.Row.Update()
        End If


    End Sub

    Private Sub grd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.GotFocus
        ' Entering edit mode on focus lets typing go straight into the active cell without a click
        ' first.
        grd.PerformAction(UltraGridAction.EnterEditMode, False, False)
    End Sub


    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

        ' The percentage widths below add up to 100 of the control's width, plus a fixed 40 px for
        ' DaysPast. For example, on an 800 px control Dodavatel gets 360. ResizeAllColumns then
        ' scales the columns to fit the grid.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            .ColHeaderLines = 1

            .Override.AllowRowFiltering = DefaultableBoolean.False
            .Override.HeaderClickAction = HeaderClickAction.Select
            .Override.CellClickAction = UltraWinGrid.CellClickAction.Edit
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue

            ' ID
            With .Columns("ID")
                .Hidden = True
            End With

            With .Columns("Dodavatel")
                ' Every column except Sleva is Disabled. ForeColorDisabled set to black keeps
                ' those cells readable instead of greyed.
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect

                .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Left
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Drawing.Color.Black

                .Header.Caption = "Dodavatel"

                .Width = Me.Width / 100 * 45

            End With

            ' NAkup
            With .Columns("Cena")
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect

                .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Drawing.Color.Black
                .Format = "# ### ##0.00"

                .Header.Caption = "MOC"

                .Width = Me.Width / 100 * 15

            End With

            ' Sleva
            With .Columns("Sleva")
                ' Sleva is the only editable column, and its input goes through
                ' UltraNumericEditor1.
                .CellActivation = Activation.AllowEdit
                .CellAppearance.BackColor = System.Drawing.Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .EditorComponent = UltraNumericEditor1

                .Header.Caption = "Sleva (%)"
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Width = Me.Width / 100 * 10

            End With

            ' CenaPoSleve
            With .Columns("CenaPoSleve")
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect

                .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.ForeColorDisabled = Drawing.Color.Black
                .Format = "# ### ##0.00"

                .Header.Caption = "Po slevě"

                .Width = Me.Width / 100 * 15

            End With

            ' Datum
            With .Columns("Datum")
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect

                .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.False
                .CellAppearance.FontData.SizeInPoints = 9

                .CellAppearance.ForeColorDisabled = Drawing.Color.Black
                .Format = "dd.MM.yyyy HH:mm"

                .Header.Caption = "Aktualizace"

                .Width = Me.Width / 100 * 15

            End With

            ' DaysPast
            With .Columns("DaysPast")
                .CellActivation = Activation.Disabled
                .CellClickAction = CellClickAction.RowSelect

                .CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.FontData.Bold = DefaultableBoolean.False
                .CellAppearance.FontData.SizeInPoints = 8
                .CellAppearance.ForeColorDisabled = Drawing.Color.Black

                .Header.Appearance.Image = My.Resources.clock_info_16
                .Header.Appearance.ImageVAlign = VAlign.Middle
                .Header.Appearance.ImageHAlign = HAlign.Center
                .Header.Caption = ""
                .Width = 40
                .MinWidth = 40
                .MaxWidth = 40

            End With

            ' This is the band default, and Datum (9 pt) and DaysPast (8 pt) override it.
            .Override.CellAppearance.FontData.SizeInPoints = 12

        End With


    End Sub

#End Region

    ''' <summary>
    ''' Up and Down, and Enter acting like Down, leave edit mode, move one cell and re-enter edit
    ''' mode, so discounts can be typed row after row from the keyboard. Handled stops the grid's
    ''' own handling of the key.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        Select Case e.KeyCode

            Case Keys.Up
                grd.PerformAction(UltraGridAction.ExitEditMode, False, False)

                grd.PerformAction(UltraGridAction.AboveCell, False, False)
                e.Handled = True

                grd.PerformAction(UltraGridAction.EnterEditMode, False, False)

            Case Keys.Down
                grd.PerformAction(UltraGridAction.ExitEditMode, False, False)

                grd.PerformAction(UltraGridAction.BelowCell, False, False)
                e.Handled = True

                grd.PerformAction(UltraGridAction.EnterEditMode, False, False)

            Case Keys.Enter, Keys.Return
                grd.PerformAction(UltraGridAction.ExitEditMode, False, False)

                grd.PerformAction(UltraGridAction.BelowCell, False, False)
                e.Handled = True

                grd.PerformAction(UltraGridAction.EnterEditMode, False, False)

        End Select

    End Sub

    ''' <summary>
    ''' Add opens the item form with a new ID from Database.NewID only when a supplier was picked
    ''' (ID &gt; 0). Edit requires the selected row to resolve to a supplier ID above zero. Add and
    ''' Edit reload only when the form returns OK. Delete removes every selected ID and always
    ''' reloads.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")

                If ID > 0 Then

                    Dim EditForm As New frmPriceListEPItem(Database.NewID("SYSTEM_Kontakty_CenikEP"), ID, True, iIDGroup)

                    If EditForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitControl()
                    End If

                End If

            Case "Edit"

                If Core.NETCore.Partneri.Dodavatel.CenikEP.IDSupplier(grd.SelectedID) > 0 Then

                    Dim EditForm As New frmPriceListEPItem(grd.SelectedID, Core.NETCore.Partneri.Dodavatel.CenikEP.IDSupplier(grd.SelectedID), False, iIDGroup)

                    If EditForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitControl()
                    End If

                End If

            Case "Delete"

                For Each Item As Integer In grd.SelectedIDs
                    Core.NETCore.Partneri.Dodavatel.CenikEP.Delete(Item)
                Next

                InitControl()

        End Select
    End Sub


    ''' <summary>
    ''' Takes the same path as the toolbar's Edit button, so both routes open the same form with the
    ''' same arguments.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit

        If Core.NETCore.Partneri.Dodavatel.CenikEP.IDSupplier(grd.SelectedID) > 0 Then

            Dim EditForm As New frmPriceListEPItem(grd.SelectedID, Core.NETCore.Partneri.Dodavatel.CenikEP.IDSupplier(grd.SelectedID), False, iIDGroup)

            If EditForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                InitControl()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Edit and Delete act on grd.SelectedID(s), so they are enabled only while at least one row is
    ''' selected.
    ''' </summary>
    Private Sub SetButtonLayout()

        If grd.SelectedIDs.Count = 0 Then
            IToolbar1.Tools("Edit").SharedProps.Enabled = False
            IToolbar1.Tools("Delete").SharedProps.Enabled = False
        Else
            IToolbar1.Tools("Edit").SharedProps.Enabled = True
            IToolbar1.Tools("Delete").SharedProps.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Keeps the toolbar in step with the selection between reloads.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange

        SetButtonLayout()

    End Sub
End Class
