''' <summary>
''' Imports barcodes from a chosen data source and stores each one against the product found by its
''' group number and manufacturer. After the data source reports its columns, the user maps the
''' three fields through combo boxes and picks whether a differing barcode replaces the product's
''' main code or is added to a secondary barcode table. Start runs the row loop on the UI thread.
''' Progress updates call DoEvents, which lets the Stop button set the shared Stopped flag that the
''' loop checks before each row. Started and Stopped also drive which buttons are enabled.
''' </summary>
Public Class Import_CaroveKody

    ''' <summary>
    ''' The values tell SaveEAN what to do when a product already has a different main barcode.
    ''' </summary>
    Private Enum EANSaveBehavior
        _NA = -1
        ReplacePrimary = 1
        SaveToSecondary = 2
    End Enum
    ''' <summary>
    ''' SetProgress hides the progress display, and SetTlacitka sets the idle button state because
    ''' Started starts out False.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetProgress()
        SetTlacitka()
    End Sub

    'Obsluha chytrý import
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns

        ' Each refresh clears the old mappings so that no column from a previous source is left
        ' behind.
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboCarovyKod.Items.Clear()

        Dim strCol As String
        For Each strCol In Cols
            cbo_CisloSkupiny.Items.Add(strCol, strCol)
            ' Index 0 is set again on every pass, so after the loop each combo box defaults to the
            ' first column.
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(strCol, strCol)
            cbo_Vyrobce.SelectedIndex = 0

            cboCarovyKod.Items.Add(strCol, strCol)
            cboCarovyKod.SelectedIndex = 0
        Next

    End Sub

    'odpaličce importu
    Private Sub Start()
        ' Started must be set before SetTlacitka, so the buttons are locked while the import runs.
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    'Hlavní procedura importu
    Private Sub StartTHR()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim intImportID As Integer
            Dim strCisloSkupiny As String
            Dim strVyrobce As String
            Dim strBarKod As String
            Try
                Dim i As Integer
                intImportID = Core.NETCore.Import.ImportSessions.CreateSession("Import čárových kódů ", "", Me.CtlDataSource1.File)

                strCisloSkupiny = ""
                strVyrobce = ""
                strBarKod = ""
                i = 0
                CtlDataSource1.Reopen()

                ' Before each row is read, the Stopped flag is checked. A stop closes the source
                ' itself and jumps past the normal Close to the session cleanup.
                While CtlDataSource1.Data.Read
                    If Stopped Then
                        Stopped = False
                        Started = False
                        CtlDataSource1.Close()
                        GoTo KonecImportu
                    End If

                    ' Appending "" turns a null field into an empty string before Trim. The column
                    ' is looked up by the display text of the mapped item.
                    strCisloSkupiny = Trim(CtlDataSource1.Data(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                    strVyrobce = Trim(CtlDataSource1.Data(Me.cbo_Vyrobce.SelectedItem.DisplayText) & "")
                    strBarKod = Trim(CtlDataSource1.Data(Me.cboCarovyKod.SelectedItem.DisplayText) & "")

                    Dim skupinaID As Integer
                    skupinaID = Core.NETCore.Produkty.Skupina.GetID(strCisloSkupiny, strVyrobce)

                    ' Rows whose group and manufacturer match no product are skipped. If neither
                    ' option is checked, nothing is saved.
                    If skupinaID > 0 Then
                        If optDoplnit.Checked = True Then
                            SaveEAN(skupinaID, strBarKod, EANSaveBehavior.SaveToSecondary)
                        ElseIf optPrepsatHlavni.Checked = True Then
                            SaveEAN(skupinaID, strBarKod, EANSaveBehavior.ReplacePrimary)
                        End If
                    End If
                    ' i is reported before it is increased. With 10 rows, the display runs from "0
                    ' z 10" to "9 z 10", so Value never exceeds Maximum.
                    Me.SetProgress(Me.CtlDataSource1.DataRowsCount, i, "Probíhá import čárového kódu " & i & " z " & Me.CtlDataSource1.DataRowsCount & "...")
                    i += 1


                End While

                CtlDataSource1.Close()

KonecImportu:
                Core.NETCore.Import.ImportSessions.EndSession(intImportID, "")
                Started = False
                Stopped = False
                SetProgress()
                System.Windows.Forms.Application.DoEvents()
                SetTlacitka()
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
                Started = False
                Stopped = False
                SetProgress()
                SetTlacitka()
                CtlDataSource1.Close()
                ' intImportID is still 0 if CreateSession itself failed, so in that case no
                ' session is ended.
                If intImportID > 0 Then Core.NETCore.Import.ImportSessions.EndSession(intImportID, "")
            End Try
        Finally
            ' The command is closed on every path, including a stop and an error.
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    'Controls
#Region "Controls"

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        ' Maximum is set before Value, so the new value is checked against the current row count.
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' DoEvents handles pending clicks here, and this is the only way btnStop_Click can run
        ' during the synchronous loop.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    Private Sub SetTlacitka()

        ' While an import runs, only Stop is enabled, so the mapping, source and options cannot
        ' change mid-loop.
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Both flags are shared between the button handlers and the loop in StartTHR.
    ''' </summary>
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    'uložení kódu do db
    Private Sub SaveEAN(ByVal IDSkupina As Integer, ByVal EAN As String, ByVal SaveBehavior As EANSaveBehavior)

        Dim SQLCmd = New Core.IxlezaSQLCommand

        Try
            Dim strCP As String = ""
            ' Single quotes are doubled because the value is written into SQL string literals
            ' below.
            Dim strEAN As String = Replace(EAN, "'", "''")

            SQLCmd.CommandText = "SELECT CarovyKod FROM SKLAD_Produkty with (nolock) WHERE ID = " & IDSkupina
            strCP = Trim(SQLCmd.ExecuteScalar & "")

            ' A product with no main barcode always gets this one as its main code, whichever
            ' behaviour was chosen.
            If strCP.Length = 0 Then
                SQLCmd.CommandText = " UPDATE SKLAD_Produkty SET CarovyKod = '" & strEAN & "' WHERE ID = " & IDSkupina
                SQLCmd.ExecuteNonQuery()
            ElseIf EAN <> strCP Then
                Select Case SaveBehavior
                    Case EANSaveBehavior.ReplacePrimary
                        SQLCmd.CommandText = " UPDATE SKLAD_Produkty SET CarovyKod = '" & strEAN & "' WHERE ID = " & IDSkupina
                        SQLCmd.ExecuteNonQuery()
                    Case EANSaveBehavior.SaveToSecondary
                        ' For example, if the main code is "A" and the imported code is "B", a row
                        ' for the product with "B" is inserted, unless that pair already exists.
                        SQLCmd.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EAN WHERE BarCode = '" & strEAN & "' AND ID_Skupina=" & IDSkupina & ") BEGIN " & _
                                             vbTab & "INSERT INTO SKLAD_Produkty_EAN (ID_Skupina,BarCode) SELECT " & IDSkupina & ", '" & strEAN & "' END "
                        SQLCmd.ExecuteNonQuery()
                End Select
            End If

        Catch ex As Exception
            ' Errors are handled here, so one failed row does not stop the import loop.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(SQLCmd)
        End Try


    End Sub


End Class
