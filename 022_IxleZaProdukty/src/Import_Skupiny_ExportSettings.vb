''' <summary>
''' A dialog that edits the export and email options of the settings object passed to its
''' constructor. Controls are filled from that object when the dialog opens. On save, the control
''' values are copied back into the same object, then written to an XML file the user picks.
''' DialogResult is OK only when that file is saved; Cancel closes the dialog without copying
''' anything back.
''' </summary>
Public Class Import_Skupiny_ExportSettings
    Private iImportSet As Core.NETCore.Import.Skupiny.ImportSkupinySettings

    Sub New(ByVal _ImportSet As Core.NETCore.Import.Skupiny.ImportSkupinySettings)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.iImportSet = _ImportSet

        ' Nacist reads iImportSet, so it must run after the field is assigned.
        Me.Nacist()
    End Sub

    Private Sub Nacist()
        Me.FillExportTypeCombo(Me.iImportSet.Value_FormatRozdiloveDatabaze)
        Me.txtDestinationFolder.Text = Me.iImportSet.Value_CestaProRozdilovouDatabazi
        Me.txtFileName.Text = Me.iImportSet.Value_NazevSouboruRozdiloveDatabaze
        Me.chkSendEmail.Checked = Me.iImportSet.Chk_SendResultsByEmail
        Me.txtMailResultTo.Text = Me.iImportSet.Value_EmailRecipient
        Me.txtEmailSubject.Text = Me.iImportSet.Value_EmailSubject
    End Sub

    ''' <summary>
    ''' Lists four export types and selects the one whose DataValue equals IDSelected; a stored
    ''' value matching none of them falls back to index 0, Excel 2003.
    ''' </summary>
    Private Sub FillExportTypeCombo(ByVal IDSelected As Integer)
        Me.cboExportType.Items.Clear()

        Me.cboExportType.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.XLS2003, "Excel 2003")
        Me.cboExportType.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.XLS2007, "Excel 2007")
        Me.cboExportType.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_SC, "CSV odděleno středníkem")
        Me.cboExportType.Items.Add(Core.NETCore.Exporting.DataExporter.ExportType.CSV_T, "CSV odděleno tabulátorem")

        'OK tak vybereme to podle id hodnoty
        Dim intI As Integer = 0
        For intI = 0 To Me.cboExportType.Items.Count - 1
            If Me.cboExportType.Items(intI).DataValue = IDSelected Then
                Me.cboExportType.SelectedIndex = intI
                Exit Sub
            End If
        Next

        'Nastavení výchozího (třeba)
        Me.cboExportType.SelectedIndex = 0
    End Sub

    Private Sub btnSelectFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFolder.Click

        Dim fBrowser As New FolderBrowserDialog
        If fBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' SelectedPath has no trailing separator, so one is appended to keep the folder ready
            ' for a file name.
            Me.txtDestinationFolder.Text = fBrowser.SelectedPath & "\"
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub BtnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Adds a trailing backslash only when missing, so "C:\out" becomes "C:\out\" while
        ' "C:\out\" stays unchanged.
        Dim strFolder As String = IIf(Microsoft.VisualBasic.Right(Me.txtDestinationFolder.Text, 1) = "\", Me.txtDestinationFolder.Text, Me.txtDestinationFolder.Text & "\")

        Me.iImportSet.Value_FormatRozdiloveDatabaze = Me.cboExportType.SelectedItem.DataValue
        Me.iImportSet.Value_CestaProRozdilovouDatabazi = strFolder
        Me.iImportSet.Value_NazevSouboruRozdiloveDatabaze = Me.txtFileName.Text
        Me.iImportSet.Chk_SendResultsByEmail = Me.chkSendEmail.Checked
        Me.iImportSet.Value_EmailRecipient = Me.txtMailResultTo.Text
        Me.iImportSet.Value_EmailSubject = Me.txtEmailSubject.Text

        'uložení konfigurace
        Dim SaveConfig As New SaveFileDialog
        SaveConfig.DefaultExt = "xml"
        SaveConfig.Filter = "XML file (*.xml)|*.xml"
        SaveConfig.AddExtension = True
        SaveConfig.Title = "Uložení konfigurace ..."
        ' The settings object already holds the edited values here, so cancelling this dialog
        ' leaves them changed in memory while the form stays open.
        If SaveConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.iImportSet.SaveSettings(SaveConfig.FileName)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
