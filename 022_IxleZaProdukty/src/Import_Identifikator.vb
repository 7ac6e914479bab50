''' <summary>
''' A form that copies up to three identifier values (A, B, C) from an external data source onto
''' existing product groups, which it finds by group number and manufacturer. The column-mapping
''' combos are filled whenever the source reports its columns. Start marks the import as running,
''' locks the controls and runs the row loop on the UI thread. SetProgress pumps messages after each
''' row, which is the only point where a Stop click is handled. Every run is wrapped in an import
''' session that is closed however the loop ends.
''' </summary>
Public Class Import_Identifikator

    Private Sub CtlDataSource1_PopulateColumns(Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cbo_Cislo.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_IdentA.Items.Clear()
        cbo_IdentB.Items.Clear()
        cbo_IdentC.Items.Clear()
        ' The skip entry is added first, so index 0 of each identifier combo means "do not
        ' import". Both DataValue -1 and SelectedIndex 0 are later used to detect it.
        cbo_IdentA.Items.Add(-1, "<neimportovat>")
        cbo_IdentB.Items.Add(-1, "<neimportovat>")
        cbo_IdentC.Items.Add(-1, "<neimportovat>")
        Dim Col As String
        For Each Col In Cols
            cbo_Cislo.Items.Add(Col, Col)
            ' This resets to the first item on every pass. After loading, the number and
            ' manufacturer combos point at the first column, and the identifier combos point at
            ' the skip entry.
            cbo_Cislo.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0
            cbo_IdentA.Items.Add(Col, Col)
            cbo_IdentA.SelectedIndex = 0
            cbo_IdentB.Items.Add(Col, Col)
            cbo_IdentB.SelectedIndex = 0
            cbo_IdentC.Items.Add(Col, Col)
            cbo_IdentC.SelectedIndex = 0
        Next
    End Sub

#Region "Import"
    ''' <summary>
    ''' These flags are shared between the button handlers and the import loop. Because the loop
    ''' runs on the UI thread, a handler can change them only during Application.DoEvents.
    ''' </summary>
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False
    Dim Loaded As Boolean = False
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub
    Private Sub StartTHR()
        Dim CISLO_SKUPINY As Integer
        Try
            Dim I10 As Integer
            I10 = Core.NETCore.Import.ImportSessions.CreateSession("Import náhrad produktů (skupin)", "", CtlDataSource1.File)
            Dim Cislo As String = ""
            Dim IdentA As String = ""
            Dim IdentB As String = ""
            Dim IdentC As String = ""
            Dim Vyrobce As String = ""
            Dim I2 As Integer = 0
            Try
            CtlDataSource1.Reopen()
            While CtlDataSource1.Data.Read
                ' Stop is checked before each row is read, so a row that has already started is
                ' always finished.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If
                ' Columns are looked up by the combo's display text, which is the column name.
                ' Appending "" turns a null cell into an empty string before Trim.
                Cislo = Trim(CtlDataSource1.Data(cbo_Cislo.SelectedItem.DisplayText) & "")
                Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                If cbo_IdentA.SelectedItem.DataValue = "-1" Then
                    IdentA = ""
                Else
                    IdentA = Trim(CtlDataSource1.Data(cbo_IdentA.SelectedItem.DisplayText) & "")
                End If

                If cbo_IdentB.SelectedItem.DataValue = "-1" Then
                    IdentB = ""
                Else
                    IdentB = Trim(CtlDataSource1.Data(cbo_IdentB.SelectedItem.DisplayText) & "")
                End If

                If cbo_IdentC.SelectedItem.DataValue = "-1" Then
                    IdentC = ""
                Else
                    IdentC = Trim(CtlDataSource1.Data(cbo_IdentC.SelectedItem.DisplayText) & "")
                End If

                ' Only an ID greater than zero counts as found. Rows with no matching group are
                ' skipped without notice but are still counted in the progress.
                CISLO_SKUPINY = Core.NETCore.Produkty.Skupina.GetID(Cislo, Vyrobce)

                If CISLO_SKUPINY > 0 Then
                    ' A mapped identifier is written even when its cell is blank. For example, if
                    ' IdentA is mapped and the cell is empty, the group's IdentA is set to "".
                    If cbo_IdentA.SelectedIndex > 0 Then
                        Core.NETCore.Produkty.Skupina.IdentA(CISLO_SKUPINY) = IdentA
                    End If
                    If cbo_IdentB.SelectedIndex > 0 Then
                        Core.NETCore.Produkty.Skupina.IdentB(CISLO_SKUPINY) = IdentB
                    End If
                    If cbo_IdentC.SelectedIndex > 0 Then
                        Core.NETCore.Produkty.Skupina.IdentC(CISLO_SKUPINY) = IdentC
                    End If
                End If

                ' The progress uses the counter before it is incremented, so the first row shows 0
                ' of N.
                SetProgress(CtlDataSource1.DataRowsCount, I2, "Probíhá import položky " & I2 & " z " & CtlDataSource1.DataRowsCount & "...")
                I2 += 1
            End While
            Finally
            ' This is reached at the end of the data, after a stop and after an error, so the
            ' session is ended either way.
            CtlDataSource1.Close()
            Core.NETCore.Import.ImportSessions.EndSession(I10, "")
            End Try

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The flags are reset after success, stop or error alike, so the next run starts
            ' clean.
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
        End Try
    End Sub
#End Region

#Region "UI"
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' DoEvents repaints the bar and dispatches pending clicks, including Stop and repeated Start
    ''' clicks.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub
    Private Sub BtnControl_Click(sender As System.Object, e As System.EventArgs) Handles BtnStart.Click
        ' This guard stops a Start click that DoEvents dispatches mid-import from starting a
        ' second, nested loop.
        If Not Started Then
            Start()
        End If
    End Sub
    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub
    Private Sub SetTlacitka()
        ' While running, only Stop stays enabled. The source and the mapping panel are locked so
        ' the column selection cannot change during the loop.
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Me.Panel2.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Me.Panel2.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub
#End Region

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        ' The form opens idle, with the progress hidden and Stop disabled.
        SetProgress()
        SetTlacitka()
    End Sub
End Class
