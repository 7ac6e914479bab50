' Imports minimum and maximum stock levels from a loaded data source into warehouse records. The
' user maps four source columns (group, manufacturer, minimum, maximum), picks a warehouse and a
' mode, and each row's group is resolved by group and manufacturer name. In supplier mode the
' values go to the stock card of the supplier's product in that group. In group mode they go to
' the group's settings for the warehouse. The import runs on the UI thread, and
' Application.DoEvents in the progress update lets the Stop button be handled between rows.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls.UI

Public Class Import_MinMax
    ''' <summary>
    ''' Started is true while an import is running. Stopped is set by the Stop button and cleared by
    ''' the loop once it has been seen.
    ''' </summary>
    Private Loaded As Boolean = False
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Fills the supplier list and the warehouse list, preselecting the warehouse of the
        ' current session.
        Call NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        Call Warehouse.UI.SeznamSkladu(cboSklad, New Warehouse.UI.WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
        Loaded = True
        ' The progress bar starts hidden and the buttons start in their idle state.
        Call SetProgress()
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Adds each source column name to all four mapping lists. Each list ends with its first column
    ''' selected, and with no columns all four lists stay empty.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_Minimum.Items.Clear()
        cbo_Maximum.Items.Clear()

        For Each i As String In Cols
            cbo_CisloSkupiny.Items.Add(i, i)

            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(i, i)

            cbo_Vyrobce.SelectedIndex = 0
            cbo_Minimum.Items.Add(i, i)

            cbo_Minimum.SelectedIndex = 0
            cbo_Maximum.Items.Add(i, i)

            cbo_Maximum.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        ' A supplier is required only in supplier mode, and a value below 1 counts as no supplier
        ' chosen.
        If cboDodavatel.SelectedItem.DataValue < 1 And optNaDodavatele.Checked Then
            MsgboxTranslated("Není nastaven dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Started = True

        Call SetTlacitka()
        ' Runs the whole import before returning, so the button state set just above holds for the
        ' entire run.
        Call StartTHR()
    End Sub

    Private Sub StartTHR()
        Try
            Dim IDSkupina As Integer
            Dim NazevSkupiny As String = ""
            Dim NazevVyrobce As String = ""
            Dim IDDodavatel As Integer = cboDodavatel.SelectedItem.DataValue

            Dim Min As Double = 0
            Dim Max As Double = 0

            Dim idx As Integer = 0
            ' Rows are read forward once. The Stop flag is checked before each row, so the current
            ' row always finishes.
            While CtlDataSource1.Data.Read
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Appending an empty string turns the cell into a String before it is trimmed.
                NazevSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                NazevVyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                Min = Database.cSysnum(CtlDataSource1.Data(cbo_Minimum.SelectedItem.DisplayText) & "")
                Max = Database.cSysnum(CtlDataSource1.Data(cbo_Maximum.SelectedItem.DisplayText) & "")


                ' Rows whose group cannot be resolved to a positive ID are skipped, but they still
                ' advance the progress count.
                IDSkupina = Produkty.Skupina.GetID(NazevSkupiny, NazevVyrobce)

                If IDSkupina > 0 Then
                    If optNaDodavatele.Checked Then
                        ' The same checkbox value is passed to both the product lookup and the
                        ' stock card lookup, and a non-positive ID at either step skips the row.
                        Dim IDProdukt As Integer = Produkty.Produkt.GetID(IDSkupina, IDDodavatel, chkSkladKarty.Checked)
                        If IDProdukt > 0 Then
                            Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, cboSklad.SelectedItem.DataValue, chkSkladKarty.Checked)

                            If IDKarta > 0 Then
                                Warehouse.SkladoveKarty.Karta.SetMinimumMaximum(IDKarta, Min, Max, GlobalEnums.ChangeHistorySourceType.Import)
                                If chkLockMinMax.Checked Then
                                    ' The lock records the time of the import and the current
                                    ' user, with Date.MinValue as the last argument.
                                    Warehouse.SkladoveKarty.Karta.LockMinMax(IDKarta) = New Warehouse.SkladoveKarty.Karta.MinMaxLock(True, Date.Now, "Locked by import", CurrentConnection.mdCurrent.User.ID, Date.MinValue)
                                End If
                            End If
                        End If
                    ElseIf optNaSkupinu.Checked Then
                        ' In group mode the values are stored per group and selected warehouse,
                        ' without any product or card lookup.
                        Warehouse.SkladoveKarty.Skupina.Minimum(IDSkupina, cboSklad.SelectedItem.DataValue) = Min
                        Warehouse.SkladoveKarty.Skupina.Maximum(IDSkupina, cboSklad.SelectedItem.DataValue) = Max
                        If chkLockMinMax.Checked Then
                            Warehouse.SkladoveKarty.Skupina.LockMinMax(IDSkupina, cboSklad.SelectedItem.DataValue) = New Warehouse.SkladoveKarty.Skupina.MinMaxLock(True, Date.Now, "Locked by import", CurrentConnection.mdCurrent.User.ID, Date.MinValue)
                        End If
                    End If
                End If

                ' idx is zero-based at this point, so one is added. With 10 rows the label runs from
                ' "1 z 10" to "10 z 10".
                Call SetProgress(CtlDataSource1.DataRowsCount, idx + 1, "Probíhá import položky " & (idx + 1) & " z " & CtlDataSource1.DataRowsCount & "...")
                idx = idx + 1
            End While

            ' A run that ends normally or is stopped arrives here, and both flags are reset so the
            ' next run starts clean.
            Started = False
            Stopped = False
            Call SetProgress()
            Application.DoEvents()
            Call SetTlacitka()
        Catch ex As Exception
            ' An error ends the whole import. The same reset re-enables the form so the user can
            ' retry.
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            Call SetProgress()
            Call SetTlacitka()
        End Try
    End Sub

    Private Sub SetProgress()
        UPGTotal.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is set before Value. DoEvents repaints the form and lets a pending Stop click run.
    ''' </summary>
    Private Sub SetProgress(Max As Integer, Value As Integer, Text As String)
        UPGTotal.Visible = True
        lblImportInfo.Visible = True

        lblImportInfo.Text = Text
        UPGTotal.Maximum = Max
        UPGTotal.Value = Value
        Application.DoEvents()
    End Sub


    Private Sub BtnControl_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        ' The Started check guards against a second run while one is already in progress.
        If Not Started Then
            Call Start()
        End If
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        ' Only raises the flag, and the loop acts on it before the next row.
        Stopped = True

    End Sub

    ''' <summary>
    ''' While an import runs, only Stop is enabled. Closing, starting and editing the source or
    ''' mapping are blocked.
    ''' </summary>
    Private Sub SetTlacitka()

        If Started Then
            BtnStart.Enabled = False

            btnCancel.Enabled = False

            CtlDataSource1.Enabled = False

            pnImportedData.Enabled = False

            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True

            btnCancel.Enabled = True

            CtlDataSource1.Enabled = True

            pnImportedData.Enabled = True

            btnStop.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try

            ' Refresh reloads the supplier list with the same arguments as the constructor. Open
            ' opens the selected supplier, passing a tag built from the module and method name.
            If e.Button.Key = "Refresh" Then
                Call NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
            End If

            If e.Button.Key = "Open" Then
                Call NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue, Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString() & "_" & Reflection.MethodBase.GetCurrentMethod.Name.ToString())
            End If
        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub optNaDodavatele_CheckedChanged(sender As Object, e As EventArgs) Handles optNaDodavatele.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub optNaSkupinu_CheckedChanged(sender As Object, e As EventArgs) Handles optNaSkupinu.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()

        ' The supplier choice only matters in supplier mode, so the list is enabled only then.
        If optNaDodavatele.Checked Then
            cboDodavatel.Enabled = True
        Else
            cboDodavatel.Enabled = False
        End If
    End Sub
End Class
