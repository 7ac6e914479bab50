' Sets up the order manager's stock screen: a three-level grid of stock groups, supplier offers
' and warehouse stock, two checked filter lists, and the events of a background data load. When
' the grid builds its layout, the handler hides, captions, aligns and formats each band's columns,
' and only then calls LoadVzhled. Key handling keeps the user in edit mode while moving between
' rows. The two list builders turn a data table into one checked item per supplier or warehouse,
' each with a row count. The bgtest handlers lock the toolbars, show and hide progress, and swap
' the cursor while data loads.
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore
Imports System.Reflection
Imports Core.NETCore.ThreadProcessing
Imports Core.IxleZaGrid
Partial Public Class frmOrderManagerStock
    Inherits IForm

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' ResizeAllColumns stretches every column to fill the grid width. The ThisButton columns
        ' below opt out through LockedWidth and AutoSizeMode None, so they stay at 25 pixels.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Zero spacing between rows and bands keeps the nested bands flush under their parent
        ' rows, each row 25 pixels high.
        e.Layout.Override.RowSpacingBefore = 0
        e.Layout.Override.RowSpacingAfter = 0
        e.Layout.InterBandSpacing = 0
        e.Layout.Override.DefaultRowHeight = 25

        ' Band 0 holds the top-level group rows. Its first three columns are hidden by position,
        ' so this depends on the column order of the bound data, while the rest are hidden or
        ' captioned by key.
        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            ' These columns are hidden but still get captions and alignment below, so they are
            ' formatted if they are ever shown.
            .Columns("PosProdejDny").Hidden = True
            .Columns("identifikatorA").Hidden = True
            .Columns("identifikatorB").Hidden = True
            .Columns("identifikatorC").Hidden = True

            ' HeaderVisible hides only the band's own caption bar; column headers still show.
            .HeaderVisible = False
            .Columns("KodSkupiny").Header.Caption = "Číslo skupiny"
            .Columns("NazevSkupiny").Header.Caption = "Název"
            .Columns("Znacka").Header.Caption = "Výrobce/značka"
            ' The caption follows chkZapocitavatRezervace at the moment the layout is built.
            ' Ticking the box later does not change the header until the grid initializes its
            ' layout again. IIf returns an Object, which & turns into text.
            .Columns("MJZustatek").Header.Caption = IIf(chkZapocitavatRezervace.Checked, "K dispozici", "Skladem") & vbCrLf & "(MJ)"
            .Columns("MJMin").Header.Caption = "Minimum" & vbCrLf & "(MJ)"
            .Columns("MJMax").Header.Caption = "Maximum" & vbCrLf & "(MJ)"
            .Columns("MJObjednat").Header.Caption = "Potřeba" & vbCrLf & "(MJ)"
            .Columns("MJReseno").Header.Caption = "Objednávka" & vbCrLf & "(MJ)"
            .Columns("PosProdejDny").Header.Caption = "Pos. prodej" & vbCrLf & "(dny)"
            .Columns("MJNahrady").Header.Caption = "Náhrady" & vbCrLf & "(MJ)"
            .Columns("identifikatorA").Header.Caption = "Identifikátor 1"
            .Columns("identifikatorB").Header.Caption = "Identifikátor 2"
            .Columns("identifikatorC").Header.Caption = "Identifikátor 3"

            .Columns("MJZustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJMin").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJMax").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJObjednat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJReseno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("PosProdejDny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJNahrady").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("identifikatorA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("identifikatorB").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("identifikatorC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' "#0.00" always shows two decimals and at least one integer digit, so 3.5 shows as
            ' 3.50 and 0 as 0.00.
            .Columns("MJZustatek").Format = "#0.00"
            .Columns("MJMin").Format = "#0.00"
            .Columns("MJMax").Format = "#0.00"
            .Columns("MJObjednat").Format = "#0.00"
            .Columns("MJReseno").Format = "#0.00"
            .Columns("MJNahrady").Format = "#0.00"

            ' Bold and a separate colour set the need and substitute quantities apart from the
            ' other quantity columns.
            .Columns("MJObjednat").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Columns("MJNahrady").CellAppearance.ForeColor = System.Drawing.Color.DarkSeaGreen
        End With

        ' Band 1 holds the supplier offer rows under each group. CellSelect lets a click pick a
        ' single cell. The first four columns are hidden by position, as in band 0.
        With e.Layout.Bands(1)
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = System.Drawing.Color.RoyalBlue
            .ColHeaderLines = 2
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True

            ' Dodavatel is hidden and only the abbreviation is shown, but it is still captioned
            ' and left-aligned.
            .Columns("Dodavatel").Hidden = True
            .Columns("BonusEnabled").Hidden = True
            .Columns("KodProduktu").Header.Caption = "Číslo" & vbCrLf & "produktu"
            .Columns("Dodavatel").Header.Caption = "Dodavatel"
            .Columns("DodavatelZkratka").Header.Caption = "Dodavatel" & vbCrLf & "(zkratka)"
            .Columns("NakupniCena").Header.Caption = "Nákupní" & vbCrLf & "cena"
            .Columns("MJObjednat").Header.Caption = "Objednat" & vbCrLf & "(MJ)"
            .Columns("Skladem").Header.Caption = "Skladem" & vbCrLf & "(dodavatel)"

            ' All columns of this band except MJObjednat are read-only.
            .Columns("KodProduktu").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Dodavatel").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("DodavatelZkratka").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("NakupniCena").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Skladem").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            .Columns("KodProduktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("DodavatelZkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("NakupniCena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJObjednat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' An empty Format shows these text columns exactly as stored.
            .Columns("KodProduktu").Format = ""
            .Columns("Dodavatel").Format = ""
            .Columns("DodavatelZkratka").Format = ""
            ' The spaces in this pattern are literal characters placed between digit positions,
            ' which groups the integer digits of larger prices in threes.
            .Columns("NakupniCena").Format = "# ### ##0.00"
            .Columns("MJObjednat").Format = "#0.00"
            .Columns("Skladem").Format = "#0.00"

            ' MJObjednat is the only editable column of this band. It is shown as plain text while
            ' not in edit mode, and its editor buttons are always visible.
            .Columns("MJObjednat").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Columns("MJObjednat").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
            .Columns("MJObjednat").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ' The same nmObjednat editor component serves MJObjednat in both band 1 and band 2, so
            ' changing its settings affects both.
            .Columns("MJObjednat").EditorComponent = nmObjednat

            'Button column
            .Columns("ThisButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ' ThisButton shows as an image-only button cell. It has a fixed width and an empty
            ' caption, and the user cannot filter or group by it.
            .Columns("ThisButton").CellButtonAppearance.Image = My.Resources.navigate_left_16
            .Columns("ThisButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("ThisButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Columns("ThisButton").Width = 25
            .Columns("ThisButton").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("ThisButton").AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Columns("ThisButton").LockedWidth = True
            .Columns("ThisButton").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            .Columns("ThisButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .Columns("ThisButton").Header.Caption = ""

            ' ButtonSoft sets the look of every button drawn in this band, including ThisButton.
            .Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        End With

        ' Band 2 holds the warehouse stock rows and repeats band 1's setup with warehouse columns.
        ' Here KodProduktu is captioned as the warehouse name. Unlike band 1, row selectors are
        ' left at their default.
        With e.Layout.Bands(2)
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = System.Drawing.Color.RoyalBlue
            .ColHeaderLines = 2
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True

            .Columns("Dodavatel").Hidden = True
            .Columns("MJ_Min").Hidden = True
            .Columns("MJ_Max").Hidden = True
            .Columns("KodProduktu").Header.Caption = "Název" & vbCrLf & "skladu"
            .Columns("Dodavatel").Header.Caption = "Dodavatel"
            .Columns("DodavatelZkratka").Header.Caption = "Dodavatel" & vbCrLf & "(zkratka)"
            .Columns("Cena_MJ").Header.Caption = "Skladová" & vbCrLf & "cena"
            .Columns("Skladem").Header.Caption = "Skladem" & vbCrLf & "(MJ)"
            .Columns("MJObjednat").Header.Caption = "Objednat" & vbCrLf & "(MJ)"
            .Columns("MJ_Min").Header.Caption = "Minimum" & vbCrLf & "(MJ)"
            .Columns("MJ_Max").Header.Caption = "Maximum" & vbCrLf & "(MJ)"

            .Columns("KodProduktu").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Dodavatel").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("DodavatelZkratka").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Cena_MJ").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Skladem").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ' MJObjednat is made read-only here along with the others, and then made editable
            ' again further down. The later assignment wins, so keep that order.
            .Columns("MJObjednat").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("MJ_Min").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("MJ_Max").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            .Columns("KodProduktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("DodavatelZkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJObjednat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJ_Min").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("MJ_Max").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("KodProduktu").Format = ""
            .Columns("Dodavatel").Format = ""
            .Columns("DodavatelZkratka").Format = ""
            .Columns("Cena_MJ").Format = "# ### ##0.00"
            .Columns("Skladem").Format = "#0.00"
            .Columns("MJObjednat").Format = "#0.00"
            .Columns("MJ_Min").Format = "#0.00"
            .Columns("MJ_Max").Format = "#0.00"

            .Columns("MJObjednat").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Columns("MJObjednat").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
            .Columns("MJObjednat").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Columns("MJObjednat").EditorComponent = nmObjednat

            'Button column
            .Columns("ThisButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Columns("ThisButton").CellButtonAppearance.Image = My.Resources.navigate_left_16
            .Columns("ThisButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("ThisButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Columns("ThisButton").Width = 25
            .Columns("ThisButton").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("ThisButton").AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Columns("ThisButton").LockedWidth = True
            .Columns("ThisButton").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            .Columns("ThisButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .Columns("ThisButton").Header.Caption = ""

            .Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        End With

        ' Runs after all the defaults above are set, under the key that identifies this grid's
        ' stored appearance.
        CtlVzhled1.LoadVzhled(grd, "ORDER_MANAGER_STOCK_7_1_101")
    End Sub

    ''' <summary>
    ''' Up, Down and Enter first leave edit mode, which commits the current cell. The grid then
    ''' moves one cell up or down and enters edit mode again, so a column of quantities can be typed
    ''' in one pass. Enter behaves like Down. Handled stops the grid from also acting on the key
    ''' itself. Other keys keep the grid's default handling.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

        Select Case e.KeyCode

            Case Keys.Up
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)

                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Down
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)

                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Enter
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)

                e.Handled = True
                grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        End Select

    End Sub

    ''' <summary>
    ''' Builds one checked item per distinct ID_Dodavatel and counts that supplier's rows in the
    ''' Pocet sub-item. For example, rows with IDs 5, 5 and 7 give two items, with counts 2 and 1.
    ''' Every item starts checked.
    ''' </summary>
    Private Sub CreateSupplierList(ByVal ds As DataTable)
        ' Clearing first means each call rebuilds the list from the given table alone, and
        ' previous check states are lost.
        lstFilterBrands.Items.Clear()
        lstFilterBrands.BeginUpdate()
        ' An empty image size removes the space reserved for icons in the details view.
        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try
            For Each oRow As DataRow In ds.Rows
                If lstFilterBrands.Items.Exists(oRow.Item("ID_Dodavatel")) = False Then
                    Dim newItem As New Infragistics.Win.UltraWinListView.UltraListViewItem(oRow.Item("ID_Dodavatel"))
                    lstFilterBrands.Items.Add(newItem)
                    ' Appending "" turns a DBNull field into an empty string before Trim, so a
                    ' missing name gives an empty value instead of an error.
                    newItem.Value = Trim(oRow.Item("Dodavatel") & "")
                    newItem.SubItems.Item("Zkratka").Value = Trim(Trim(oRow.Item("DodavatelZkratka") & ""))
                    newItem.SubItems.Item("Pocet").Value = 1
                    newItem.CheckState = CheckState.Checked
                Else
                    Dim aItem As Infragistics.Win.UltraWinListView.UltraListViewItem
                    ' The existing item is looked up by the trimmed ID text.
                    aItem = lstFilterBrands.Items(Trim(oRow.Item("ID_Dodavatel")))
                    ' Val reads the current count as text, so an empty count counts as 0 and
                    ' becomes 1.
                    aItem.SubItems.Item("Pocet").Value = Val(aItem.SubItems.Item("Pocet").Value & "") + 1
                End If
            Next
        Catch ex As Exception
            ' An error is reported through ErrorHandler and ends the loop. Items added before the
            ' failure stay in the list, and Finally still calls EndUpdate so the list repaints.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            lstFilterBrands.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CreateSupplierList, grouped by ID_Sklad. The item text comes from
    ''' KodProduktu, which band 2 captions as the warehouse name, and there is no abbreviation
    ''' sub-item.
    ''' </summary>
    Private Sub CreateBranchList(ByVal ds As DataTable)
        lstFilterBranches.Items.Clear()
        lstFilterBranches.BeginUpdate()
        lstFilterBranches.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try
            For Each oRow As DataRow In ds.Rows
                If lstFilterBranches.Items.Exists(oRow.Item("ID_Sklad")) = False Then
                    Dim newItem As New Infragistics.Win.UltraWinListView.UltraListViewItem(oRow.Item("ID_Sklad"))
                    lstFilterBranches.Items.Add(newItem)
                    newItem.Value = Trim(oRow.Item("KodProduktu") & "")
                    newItem.SubItems.Item("Pocet").Value = 1
                    newItem.CheckState = CheckState.Checked
                Else
                    Dim aItem As Infragistics.Win.UltraWinListView.UltraListViewItem
                    aItem = lstFilterBranches.Items(Trim(oRow.Item("ID_Sklad")))
                    aItem.SubItems.Item("Pocet").Value = Val(aItem.SubItems.Item("Pocet").Value & "") + 1
                End If
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            lstFilterBranches.EndUpdate()
        End Try
    End Sub

#Region "Nacitani dat"

    ''' <summary>
    ''' WithEvents ties the LocalProcess events to the handlers below for whichever instance is
    ''' assigned to this field.
    ''' </summary>
    Private WithEvents bgtest As LocalProcess

    ''' <summary>
    ''' The main bar and toolbars cannot be used while the background operation runs.
    ''' </summary>
    Private Sub bgtest_AsyncOperationBegin() Handles bgtest.AsyncOperationBegin
        Me.IFormMainBar1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the toolbars and disposes the process. The field keeps pointing at the disposed
    ''' instance until a new one is assigned, so each load needs a fresh LocalProcess.
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles bgtest.AsyncOperationEnd
        Me.IFormMainBar1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        bgtest.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the wait cursor on this form and on the main form, then calls SetButtonLayout in
    ''' Finally so it runs even if an error is reported. The default cursors are restored
    ''' afterwards. DoEvents lets each cursor change repaint before the next step.
    ''' </summary>
    Private Sub bgtest_DataSetLoaded(ByVal ds As System.Data.DataSet) Handles bgtest.DataSetLoaded
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            SetButtonLayout()
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Progress 0 shows the in-form progress display tied to bgtest, and 100 hides it. Values in
    ''' between are ignored. The IsDisposed checks skip the display when the form has closed before
    ''' the event arrives.
    ''' </summary>
    Private Sub bgtest_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgtest.ReportProgress
        If e.ProgressPercentage = 0 Then
            If IsDisposed = False Then
                Core.NETCore.UserInterface.UI.InsideProgressShow(Me, bgtest)
            End If
        ElseIf e.ProgressPercentage = 100 Then
            If IsDisposed = False Then
                Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
            End If
        End If
    End Sub

#End Region

End Class
