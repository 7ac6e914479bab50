''' <summary>
''' Builds a chart from rows of a Core.IxleZaGrid and gives the user controls for chart type,
''' colors, 3D rotation, zoom and printing. Init stores the grid and a row-selection mode.
''' GenerateChartData then rebuilds GT with one column per chosen grid row and one row per value
''' column, and GT is bound to UC and to UltraGrid1. The combo boxes filled on Load set UC's chart
''' type and color model. InitGraphLayout copies UC's current 3D and color settings back into the
''' scroll bars and pickers, enabling them only where they apply, and a 100 ms timer started from
''' any axis check box keeps adding to the checked rotations until the control is disposed.
''' </summary>
Public Class Graf
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Shortcut overload that uses LineChart as the type; errors go to the shared error handler
    ''' together with this method's identity.
    ''' </summary>
    Public Sub Init(ByVal Grid As Core.IxleZaGrid, ByVal Sloupec_Radky As String, ByVal Sloupce_Hodnot As Collection, ByVal View As ViewRowType)
        Try
            Init(Grid, Sloupec_Radky, Sloupce_Hodnot, View, Infragistics.UltraChart.Shared.Styles.ChartType.LineChart)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here: Grd and iViewRowType must be set before GenerateChartData, which reads
    ''' both. The bindings must come after it, because GenerateChartData replaces GT with a new
    ''' DataTable and any binding made earlier would still point at the old table. UltraGrid1 gets
    ''' the same table as UC, so both show identical numbers.
    ''' </summary>
    Public Sub Init(ByVal Grid As Core.IxleZaGrid, ByVal Sloupec_Radky As String, ByVal Sloupce_Hodnot As Collection, ByVal View As ViewRowType, ByVal GraphType As Infragistics.UltraChart.Shared.Styles.ChartType)

        Try
            Grd = Grid
            iViewRowType = View
            GenerateChartData(Sloupec_Radky, Sloupce_Hodnot)

            UC.DataSource = GT
            UC.DataBind()
            UltraGrid1.DataSource = GT
            UC.ChartType = GraphType


            ' Keeps the combo box in step with the type passed in; if that type is not among the
            ' combo items, the selection is left unchanged.
            SelectCboChartType(GraphType)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Scans every item and selects each one whose DataValue equals the type; with no match nothing
    ''' changes. Example: LineChart3D is the second item added on Load, so index 1 is selected.
    ''' </summary>
    Private Sub SelectCboChartType(ByVal charttype As Infragistics.UltraChart.Shared.Styles.ChartType)
        Dim i As Integer = 0
        For i = 0 To Me.CboChartType.Items.Count - 1
            If Me.CboChartType.Items(i).DataValue = charttype Then
                Me.CboChartType.SelectedIndex = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Row-selection mode read by GenerateChartData; Init overwrites this default before any data
    ''' is built.
    ''' </summary>
    Private iViewRowType As ViewRowType = ViewRowType.AllRows

    ''' <summary>
    ''' Rebinds GT, reapplies the chart type from CboChartType and fixed legend and tooltip
    ''' settings, then refreshes the layout controls. If no combo item is selected, SelectedItem is
    ''' Nothing and the first line throws; the Catch then shows the error text in a message box.
    ''' </summary>
    Public Sub sDataBind()
        Try
            UC.ChartType = CBoChartType.SelectedItem.DataValue
            UC.Legend.DataAssociation = CType(1, Infragistics.UltraChart.Shared.Styles.ChartTypeData)
            UC.Legend.Location = CType(2, Infragistics.UltraChart.Shared.Styles.LegendLocation)
            UC.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
            UC.Legend.BorderThickness = 0

            UC.Tooltips.Format = CType(3, Infragistics.UltraChart.Shared.Styles.TooltipStyle)

            UC.Legend.SpanPercentage = 15
            UC.Legend.Visible = True

            ' Clearing first makes the next assignment a real change of value even when GT is the
            ' object already bound, so DataBind works from the current table.
            UC.DataSource = Nothing
            UC.DataSource = GT
            UC.DataBind()

            InitGraphLayout()

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Data As New Collection
    Private Radky As New Collection
    Private Sloupce As New Collection
    ''' <summary>
    ''' Table behind UC and UltraGrid1; GenerateChartData replaces the instance on every call, so
    ''' anything holding the old reference must be rebound.
    ''' </summary>
    Private GT As New DataTable
    ''' <summary>
    ''' Grid last passed to Init; GenerateChartData reads its rows, selection, group rows and band-0
    ''' column captions.
    ''' </summary>
    Private Grd As Core.IxleZaGrid


    ''' <summary>
    ''' Transposes the grid. Each chosen grid row becomes a Double column named from its
    ''' Sloupec_Radky cell, "_" and its ID cell, and each entry of Sloupce_Hodnot becomes one data
    ''' row labelled with that column's band-0 header caption. Example: rows labelled A with IDs 1
    ''' and 2 and value columns Cena and Ks give columns Sloupec_NazvuRadku, A_1 and A_2, plus two
    ''' rows, the first holding both Cena cells. Any exception, such as a duplicate column name or a
    ''' missing cell key, goes to the error handler and leaves GT partly built.
    ''' </summary>
    Private Sub GenerateChartData(ByVal Sloupec_Radky As String, ByVal Sloupce_Hodnot As Collection)
        Try
            ' The old table is cleared before being dropped, and the new one starts with no
            ' columns, so a repeated call does not mix in columns from earlier data.
            GT.Clear()
            GT = Nothing
            GT = New DataTable

            'Pridani sloupce radku
            Dim myDataColumns As DataColumn = New DataColumn("Sloupec_NazvuRadku", System.Type.GetType("System.String"))
            ' Label column, added first in every mode; the data rows store their value-column
            ' caption here.
            GT.Columns.Add(myDataColumns)


            Select Case iViewRowType

                Case ViewRowType.AllRows
                    'Pridani sloupcu N Radku
                    For i As Integer = 0 To Grd.Rows.Count - 1
                        ' Appending the ID keeps two rows with the same label apart; only an
                        ' identical label-and-ID pair collides, and Columns.Add then throws.
                        myDataColumns = New DataColumn(Grd.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Rows(i).Cells("ID").Value, System.Type.GetType("System.Double"))
                        GT.Columns.Add(myDataColumns)
                    Next

                Case ViewRowType.VisibleRows
                    'Pridani sloupcu N Radku
                    For i As Integer = 0 To Grd.Rows.Count - 1
                        ' Rows hidden by the grid's filter are skipped, so the columns match what
                        ' the user sees.
                        If Grd.Rows(i).IsFilteredOut = False Then
                            myDataColumns = New DataColumn(Grd.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Rows(i).Cells("ID").Value, System.Type.GetType("System.Double"))
                            GT.Columns.Add(myDataColumns)
                        End If
                    Next

                Case ViewRowType.SelectedRows
                    'Pridani sloupcu N Radku
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        myDataColumns = New DataColumn(Grd.Selected.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Selected.Rows(i).Cells("ID").Value, System.Type.GetType("System.Double"))
                        GT.Columns.Add(myDataColumns)
                    Next

                Case ViewRowType.FromGoups
                    'Pridani sloupcu N Radku
                    For i As Integer = 0 To Grd.Rows.Count - 1
                        ' Only group-by rows count here, and their Description text is the whole
                        ' column name, with no ID appended.
                        If Grd.Rows(i).IsGroupByRow Then
                            myDataColumns = New DataColumn(Grd.Rows(i).Description, System.Type.GetType("System.Double"))
                            GT.Columns.Add(myDataColumns)
                        End If
                    Next
            End Select
            Dim newRow As DataRow
            Dim runValue As String
            'Naplnit povinne hodnoty
            Select Case iViewRowType

                Case ViewRowType.AllRows
                    ' Sloupce_Hodnot is a VB Collection, which is indexed from 1, hence the bounds
                    ' 1 to Count.
                    For j As Integer = 1 To Sloupce_Hodnot.Count
                        newRow = GT.NewRow
                        For i As Integer = 0 To Grd.Rows.Count - 1
                            ' The caption is the same for every i but is written inside the loop,
                            ' so if no grid row is processed the label cell stays DBNull while the
                            ' row is still added.
                            newRow("Sloupec_NazvuRadku") = Grd.DisplayLayout.Bands(0).Columns(Sloupce_Hodnot.Item(j)).Header.Caption
                            ' This must rebuild exactly the name used when the column was created
                            ' above, or the newRow indexer cannot find the column.
                            runValue = Grd.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Rows(i).Cells("ID").Value
                            ' The cell is turned into invariant-culture text before Val, so an
                            ' empty cell gives "". Val reads only a leading number, with "." as
                            ' the decimal separator, so blank or non-numeric cells become 0.
                            newRow(runValue) = Val(Convert.ToString(Grd.Rows(i).Cells(Sloupce_Hodnot.Item(j)).Value, System.Globalization.CultureInfo.InvariantCulture))
                        Next
                        GT.Rows.Add(newRow)
                    Next

                Case ViewRowType.VisibleRows
                    For j As Integer = 1 To Sloupce_Hodnot.Count
                        newRow = GT.NewRow
                        For i As Integer = 0 To Grd.Rows.Count - 1
                            ' Same filter test as in the column pass, so every name written here
                            ' has a matching column.
                            If Grd.Rows(i).IsFilteredOut = False Then
                                newRow("Sloupec_NazvuRadku") = Grd.DisplayLayout.Bands(0).Columns(Sloupce_Hodnot.Item(j)).Header.Caption
                                runValue = Grd.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Rows(i).Cells("ID").Value
                                newRow(runValue) = Val(Convert.ToString(Grd.Rows(i).Cells(Sloupce_Hodnot.Item(j)).Value, System.Globalization.CultureInfo.InvariantCulture))
                            End If
                        Next
                        GT.Rows.Add(newRow)
                    Next

                Case ViewRowType.SelectedRows
                    For j As Integer = 1 To Sloupce_Hodnot.Count
                        newRow = GT.NewRow
                        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                            newRow("Sloupec_NazvuRadku") = Grd.DisplayLayout.Bands(0).Columns(Sloupce_Hodnot.Item(j)).Header.Caption
                            ' The value comes from the same Grd.Selected.Rows entry that produced
                            ' the column name, keeping each value under its own column.
                            runValue = Grd.Selected.Rows(i).Cells(Sloupec_Radky).Value & "_" & Grd.Selected.Rows(i).Cells("ID").Value
                            newRow(runValue) = Val(Convert.ToString(Grd.Selected.Rows(i).Cells(Sloupce_Hodnot.Item(j)).Value, System.Globalization.CultureInfo.InvariantCulture))
                        Next
                        GT.Rows.Add(newRow)
                    Next

                Case ViewRowType.FromGoups
                    For j As Integer = 1 To Sloupce_Hodnot.Count
                        newRow = GT.NewRow
                        For i As Integer = 0 To Grd.Rows.Count - 1
                            If Grd.Rows(i).IsGroupByRow Then
                                newRow("Sloupec_NazvuRadku") = ""
                                runValue = Grd.Rows(i).Description
                                newRow(runValue) = 0.0
                            End If
                        Next
                        GT.Rows.Add(newRow)
                    Next

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the picked type and resyncs the layout controls; if anything fails, the type falls
    ''' back to LineChart.
    ''' </summary>
    Private Sub CboChartType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboChartType.ValueChanged
        Try
            UC.ChartType = CBoChartType.SelectedItem.DataValue
            InitGraphLayout()
        Catch
            UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        End Try
    End Sub

    ''' <summary>
    ''' Leaving a data point clears the row label and resets InfHodnota to the grey italic 8.25 pt
    ''' hint text.
    ''' </summary>
    Private Sub UC_DataItemOut(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC.DataItemOut
        infRadek.Text = ""

        InfHodnota.Text = "Umístěte kurzor myši nad hodnotu grafu, která Vás zajímá."
        InfHodnota.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        InfHodnota.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        InfHodnota.Appearance.ForeColor = Color.DarkGray
        InfHodnota.Appearance.FontData.SizeInPoints = 8.25

    End Sub

    ''' <summary>
    ''' Shows the hovered point's row and column labels and its value with two decimal places, in
    ''' bold black 14 pt, reversing the styling set in UC_DataItemOut.
    ''' </summary>
    Private Sub UC_DataItemOver(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC.DataItemOver
        infRadek.Text = e.RowLabel & " : " & e.ColumnLabel

        InfHodnota.Text = "Hodnota : " & Format(e.DataValue, "# ### ##0.00")

        InfHodnota.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        InfHodnota.Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
        InfHodnota.Appearance.ForeColor = Color.Black
        InfHodnota.Appearance.FontData.SizeInPoints = 14

    End Sub

    Private Sub UC_ChartDataClicked(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC.ChartDataClicked
    End Sub

    ''' <summary>
    ''' Fills both combo boxes in a fixed order; the indices chosen below and the match in
    ''' SelectCboChartType depend on that order.
    ''' </summary>
    Private Sub Synaptic_Graph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.LineChart, "Čárový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.LineChart3D, "Čárový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart, "Sloupcový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart3D, "Sloupcový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart, "Výsečový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart3D, "Výsečový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.PieChart, "Koláč 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D, "Koláč 3D")
        ' Index 0 is the first item added, LineChart.
        CboChartType.SelectedIndex = 0

        CboBarvy.Items.Add(CType(8, Infragistics.UltraChart.Shared.Styles.ColorModels), "Lineární-datový")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRandom, "Lineární-náhodný")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange, "Lineární")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.Random, "Náhodný")
        CboBarvy.Items.Add(CType(3, Infragistics.UltraChart.Shared.Styles.ColorModels), "Drátěný model")
        ' Index 3 is the fourth item added, ColorModels.Random, one of the models for which
        ' InitGraphLayout disables both color pickers.
        CboBarvy.SelectedIndex = 3
    End Sub

    Private Sub BtnData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UltraDockManager1.DockAreas(0).Panes(0).Show()
            UltraDockManager1.DockAreas(0).Panes(1).Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Brings the side controls in line with UC's current state. The three rotation bars and zoom
    ''' are enabled only for the chart types tested below. The bars, alpha, zoom and color pickers
    ''' are then loaded from UC, and the pickers are disabled for the two color models tested at the
    ''' end. Any failure is swallowed, leaving the controls as they were set up to that point.
    ''' </summary>
    Private Sub InitGraphLayout() 'Ovladani Graf. komponentu podle zCboChartType
        Try
            If UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart3D Or _
                UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart3D Or _
                UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart3D Or _
                UC.ChartType = CType(12, Infragistics.UltraChart.Shared.Styles.ChartType) Or _
                UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart3D Or _
                UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D Or _
                UC.ChartType = CType(18, Infragistics.UltraChart.Shared.Styles.ChartType) Or _
                UC.ChartType = CType(17, Infragistics.UltraChart.Shared.Styles.ChartType) Then

                SB1.Enabled = True
                SB2.Enabled = True
                SB3.Enabled = True
                USZoom.Enabled = True
            Else
                SB1.Enabled = False
                SB2.Enabled = False
                SB3.Enabled = False
                USZoom.Enabled = False
            End If

            ' Math.Min caps each value at the bar's Maximum, so a larger rotation does not make
            ' the Value assignment throw; only the upper bound is capped. Example: with Maximum
            ' 360 and XRotation 361 the bar shows 360.
            SB1.Value = Math.Min(SB1.Maximum, CInt(UC.Transform3D.XRotation))
            SB2.Value = Math.Min(SB2.Maximum, CInt(UC.Transform3D.YRotation))
            SB3.Value = Math.Min(SB3.Maximum, CInt(UC.Transform3D.ZRotation))

            USAlpha.Value = UC.ColorModel.AlphaLevel
            USZoom.Value = UC.Transform3D.Scale

            UltraColorPicker1.Value = UC.ColorModel.ColorBegin
            UltraColorPicker2.Value = UC.ColorModel.ColorEnd

            If UC.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.Random Or _
              UC.ColorModel.ModelStyle = CType(3, Infragistics.UltraChart.Shared.Styles.ColorModels) Then

                UltraColorPicker1.Enabled = False
                UltraColorPicker2.Enabled = False

            Else
                UltraColorPicker1.Enabled = True
                UltraColorPicker2.Enabled = True

            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' UC is updated only from the Scroll handlers, while the label next to each bar follows
    ''' ValueChanged.
    ''' </summary>
    Private Sub SB1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB1.Scroll
        Try
            UC.Transform3D.XRotation = SB1.Value
        Catch
        End Try
    End Sub

    Private Sub SB2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB2.Scroll
        Try
            UC.Transform3D.YRotation = SB2.Value
        Catch
        End Try
    End Sub

    Private Sub SB3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB3.Scroll
        Try
            UC.Transform3D.ZRotation = SB3.Value
        Catch
        End Try
    End Sub

    Private Sub USAlpha_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles USAlpha.Scroll
        Try
            UC.ColorModel.AlphaLevel = USAlpha.Value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the bar's value in LblStupne1 whenever that value changes, including changes made by
    ''' InitGraphLayout.
    ''' </summary>
    Private Sub SB1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB1.ValueChanged

        Try
            LblStupne1.Text = SB1.Value
        Catch
        End Try
    End Sub

    Private Sub SB2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB2.ValueChanged

        Try
            LblStupne2.Text = SB2.Value
        Catch
        End Try
    End Sub

    Private Sub SB3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB3.ValueChanged

        Try
            LblStupne3.Text = SB3.Value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The user can only scroll USZoom for the chart types for which InitGraphLayout enables it.
    ''' </summary>
    Private Sub USZoom_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles USZoom.Scroll
        Try
            UC.Transform3D.Scale = USZoom.Value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the color model from the picked item; the pickers' enabled state is refreshed only when
    ''' InitGraphLayout next runs.
    ''' </summary>
    Private Sub CboBarvy_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBarvy.ValueChanged
        Try
            UC.ColorModel.ModelStyle = CboBarvy.SelectedItem.DataValue
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Value is cast to Color; if it holds anything else the cast throws and the change is ignored.
    ''' </summary>
    Private Sub UltraColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraColorPicker1.ColorChanged
        Try
            UC.ColorModel.ColorBegin = CType(Me.UltraColorPicker1.Value, Color)
        Catch
        End Try
    End Sub

    Private Sub UltraColorPicker2_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraColorPicker2.ColorChanged
        Try
            UC.ColorModel.ColorEnd = CType(Me.UltraColorPicker2.Value, Color)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Prints in landscape and color with margins of 10 (PageSettings margins are in hundredths of
    ''' an inch). PrintDialog edits prs in place, so the user's printer choice reaches PrintChart.
    ''' Any result other than Cancel prints, and errors are shown in a message box.
    ''' </summary>
    Private Sub Print()
        Try
            Dim ps As New System.Drawing.Printing.PageSettings
            ps.Margins = New System.Drawing.Printing.Margins(10, 10, 10, 10)
            ps.Landscape = True
            ps.Color = True

            Dim prs As New System.Drawing.Printing.PrinterSettings
            Dim dlg As New System.Windows.Forms.PrintDialog

            dlg.PrinterSettings = prs
            If Not dlg.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                UC.PrintChart(prs, ps)
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' SwapCols flips UC.Data.SwapRowsAndColumns on each click, and Tisk prints; any other tool key
    ''' does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "SwapCols"
                If UC.Data.SwapRowsAndColumns = True Then
                    UC.Data.SwapRowsAndColumns = False
                Else
                    UC.Data.SwapRowsAndColumns = True
                End If
            Case "Tisk"
                Print()
        End Select
    End Sub

    ''' <summary>
    ''' All three boxes share SetAutoRotation; the tick handler reads the boxes itself, so clearing
    ''' one stops that axis on the next tick.
    ''' </summary>
    Private Sub ChkOsaX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOsaX.CheckedChanged
        SetAutoRotation()
    End Sub

    Private Sub ChkOsaY_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOsaY.CheckedChanged
        SetAutoRotation()
    End Sub

    Private Sub ChkOsaZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOsaZ.CheckedChanged
        SetAutoRotation()
    End Sub

    ''' <summary>
    ''' Only starts the timer. It is stopped only when the control is disposed, and with every
    ''' axis box cleared a tick changes nothing.
    ''' </summary>
    Private Sub SetAutoRotation()
        ' Turning the timer on only when it is off keeps repeated check-box changes from
        ' restarting it. SynchronizingObject = Me makes Elapsed run on this control's thread,
        ' which t_Elapsed needs because it changes UC.
        If t.Enabled = False Then
            t.SynchronizingObject = Me
            t.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Ticks every 100 ms; at 2 per tick, each checked axis turns by about 20 per second.
    ''' </summary>
    Private WithEvents t As New System.Timers.Timer(100)

    ''' <summary>
    ''' Stops and releases the timer so no further ticks are raised for a disposed control.
    ''' </summary>
    Private Sub Graf_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        t.Stop()
        t.Dispose()
    End Sub

    ''' <summary>
    ''' Each checked axis gains 2 per tick, and once its value reaches 360 or more it restarts at 2.
    ''' Example: 358 becomes 360, and the next tick sets 2; an odd start such as 359 becomes 361,
    ''' then 2.
    ''' </summary>
    Private Sub t_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles t.Elapsed

        If Me.ChkOsaX.Checked Then
            If UC.Transform3D.XRotation < 360 Then
                UC.Transform3D.XRotation += 2
            Else
                UC.Transform3D.XRotation = 2
            End If
        End If

        If Me.ChkOsaY.Checked Then
            If UC.Transform3D.YRotation < 360 Then
                UC.Transform3D.YRotation += 2
            Else
                UC.Transform3D.YRotation = 2
            End If
        End If

        If Me.ChkOsaZ.Checked Then
            If UC.Transform3D.ZRotation < 360 Then
                UC.Transform3D.ZRotation += 2
            Else
                UC.Transform3D.ZRotation = 2
            End If
        End If

    End Sub

    ''' <summary>
    ''' Values start at 1, so a ViewRowType of 0 matches no case in GenerateChartData and builds
    ''' only the label column, with no rows.
    ''' </summary>
    Public Enum ViewRowType
        AllRows = 1
        SelectedRows = 2
        VisibleRows = 3
        FromGoups = 4
    End Enum

    ''' <summary>
    ''' Pairs a row and column label with a numeric value held in b; empty labels are replaced by
    ''' the placeholder &lt;---&gt; so they do not show as blank.
    ''' </summary>
    Public Class Hodnota
        Public Sloupec As String = ""
        Public Radek As String = ""

        Public b As Double = 0

        Public Sub New(ByVal iRadek As String, ByVal iSloupec As String, ByVal iHodnota As Double)
            Sloupec = iSloupec
            Radek = iRadek
            b = iHodnota

            If Sloupec = "" Then Sloupec = "<--->"
            If Radek = "" Then Radek = "<--->"
        End Sub
    End Class
End Class
