' Copies Symfonia account numbers, a description text and a default output folder between the
' shared export settings and the dialog's text boxes. Nacist fills the boxes from the settings
' when the form is built. Ulozit writes each box back to the setting it came from, so the two
' methods must stay paired field for field. The OK handler saves and then closes with an OK
' result, while Storno closes with Cancel and leaves the settings untouched.
Imports Core.My.Resources

''' <summary>
''' Dialog that edits the Symfonia export accounts held in the shared export settings and the
''' export's default folder. Values load on construction and are written back only on OK.
''' </summary>
Public Class setSymfonia

    Public Sub New()

        InitializeComponent()
        ' Nacist runs after InitializeComponent because it writes into text boxes that
        ' InitializeComponent creates.
        Nacist()
    End Sub
    Private Sub Nacist()

        txtWN.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoWN
        txtWNValuta.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoWNWaluta

        txtMAPodstava.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMA
        txtMAVat.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMAVat
        txtMAPodstavaZah.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMAZahranicni

        txtMATransport.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMATransport
        txtMALogistic.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMALogistic
        txtMASamochod.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMASamochod

        txtMATransportID.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMATransportID
        txtMALogisticID.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMALogisticID
        txtMASamochodID.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMASamochodID

        txtTrescOpis.Text = IxleZa.EDI.Settings.Export.Symfonia.Shared.TrescOpis
        ' The folder is held by the Pohoda settings object, in a slot indexed by the Symfonia CSV
        ' export type; Ulozit writes back to that same slot.
        txtDefaultFolder.Text = IxleZa.EDI.Settings.Export.Pohoda.Shared.DefaultExportFolder(IxleZa.EDI.Export.ExportType.SymfoniaVydaneDokladyCSV)

    End Sub
    ''' <summary>
    ''' Appends eight rounding styles with Czech captions, then selects the item whose DataValue
    ''' equals IDSelected. For example, the value of RoundStyle.Integer selects index 4, caption
    ''' "1". A value that matches no item selects index 0, "Nezaokrouhlovat".
    ''' </summary>
    Private Sub FillComboStylZaokrouhleni(ByVal IDSelected As Integer)
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.None, "Nezaokrouhlovat")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.DecThousand, "0.001")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.DecHundred, "0.01")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.Decimal, "0.1")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.Integer, "1")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.Ten, "10")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.Hundred, "100")
        CboZoakrouh_Celkem.Items.Add(Core.Utils.Enums.RoundStyle.Thousand, "1000")

        For i As Integer = 0 To CboZoakrouh_Celkem.Items.Count - 1
            If CboZoakrouh_Celkem.Items(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem.SelectedIndex = i
                Exit Sub
            End If
        Next
        CboZoakrouh_Celkem.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Works like FillComboStylZaokrouhleni with three rounding directions. An unmatched IDSelected
    ''' selects index 2, "Matematicky", rather than the first item.
    ''' </summary>
    Private Sub FillComboTypZaokrouhleni(ByVal IDSelected As Integer)

        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Up, "Nahoru")
        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Down, "Dolů")
        CboZoakrouh_Celkem_Typ.Items.Add(Core.Utils.Enums.RoundType.Mathematically, "Matematicky")

        For i As Integer = 0 To CboZoakrouh_Celkem_Typ.Items.Count - 1
            If CboZoakrouh_Celkem_Typ.Items(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem_Typ.SelectedIndex = i
                Exit Sub
            End If
        Next
        CboZoakrouh_Celkem_Typ.SelectedIndex = 2
    End Sub
    
    ''' <summary>
    ''' Stores each text exactly as typed, with no trimming or checks.
    ''' </summary>
    Private Sub Ulozit()
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoWN = txtWN.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoWNWaluta = txtWNValuta.Text

        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMA = txtMAPodstava.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMAVat = txtMAVat.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMAZahranicni = txtMAPodstavaZah.Text

        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMATransport = txtMATransport.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMALogistic = txtMALogistic.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMASamochod = txtMASamochod.Text


        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMATransportID = txtMATransportID.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMALogisticID = txtMALogisticID.Text
        IxleZa.EDI.Settings.Export.Symfonia.Shared.KontoMASamochodID = txtMASamochodID.Text

        IxleZa.EDI.Settings.Export.Symfonia.Shared.TrescOpis = txtTrescOpis.Text
        IxleZa.EDI.Settings.Export.Pohoda.Shared.DefaultExportFolder(IxleZa.EDI.Export.ExportType.SymfoniaVydaneDokladyCSV) = txtDefaultFolder.Text

    End Sub

    Private Sub setTlacitka()
    End Sub
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' Saving runs before DialogResult is set, so a caller that receives OK reads settings that
        ' already hold the edited values.
        Ulozit()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnSelectFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectFolder.Click
        Using FolderDialog As New FolderBrowserDialog()
        ' The browser opens at the current folder only if that folder exists; otherwise it opens
        ' at the application's directory.
        If IO.Directory.Exists(txtDefaultFolder.Text) Then
            FolderDialog.SelectedPath = txtDefaultFolder.Text
        Else
            FolderDialog.SelectedPath = My.Application.Info.DirectoryPath
        End If
        ' The text box changes only when the user confirms the browser. Even then, the settings
        ' receive the folder only when the dialog is closed with OK.
        If FolderDialog.ShowDialog() = DialogResult.OK Then
            txtDefaultFolder.Text = FolderDialog.SelectedPath
        End If
        End Using
    End Sub
End Class
