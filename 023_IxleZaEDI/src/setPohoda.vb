''' <summary>
''' A settings dialog for one Pohoda XML export type: it loads the stored export settings into its
''' controls, lets the user edit them, and writes them back on OK. The constructor records the
''' export type, enables or disables the controls that only apply to issued documents, and then
''' calls Nacist to fill the form. Per-type values are read and written through indexers keyed by
''' that type. The VAT breakdown and text fields switch between a received set and an issued
''' (Vydane) set of shared settings. BtnOK runs Ulozit before closing, while BtnStorno closes
''' without saving.
''' </summary>
Public Class setPohoda

    ''' <summary>
    ''' The constructor always overwrites this default before Nacist or Ulozit read it.
    ''' </summary>
    Private iExportType As Export.ExportType = Export.ExportType.PohodaPrijateDokladyXML

    Sub New(ByVal ExportType As Export.ExportType)
        InitializeComponent()
        iExportType = ExportType
        ' Only the issued-documents export can enable the receipts-as-invoices option. For every
        ' other type the checkbox is disabled and cleared here.
        If iExportType = Export.ExportType.PohodaVydaneDokladyXML Then
            chkParagonJakoFaktura.Enabled = True
        Else
            chkParagonJakoFaktura.Enabled = False
            chkParagonJakoFaktura.Checked = False
        End If

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            ' Only the issued export can edit the version group, yet Nacist and Ulozit still load
            ' and store Verze for every type.
            gbVerze.Enabled = False
        End If

        ' The enum name is appended to the caption, for example the PohodaPrijateDokladyXML type
        ' adds " PohodaPrijateDokladyXML".
        Me.Text = Me.Text & " " & iExportType.ToString
        ' Must run after InitializeComponent, because it writes into the designer-created
        ' controls.
        Nacist()
    End Sub

    Private Sub Nacist()
        ' These three values are stored per export type. Ulozit writes back to the same indexers,
        ' so each type keeps its own prefix, unit and folder.
        txtPredkontace.Text = Settings.Export.Pohoda.Shared.Predkontace(iExportType)
        txtUcetniJednotka.Text = Settings.Export.Pohoda.Shared.UcetniJednotka(iExportType)
        txtDefaultFolder.Text = Settings.Export.Pohoda.Shared.DefaultExportFolder(iExportType)

        ' The Fill methods add items without clearing the list, so they may only run once per
        ' dialog instance.
        FillComboStylZaokrouhleni(Settings.Export.Pohoda.Shared.StylZaokrouhleni(iExportType))
        FillComboTypZaokrouhleni(Settings.Export.Pohoda.Shared.TypZaokrouhleni(iExportType))
        ' This runs after the constructor's Enabled/Checked setup and loads the shared value
        ' regardless of type.
        chkParagonJakoFaktura.Checked = Settings.Export.Pohoda.Shared.ParagonyMeziFaktury
        txtExSysName.Text = Settings.Export.Pohoda.Shared.ExSystemName


        ' The same two textboxes show either the received or the Vydane settings. Ulozit must
        ' branch the same way so edits return to the key they came from.
        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            txtCleneniTuzemsko.Text = Settings.Export.Pohoda.Shared.CleneniDPHTuzemsko
            txtCleneniZahranici.Text = Settings.Export.Pohoda.Shared.CleneniDPHZahranici
        Else
            txtCleneniTuzemsko.Text = Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane
            txtCleneniZahranici.Text = Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane
        End If

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            txtCleneniKVTuzemsko.Text = Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemsko
            txtCleneniKVZahranici.Text = Settings.Export.Pohoda.Shared.CleneniKVDPHZahranici
        Else
            txtCleneniKVTuzemsko.Text = Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemskoVydane
            txtCleneniKVZahranici.Text = Settings.Export.Pohoda.Shared.CleneniKVDPHZahraniciVydane
        End If

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            txtText.Text = Settings.Export.Pohoda.Shared.Text
        Else
            txtText.Text = Settings.Export.Pohoda.Shared.TextVydane
        End If

        ' Setting one box raises its CheckedChanged handler, which unchecks the other.
        If Settings.Export.Pohoda.Shared.Verze = True Then
            chkVerze1.Checked = True
        Else
            chkVerze2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the rounding-style choices, each pairing a RoundStyle value with a label. It then
    ''' selects the item whose value equals IDSelected. For example, a stored 3 selects index 4,
    ''' labelled "1".
    ''' </summary>
    Private Sub FillComboStylZaokrouhleni(ByVal IDSelected As Integer)
        CboZoakrouh_Celkem.Items.Add(CType(0, Core.Utils.Enums.RoundStyle), "Nezaokrouhlovat")
        CboZoakrouh_Celkem.Items.Add(CType(-1000, Core.Utils.Enums.RoundStyle), "0.001")
        CboZoakrouh_Celkem.Items.Add(CType(-100, Core.Utils.Enums.RoundStyle), "0.01")
        CboZoakrouh_Celkem.Items.Add(CType(1, Core.Utils.Enums.RoundStyle), "0.1")
        CboZoakrouh_Celkem.Items.Add(CType(3, Core.Utils.Enums.RoundStyle), "1")
        CboZoakrouh_Celkem.Items.Add(CType(4, Core.Utils.Enums.RoundStyle), "10")
        CboZoakrouh_Celkem.Items.Add(CType(5, Core.Utils.Enums.RoundStyle), "100")
        CboZoakrouh_Celkem.Items.Add(CType(6, Core.Utils.Enums.RoundStyle), "1000")

        For i = 0 To CboZoakrouh_Celkem.Items.Count - 1
            If CboZoakrouh_Celkem.Items.Item(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' If the stored value is not in the list, it falls back to "Nezaokrouhlovat".
        CboZoakrouh_Celkem.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Uses the same match-then-fallback scheme as the style combo. For example, a stored 2 selects
    ''' "Dolů", and an unknown 0 falls back to index 2, "Matematicky".
    ''' </summary>
    Private Sub FillComboTypZaokrouhleni(ByVal IDSelected As Integer)
        CboZoakrouh_Celkem_Typ.Items.Add(CType(1, Core.Utils.Enums.RoundType), "Nahoru")
        CboZoakrouh_Celkem_Typ.Items.Add(CType(2, Core.Utils.Enums.RoundType), "Dolů")
        CboZoakrouh_Celkem_Typ.Items.Add(CType(3, Core.Utils.Enums.RoundType), "Matematicky")

        For i = 0 To CboZoakrouh_Celkem_Typ.Items.Count - 1
            If CboZoakrouh_Celkem_Typ.Items.Item(i).DataValue = IDSelected Then
                CboZoakrouh_Celkem_Typ.SelectedIndex = i
                Exit Sub
            End If
        Next
        CboZoakrouh_Celkem_Typ.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Mirrors Nacist field for field, so any setting added to one must be added to the other.
    ''' </summary>
    Private Sub Ulozit()
        Settings.Export.Pohoda.Shared.Predkontace(iExportType) = txtPredkontace.Text
        Settings.Export.Pohoda.Shared.UcetniJednotka(iExportType) = txtUcetniJednotka.Text
        Settings.Export.Pohoda.Shared.DefaultExportFolder(iExportType) = txtDefaultFolder.Text

        ' SelectedItem is not Nothing here because both Fill methods always set a SelectedIndex.
        Settings.Export.Pohoda.Shared.StylZaokrouhleni(iExportType) = CType(CboZoakrouh_Celkem.SelectedItem.DataValue, Core.Utils.Enums.RoundStyle)
        Settings.Export.Pohoda.Shared.TypZaokrouhleni(iExportType) = CType(CboZoakrouh_Celkem_Typ.SelectedItem.DataValue, Core.Utils.Enums.RoundType)
        Settings.Export.Pohoda.Shared.ParagonyMeziFaktury = chkParagonJakoFaktura.Checked
        Settings.Export.Pohoda.Shared.ExSystemName = txtExSysName.Text

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            Settings.Export.Pohoda.Shared.CleneniDPHTuzemsko = txtCleneniTuzemsko.Text
            Settings.Export.Pohoda.Shared.CleneniDPHZahranici = txtCleneniZahranici.Text
        Else
            Settings.Export.Pohoda.Shared.CleneniDPHTuzemskoVydane = txtCleneniTuzemsko.Text
            Settings.Export.Pohoda.Shared.CleneniDPHZahraniciVydane = txtCleneniZahranici.Text
        End If

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemsko = txtCleneniKVTuzemsko.Text
            Settings.Export.Pohoda.Shared.CleneniKVDPHZahranici = txtCleneniKVZahranici.Text
        Else
            Settings.Export.Pohoda.Shared.CleneniKVDPHTuzemskoVydane = txtCleneniKVTuzemsko.Text
            Settings.Export.Pohoda.Shared.CleneniKVDPHZahraniciVydane = txtCleneniKVZahranici.Text
        End If

        If iExportType <> Export.ExportType.PohodaVydaneDokladyXML Then
            Settings.Export.Pohoda.Shared.Text = txtText.Text
        Else
            Settings.Export.Pohoda.Shared.TextVydane = txtText.Text
        End If

        ' Stores True only when chkVerze1 is checked. If neither box is checked, the stored value
        ' is False.
        If chkVerze1.Checked Then
            Settings.Export.Pohoda.Shared.Verze = True
        Else
            Settings.Export.Pohoda.Shared.Verze = False
        End If


    End Sub

    ''' <summary>
    ''' Gives chkVerze1 priority: if both boxes are checked, chkVerze2 is cleared.
    ''' </summary>
    Private Sub setTlacitka()
        If chkVerze1.Checked Then
            chkVerze2.Checked = False
        ElseIf chkVerze2.Checked Then
            chkVerze1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The values are saved before DialogResult is set, so a caller that sees OK can read the new
    ''' settings.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Nothing is written back, so any edits made in the dialog are discarded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
        Using dlg As New System.Windows.Forms.FolderBrowserDialog()
        ' The browser opens at the current folder if it exists, otherwise at the application's
        ' directory.
        If IO.Directory.Exists(txtDefaultFolder.Text) Then
            dlg.SelectedPath = txtDefaultFolder.Text
        Else
            dlg.SelectedPath = My.Application.Info.DirectoryPath
        End If
        ' The textbox is only changed when the user confirms the folder dialog.
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDefaultFolder.Text = dlg.SelectedPath
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Together these two handlers make the checkboxes act like radio buttons. Unchecking one does
    ''' not check the other, so both can end up unchecked.
    ''' </summary>
    Private Sub chkVerze2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVerze2.CheckedChanged
        If chkVerze2.Checked = True Then
            chkVerze1.Checked = False
        End If
    End Sub

    Private Sub chkVerze1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVerze1.CheckedChanged
        If chkVerze1.Checked = True Then
            chkVerze2.Checked = False
        End If
    End Sub
End Class
