''' <summary>
''' Imports a warehouse structure from a data source by reading each row's four mapped columns,
''' trimming them and passing them to Core.NETCore.Produkty.Struktura.Add. When the source reports
''' its columns, the four combo boxes are filled with the column names, and each combo's selection
''' decides which column feeds its field. Start sets Started, locks the controls and runs the loop
''' on the UI thread inside an import session. Progress updates call Application.DoEvents, which
''' lets a Stop click set Stopped while the import runs. When the loop ends, the session is closed,
''' the flags are reset and the controls are unlocked.
''' </summary>
Public Class Import_Struktura
    ''' <summary>
    ''' Set only at the end of the constructor, so the option handlers refresh the buttons only
    ''' after construction is complete.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim Started As Boolean = False
    ''' <summary>
    ''' Set by btnStop and read by the import loop, which clears it again when it stops.
    ''' </summary>
    Dim Stopped As Boolean = False

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True

        ' Starts with the progress UI hidden and, since Started is False, with the start controls
        ' enabled.
        SetProgress()
        SetTlacitka()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub cboOption_CisloSkupiny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_Vyrobce_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_Nazev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_Nazev2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_CarovyKod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_Poznamka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub cboOption_CisloTecDoc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then SetTlacitka()
    End Sub

    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cbo_Skupina.Items.Clear()
        cbo_Podskupina.Items.Clear()
        cbo_Sortiment.Items.Clear()
        cbo_Nazev.Items.Clear()

        ' Each column name is both key and text. Resetting SelectedIndex on every pass leaves all
        ' four combos on the first column.
        For Each Col As String In Cols
            cbo_Skupina.Items.Add(Col, Col)
            cbo_Skupina.SelectedIndex = 0
            cbo_Podskupina.Items.Add(Col, Col)
            cbo_Podskupina.SelectedIndex = 0
            cbo_Sortiment.Items.Add(Col, Col)
            cbo_Sortiment.SelectedIndex = 0
            cbo_Nazev.Items.Add(Col, Col)
            cbo_Nazev.SelectedIndex = 0
        Next

    End Sub

    Private Sub Start()

        Started = True
        SetTlacitka()
        StartTHR()

    End Sub

    Private Sub StartTHR()

        ' The session is tied to the source file and is ended after the Try block whether the loop
        ' finishes, stops or fails.
        Dim lngID_Session As Integer = Core.NETCore.Import.ImportSessions.CreateSession("Import struktury skladu", "", Me.CtlDataSource1.File)

        Dim SkupinaText As String = ""
        Dim PodskupinaText As String = ""
        Dim SortimentText As String = ""
        Dim NazevText As String = ""

        Try
            Dim i As Integer = 0
            CtlDataSource1.Reopen()
            Do While CtlDataSource1.Data.Read

                ' Stop is checked before each row, so the row that was running when Stop was
                ' clicked still completes. Exit Try still runs Finally, which closes the source.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit Try
                End If

                ' Appending "" turns a null field into an empty string before Trim.
                SkupinaText = Trim(CtlDataSource1.Data(cbo_Skupina.SelectedItem.DisplayText) & "")
                PodskupinaText = Trim(CtlDataSource1.Data(cbo_Podskupina.SelectedItem.DisplayText) & "")
                SortimentText = Trim(CtlDataSource1.Data(cbo_Sortiment.SelectedItem.DisplayText) & "")
                NazevText = Trim(CtlDataSource1.Data(cbo_Nazev.SelectedItem.DisplayText) & "")

                Dim ID_Ok As Boolean = Core.NETCore.Produkty.Struktura.Add(SkupinaText, PodskupinaText, SortimentText, NazevText, -1) <> 0

                ' i is the number of rows done, this one included, so with 10 rows the last update
                ' shows 10 of 10 before the bar is hidden.
                i += 1
                SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")

            Loop
        Catch
            ' Any exception ends the import at the failing row. Rows added before it remain.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            CtlDataSource1.Close()
        End Try

        Core.NETCore.Import.ImportSessions.EndSession(lngID_Session, "")
        Started = False
        Stopped = False
        SetProgress()
        Application.DoEvents()
        SetTlacitka()

    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' Pumping messages here repaints the bar and lets Stop clicks through between rows.
        Application.DoEvents()
    End Sub


    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Because DoEvents runs during an import, this guard keeps a second Start click from
        ' starting a nested import.
        If Started Then
            Exit Sub
        Else
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' Only one of the two states is active at a time: while running, only Stop is usable;
    ''' otherwise everything but Stop is.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
