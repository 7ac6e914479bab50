' Dialog that edits the settings for the Symfonia received-documents CSV export. The constructor
' copies the shared settings into text boxes, and the OK button writes the text boxes back before
' closing. Storno closes without writing anything. The folder button only fills a text box, and
' that value is stored only when the dialog is confirmed with OK. The export folder is stored in
' the Pohoda shared settings, keyed by the Symfonia export type.
Imports Ixleza.Controls
Imports Core.Utils

Public Class setSymfoniaPrijate

    Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent, because the text boxes it fills do not exist before
        ' then.
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Loads the same eleven shared settings that Ulozit writes; when a field is added, both lists
    ''' must change together.
    ''' </summary>
    Private Sub Nacist()
        txtWN.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoWNPrijate
        txtWNValuta.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoWNWalutaPrijate
        txtMAPodstava.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAPrijate
        txtMAVat.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAVatPrijate
        txtMAPodstavaZah.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAZahranicniPrijate
        txtTrescOpis.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].TrescOpisPrijate
        txtWNWntNT.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtWNWntNT
        txtWNWntBT.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtWNWntBT
        txtMAWntNT.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtMAWntNT
        txtMAWntBT.Text = IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtMAWntBT
        ' The folder is read from the Pohoda settings' per-export-type entry, not from a Symfonia
        ' field, so it sits beside the other export types' folders.
        txtDefaultFolder.Text = IxleZa.EDI.Settings.Export.Pohoda.[Shared].DefaultExportFolder(IxleZa.EDI.Export.ExportType.SymfoniaPrijateDokladyCSV)

    End Sub

    ''' <summary>
    ''' Appends eight rounding steps without clearing the combo, then selects the item whose
    ''' DataValue equals IDSelected.
    ''' </summary>
    Private Sub FillComboStylZaokrouhleni(ByVal IDSelected As Integer)
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.None, "Nezaokrouhlovat")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._0_001, "0.001")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._0_01, "0.01")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._0_1, "0.1")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._1, "1")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._10, "10")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._100, "100")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle._1000, "1000")
        Dim i As Integer
        For i = 0 To CboZoakrouh_Celkem.Items.Count - 1
            If CboZoakrouh_Celkem.Items(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' No item matched, for example an unknown IDSelected, so the first item, None
        ' ("Nezaokrouhlovat"), is selected.
        CboZoakrouh_Celkem.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Works like FillComboStylZaokrouhleni, but with three rounding directions and a different
    ''' fallback.
    ''' </summary>
    Private Sub FillComboTypZaokrouhleni(ByVal IDSelected As Integer)
        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Up, "Nahoru")
        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Down, "Dolů")
        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Math, "Matematicky")
        Dim i As Integer
        For i = 0 To CboZoakrouh_Celkem_Typ.Items.Count - 1
            If CboZoakrouh_Celkem_Typ.Items(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem_Typ.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' Index 2 is the third item added, Math ("Matematicky"), so an unmatched IDSelected
        ' defaults to mathematical rounding.
        CboZoakrouh_Celkem_Typ.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Copies the text verbatim with no validation, so an empty box stores an empty string.
    ''' </summary>
    Private Sub Ulozit()
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoWNPrijate = txtWN.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoWNWalutaPrijate = txtWNValuta.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAPrijate = txtMAPodstava.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAVatPrijate = txtMAVat.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].KontoMAZahranicniPrijate = txtMAPodstavaZah.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].TrescOpisPrijate = txtTrescOpis.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtWNWntNT = txtWNWntNT.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtWNWntBT = txtWNWntBT.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtMAWntNT = txtMAWntNT.Text
        IxleZa.EDI.Settings.Export.Symfonia.[Shared].txtMAWntBT = txtMAWntBT.Text
        ' Writes the same keyed entry that Nacist reads, so the folder round-trips.
        IxleZa.EDI.Settings.Export.Pohoda.[Shared].DefaultExportFolder(IxleZa.EDI.Export.ExportType.SymfoniaPrijateDokladyCSV) = txtDefaultFolder.Text
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saves before setting DialogResult, so a caller reacting to OK already sees the new
        ' values.
        Call Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Ulozit is skipped, so edits made in the text boxes are discarded and the shared settings
        ' keep their earlier values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSelectFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFolder.Click
        Using Fbrow As New FolderBrowserDialog
        ' A missing or nonexistent path, such as an empty box or a deleted folder, makes the
        ' browser start in the application's directory.
        If System.IO.Directory.Exists(txtDefaultFolder.Text) = True Then
            Fbrow.SelectedPath = txtDefaultFolder.Text
        Else
            Fbrow.SelectedPath = My.Application.Info.DirectoryPath
        End If
        ' Only an OK in the browser updates the text box, and the setting itself changes only when
        ' BtnOK is clicked.
        If Fbrow.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDefaultFolder.Text = Fbrow.SelectedPath
        End If
        End Using
    End Sub

End Class
