<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Skupiny_ExportSettings
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnSave = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.btnSelectFolder = New Ixleza.Controls.IStandardButton
        Me.txtFileName = New Ixleza.Controls.ITextEditor
        Me.txtDestinationFolder = New Ixleza.Controls.ITextEditor
        Me.cboExportType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.txtEmailSubject = New Ixleza.Controls.ITextEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.txtMailResultTo = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.chkSendEmail = New Ixleza.Controls.IStandardCheckBox
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.pnButtons.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDestinationFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtEmailSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMailResultTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnSave)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 358)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(595, 46)
        Me.pnButtons.TabIndex = 258
        '
        'btnSave
        '
        Me.btnSave.AutoTranslate = True
        Me.btnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnSave.Location = New System.Drawing.Point(445, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(67, 23)
        Me.btnSave.TabIndex = 345
        Me.btnSave.Tag = ""
        Me.btnSave.Text = "Uložit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(518, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:253#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.btnSelectFolder)
        Me.UltraGroupBox1.Controls.Add(Me.txtFileName)
        Me.UltraGroupBox1.Controls.Add(Me.txtDestinationFolder)
        Me.UltraGroupBox1.Controls.Add(Me.cboExportType)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(11, 86)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(572, 119)
        Me.UltraGroupBox1.TabIndex = 259
        Me.UltraGroupBox1.Text = "Rozdílová databáze"
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.AutoTranslate = True
        Me.btnSelectFolder.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnSelectFolder.Location = New System.Drawing.Point(431, 43)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.Size = New System.Drawing.Size(67, 23)
        Me.btnSelectFolder.TabIndex = 346
        Me.btnSelectFolder.Tag = ""
        Me.btnSelectFolder.Text = "Vybrat"
        '
        'txtFileName
        '
        Me.txtFileName.AutoTranslate = True
        Me.txtFileName.Location = New System.Drawing.Point(166, 73)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(260, 21)
        Me.txtFileName.TabIndex = 5
        '
        'txtDestinationFolder
        '
        Me.txtDestinationFolder.AutoTranslate = True
        Me.txtDestinationFolder.Location = New System.Drawing.Point(166, 43)
        Me.txtDestinationFolder.Name = "txtDestinationFolder"
        Me.txtDestinationFolder.Size = New System.Drawing.Size(260, 21)
        Me.txtDestinationFolder.TabIndex = 4
        '
        'cboExportType
        '
        Me.cboExportType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboExportType.Location = New System.Drawing.Point(166, 15)
        Me.cboExportType.Name = "cboExportType"
        Me.cboExportType.Size = New System.Drawing.Size(260, 21)
        Me.cboExportType.TabIndex = 3
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(7, 80)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(86, 14)
        Me.UltraLabel4.TabIndex = 2
        Me.UltraLabel4.Text = "Název souboru :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 49)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(77, 14)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Text = "Cílová složka :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 19)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(144, 14)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Formát rozdílové databáze :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.txtEmailSubject)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.txtMailResultTo)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.chkSendEmail)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 231)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(572, 109)
        Me.UltraGroupBox2.TabIndex = 260
        Me.UltraGroupBox2.Text = "Odeslání výsledků importu emailem "
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(430, 46)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(136, 23)
        Me.UltraLabel7.TabIndex = 9
        Me.UltraLabel7.Text = "adresy oddělte znakem "";"""
        '
        'txtEmailSubject
        '
        Me.txtEmailSubject.AutoTranslate = True
        Me.txtEmailSubject.Location = New System.Drawing.Point(165, 67)
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(260, 21)
        Me.txtEmailSubject.TabIndex = 8
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(7, 73)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 14)
        Me.UltraLabel6.TabIndex = 7
        Me.UltraLabel6.Text = "Předmět emailu :"
        '
        'txtMailResultTo
        '
        Me.txtMailResultTo.AutoTranslate = True
        Me.txtMailResultTo.Location = New System.Drawing.Point(165, 40)
        Me.txtMailResultTo.Name = "txtMailResultTo"
        Me.txtMailResultTo.Size = New System.Drawing.Size(260, 21)
        Me.txtMailResultTo.TabIndex = 6
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(7, 46)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(55, 14)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Příjemce : "
        '
        'chkSendEmail
        '
        Me.chkSendEmail.AutoTranslate = True
        Me.chkSendEmail.Location = New System.Drawing.Point(7, 20)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Size = New System.Drawing.Size(274, 20)
        Me.chkSendEmail.TabIndex = 0
        Me.chkSendEmail.Text = "Odeslat výsledky automatického importu emailem "
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 42)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(595, 35)
        Me.UltraPanel1.TabIndex = 261
        '
        'UltraLabel1
        '
        Appearance1.Image = My.Resources.Resources.Info_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(4, 7)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(581, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Upřesňující nastavení níže platí pouze pro automatickou úlohu ""Import skupin"""
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Export nastavení pro import skupin"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Export_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(595, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_Skupiny_ExportSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 404)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MinimumSize = New System.Drawing.Size(611, 442)
        Me.Name = "Import_Skupiny_ExportSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export nastavení pro import produktových skupin"
        Me.pnButtons.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDestinationFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtEmailSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMailResultTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnSave As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtFileName As Ixleza.Controls.ITextEditor
    Friend WithEvents txtDestinationFolder As Ixleza.Controls.ITextEditor
    Friend WithEvents cboExportType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailSubject As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtMailResultTo As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents chkSendEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnSelectFolder As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
