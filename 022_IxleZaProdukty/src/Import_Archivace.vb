' Reads rows from a data source, looks up a product group from the values of two user-chosen
' columns, and archives or reactivates each group found, depending on which option is checked.
' Start disables the inputs and runs the row loop directly on the UI thread. Each progress update
' calls Application.DoEvents, which lets the Stop click set a flag that the loop checks before
' every row. The Started and Stopped flags are shared by the button handlers, SetTlacitka and the
' loop. An import session is opened before reading and ended in a Finally block.
Imports Core

Public Class Import_Archivace

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True only while the row loop runs; it blocks a second Start and decides which controls
    ''' SetTlacitka enables.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and read by the loop, which clears both flags so the next run starts
    ''' clean.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        ' Add any initialization after the InitializeComponent() call.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Both combos are refilled with the same column names, and setting SelectedIndex to 0 inside
    ''' the loop leaves the first column selected by default.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Me.cbo_Skupina.Items.Clear()
        Me.cbo_Znacka.Items.Clear()
        Dim Col As String
        For Each Col In Cols
            Me.cbo_Skupina.Items.Add(Col, Col)
            cbo_Skupina.SelectedIndex = 0

            Me.cbo_Znacka.Items.Add(Col, Col)
            cbo_Znacka.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()

        Started = True
        SetTlacitka()
        ' The call is direct, so the whole import runs on the calling UI thread.
        StartTHR()

    End Sub

    Private Sub StartTHR()

        Try
            Dim IDImportSession As Integer = NETCore.Import.ImportSessions.CreateSession("Import náhrad produktů (skupin)", "", Me.CtlDataSource1.File)
            Dim sSkupina As String = ""
            Dim sZnacka As String = ""
            Dim sKatalogovecCislo As String = ""
            Dim sKatalogovecCislo2 As String = ""
            Dim sPopis As String = ""
            Dim Counter As Integer = 0
            Me.CtlDataSource1.Reopen()
            Dim IDSkupina As Integer
            Try
            While CtlDataSource1.Data.Read
                ' Checked before each row is read, so stopping takes effect between rows, never in
                ' the middle of one.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If
                ' Concatenating with an empty string turns a DBNull cell into "" before Trim.
                sSkupina = Trim(Me.CtlDataSource1.Data(Me.cbo_Skupina.SelectedItem.DisplayText) & "")
                sZnacka = Trim(Me.CtlDataSource1.Data(Me.cbo_Znacka.SelectedItem.DisplayText) & "")

                ' A result of -1 means no group matched, and the row is skipped but still counted
                ' in the progress.
                IDSkupina = NETCore.Produkty.Skupina.GetID(sSkupina, sZnacka)
                If IDSkupina <> -1 Then
                    ' With neither option checked, rows are read but no group is changed.
                    If Me.optArchivace.Checked Then
                        'archivace
                        If Not NETCore.Produkty.Skupina.Archived(IDSkupina) Then
                            NETCore.Produkty.Skupina.Archivovat(IDSkupina)
                        End If
                    ElseIf Me.optAktivace.Checked Then
                        'aktivace
                        If NETCore.Produkty.Skupina.Archived(IDSkupina) Then
                            NETCore.Produkty.Skupina.Aktivovat(IDSkupina)
                        End If
                    End If
                End If
                ' Counter is zero-based here, so three rows show the values 0, 1 and 2 and the
                ' text starts at "0 z 3".
                Me.SetProgress(Me.CtlDataSource1.DataRowsCount, Counter, "Probíhá nastavení položky " & Counter & " z " & CtlDataSource1.DataRowsCount & "...")
                Counter = Counter + 1
            End While
            Finally
            ' Runs even when a row throws, and the outer Catch then resets the flags and reports
            ' the error.
            Me.CtlDataSource1.Close()
            NETCore.Import.ImportSessions.EndSession(IDImportSession, "")
            End Try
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
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value

        ' Without this pump, the Stop click could not be processed until the loop ended.
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        If Not Me.Started Then
            Start()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub


    ''' <summary>
    ''' While running, only Stop is enabled; otherwise every other control is enabled and Stop is
    ''' disabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub gbImportedData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbImportedData.Click

    End Sub

    Private Sub UltraLabel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel8.Click

    End Sub
End Class
