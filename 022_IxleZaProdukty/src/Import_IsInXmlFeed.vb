''' <summary>
''' Imports a per-group flag from a tabular data source: for each row it looks up a product group by
''' the values in the group-number and manufacturer columns, then sets that group's Xml-feed flag
''' from the flag column. The PopulateColumns handler fills the three column pickers, and Start
''' checks them before calling StartTHR. StartTHR runs the whole loop synchronously on the UI thread
''' inside one import session. It stays responsive only because SetProgress calls DoEvents between
''' rows, which lets a Stop click set the shared Stopped flag that the loop checks at each row.
''' </summary>
Public Class Import_IsInXmlFeed

    ''' <summary>
    ''' True from a validated start until the loop ends or fails; SetTlacitka reads it to lock the
    ''' inputs and enable only Stop.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop click and seen only at the top of the next row; the loop clears it together
    ''' with Started when it notices it.
    ''' </summary>
    Private Stopped As Boolean = False

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Required by the language manager so that resources 
        '(strings & images) are updated when the language is changed
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Hides the progress display and puts the buttons in the idle state before the form is
        ' shown.
        SetProgress()
        SetTlacitka()
    End Sub


#End Region


    Private Sub Start()

        ' All three column choices must be set, since StartTHR indexes every row by their
        ' DisplayText.
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If cboPriznak.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Je nutne vybrat sloupec s příznakem.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        Started = True
        SetTlacitka()

        ' Runs synchronously, so Start returns only after the import finishes, stops or fails.
        StartTHR()

    End Sub

    Private Sub StartTHR()

        Dim Cmd As New System.Data.SqlClient.SqlCommand
        Cmd.Connection = Core.NETCore.Database.Connection
        Dim ImportID As Integer = 0
        Dim Reopened As Boolean = False

        Try

            ImportID = Core.NETCore.Import.ImportSessions.CreateSession("Import příznaku zařazení do Xml feedu.", "", CtlDataSource1.File)
            Dim TempCislaSkupin As String = ""
            Dim TempVyrobce As String = ""
            Dim TempIsInXmlFeed As String = ""

            Dim PomID As Integer
            Dim i As Int32 = 0
            ' Reopen makes the loop read the source from the first row; Reopened tells the Catch
            ' block whether it must still close the source and end the session.
            CtlDataSource1.Reopen()
            Reopened = True

            While CtlDataSource1.Data.Read

                ' Stopping leaves the loop but still runs the Close and EndSession steps below, so
                ' rows already written stay written.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Appending "" turns a null cell into an empty string before Trim.
                TempCislaSkupin = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                TempVyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                TempIsInXmlFeed = Trim(CtlDataSource1.Data(cboPriznak.SelectedItem.DisplayText) & "")

                PomID = Core.NETCore.Produkty.Skupina.GetID(TempCislaSkupin, TempVyrobce)
                ' Rows that resolve to no ID above zero are skipped but still counted in the
                ' progress display.
                If PomID > 0 Then

                    ' Only an exact "1" after trimming sets the flag; " 1 " becomes "1" and gives
                    ' True, while "0", "yes" or an empty cell gives False.
                    Core.NETCore.Produkty.Skupina.IsInXmlFeed(PomID) = (TempIsInXmlFeed = "1")
                End If

                ' The counter is passed before it is incremented, so the first row shows 0 of N
                ' and the bar never reaches its maximum.
                SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")
                i = i + 1
            End While

            CtlDataSource1.Close()
            Reopened = False

            Core.NETCore.Import.ImportSessions.EndSession(ImportID, "")

            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception

            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()

            ' Only when the source was opened does the handler close it and end the session.
            If Reopened Then
                CtlDataSource1.Close()
                Core.NETCore.Import.ImportSessions.EndSession(ImportID, "")
            End If

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Core.NETCore.Database.Close(Cmd)

        End Try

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

        ' DoEvents repaints the form and processes pending clicks, which is the only way a Stop
        ' click reaches the running loop.
        Application.DoEvents()

    End Sub

    Private Sub SetTlacitka()

        If Started Then
            BtnStart.Enabled = False
            ' Cancel is disabled while running, so the form cannot be closed in the middle of an
            ' import.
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

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        If Not Started Then
            Start()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True

    End Sub

    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        Dim Col As String

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboPriznak.Items.Clear()

        For Each Col In Cols

            cbo_CisloSkupiny.Items.Add(Col, Col)

            ' Resetting the selection on each pass leaves every combo on the first column; with no
            ' columns, the combos stay empty and Start refuses to run.
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Col, Col)

            cbo_Vyrobce.SelectedIndex = 0
            cboPriznak.Items.Add(Col, Col)

            cboPriznak.SelectedIndex = 0


        Next


    End Sub

 
End Class
