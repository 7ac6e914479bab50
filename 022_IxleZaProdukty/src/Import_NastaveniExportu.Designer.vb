<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_NastaveniExportu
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
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.chkProduktyON = New Ixleza.Controls.IStandardCheckBox
        Me.chkSkupinyON = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportProdukty = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportSkupiny = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.gbImportedData.SuspendLayout()
        CType(Me.chkProduktyON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSkupinyON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.chkProduktyON)
        Me.gbImportedData.Controls.Add(Me.chkSkupinyON)
        Me.gbImportedData.Controls.Add(Me.chkExportProdukty)
        Me.gbImportedData.Controls.Add(Me.chkExportSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 42)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(693, 285)
        Me.gbImportedData.TabIndex = 257
        '
        'chkProduktyON
        '
        Me.chkProduktyON.AutoTranslate = True
        Me.chkProduktyON.Checked = True
        Me.chkProduktyON.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduktyON.Location = New System.Drawing.Point(201, 189)
        Me.chkProduktyON.Name = "chkProduktyON"
        Me.chkProduktyON.Size = New System.Drawing.Size(469, 20)
        Me.chkProduktyON.TabIndex = 364
        Me.chkProduktyON.Text = "Exportovat karty v ceníku"
        '
        'chkSkupinyON
        '
        Me.chkSkupinyON.AutoTranslate = True
        Me.chkSkupinyON.Checked = True
        Me.chkSkupinyON.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkupinyON.Location = New System.Drawing.Point(202, 128)
        Me.chkSkupinyON.Name = "chkSkupinyON"
        Me.chkSkupinyON.Size = New System.Drawing.Size(469, 20)
        Me.chkSkupinyON.TabIndex = 363
        Me.chkSkupinyON.Text = "Exportovat karty v ceníku"
        '
        'chkExportProdukty
        '
        Me.chkExportProdukty.AutoTranslate = True
        Me.chkExportProdukty.Checked = True
        Me.chkExportProdukty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportProdukty.Location = New System.Drawing.Point(180, 158)
        Me.chkExportProdukty.Name = "chkExportProdukty"
        Me.chkExportProdukty.Size = New System.Drawing.Size(491, 20)
        Me.chkExportProdukty.TabIndex = 362
        Me.chkExportProdukty.Text = "Importovat nastavení pro export karet produktů"
        '
        'chkExportSkupiny
        '
        Me.chkExportSkupiny.AutoTranslate = True
        Me.chkExportSkupiny.Checked = True
        Me.chkExportSkupiny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportSkupiny.Location = New System.Drawing.Point(180, 102)
        Me.chkExportSkupiny.Name = "chkExportSkupiny"
        Me.chkExportSkupiny.Size = New System.Drawing.Size(491, 20)
        Me.chkExportSkupiny.TabIndex = 361
        Me.chkExportSkupiny.Text = "Importovat nastavení pro export karet skupin"
        '
        'UltraLabel8
        '
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance49
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(18, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:235#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_CisloSkupiny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloSkupiny.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CisloSkupiny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(180, 43)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cbo_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Vyrobce.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Vyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(180, 65)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance50
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(13, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:236#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'UltraLabel2
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance52
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(13, 65)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.UcEshop_Importy_ExcelFile
        Me.CtlDataSource1.Location = New System.Drawing.Point(180, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 327)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(693, 46)
        Me.pnButtons.TabIndex = 256
        '
        'lblImportInfo
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance17
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(201, 13)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(260, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        '
        'btnStop
        '
        Me.btnStop.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(539, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:252#>"
        Me.btnStop.Text = "Zastavit"
        '
        'UltraProgressBar1
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance15
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance16.BackColor = System.Drawing.Color.MidnightBlue
        Appearance16.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance16.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance16
        Me.UltraProgressBar1.Location = New System.Drawing.Point(15, 13)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(178, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(466, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:251#>"
        Me.BtnStart.Text = "Spustit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(612, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:253#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import nastavení pro export ceníku"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(693, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_NastaveniExportu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 373)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_NastaveniExportu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import nastavení pro export ceníku"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.chkProduktyON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkupinyON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents chkExportProdukty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkExportSkupiny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkProduktyON As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkupinyON As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
