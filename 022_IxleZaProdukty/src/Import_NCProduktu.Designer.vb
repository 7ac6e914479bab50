<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_NCProduktu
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.optJedenDodavatel = New Ixleza.Controls.IStandardOption
        Me.optPodleZkratky = New Ixleza.Controls.IStandardOption
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.cboZkratkaDodavatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZkratkaDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.optJedenDodavatel)
        Me.gbImportedData.Controls.Add(Me.optPodleZkratky)
        Me.gbImportedData.Controls.Add(Me.lblImportInfo)
        Me.gbImportedData.Controls.Add(Me.cboDodavatel)
        Me.gbImportedData.Controls.Add(Me.UltraProgressBar1)
        Me.gbImportedData.Controls.Add(Me.cboZkratkaDodavatele)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.cboCena)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 42)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(725, 364)
        Me.gbImportedData.TabIndex = 257
        '
        'optJedenDodavatel
        '
        Me.optJedenDodavatel.AutoTranslate = True
        Me.optJedenDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optJedenDodavatel.Location = New System.Drawing.Point(12, 130)
        Me.optJedenDodavatel.Name = "optJedenDodavatel"
        Me.optJedenDodavatel.Size = New System.Drawing.Size(196, 19)
        Me.optJedenDodavatel.TabIndex = 377
        Me.optJedenDodavatel.Text = "Jedniný dodavatel"
        Me.optJedenDodavatel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optJedenDodavatel.UseVisualStyleBackColor = True
        '
        'optPodleZkratky
        '
        Me.optPodleZkratky.AutoTranslate = True
        Me.optPodleZkratky.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optPodleZkratky.Checked = True
        Me.optPodleZkratky.Location = New System.Drawing.Point(12, 108)
        Me.optPodleZkratky.Name = "optPodleZkratky"
        Me.optPodleZkratky.Size = New System.Drawing.Size(196, 19)
        Me.optPodleZkratky.TabIndex = 376
        Me.optPodleZkratky.TabStop = True
        Me.optPodleZkratky.Text = "Určit dodavatele podle zkratky"
        Me.optPodleZkratky.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optPodleZkratky.UseVisualStyleBackColor = True
        '
        'lblImportInfo
        '
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(214, 229)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(491, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:194#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance65.Image = My.Resources.Resources.Find_16
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance65.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance65.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance65
        EditorButton1.Key = "Find"
        Appearance53.Image = My.Resources.Resources.Zastupce
        Appearance53.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance53
        EditorButton2.Key = "Edit"
        Appearance66.Image = My.Resources.Resources.Refresh_16
        Appearance66.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance66
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatel.Location = New System.Drawing.Point(214, 130)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(491, 19)
        Me.cboDodavatel.TabIndex = 375
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraProgressBar1
        '
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance73
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Appearance74.BackColor = System.Drawing.Color.MidnightBlue
        Appearance74.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraProgressBar1.FillAppearance = Appearance74
        Me.UltraProgressBar1.Location = New System.Drawing.Point(214, 250)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(493, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'cboZkratkaDodavatele
        '
        Me.cboZkratkaDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZkratkaDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboZkratkaDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZkratkaDodavatele.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZkratkaDodavatele.Location = New System.Drawing.Point(214, 108)
        Me.cboZkratkaDodavatele.Name = "cboZkratkaDodavatele"
        Me.cboZkratkaDodavatele.Size = New System.Drawing.Size(491, 19)
        Me.cboZkratkaDodavatele.TabIndex = 361
        Me.cboZkratkaDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance51
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(52, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(214, 64)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.xls
        Me.CtlDataSource1.Location = New System.Drawing.Point(214, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(214, 86)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.TextHAlignAsString = "Right"
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance71
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(47, 151)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 346
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Pevná nákupní cena:"
        '
        'cboCena
        '
        Me.cboCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboCena.Location = New System.Drawing.Point(214, 152)
        Me.cboCena.Name = "cboCena"
        Me.cboCena.Size = New System.Drawing.Size(491, 19)
        Me.cboCena.TabIndex = 341
        Me.cboCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance69.ForeColor = System.Drawing.Color.Black
        Appearance69.TextHAlignAsString = "Right"
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance69
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(47, 86)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'Label16
        '
        Appearance70.ForeColor = System.Drawing.Color.Black
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance70
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(47, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny (kat. číslo):"
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 406)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(725, 46)
        Me.pnButtons.TabIndex = 256
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:197#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import nákupních cen (NC) produktů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(725, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_NCProduktu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 452)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_NCProduktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import NC produktů"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZkratkaDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboZkratkaDodavatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents optJedenDodavatel As Ixleza.Controls.IStandardOption
    Friend WithEvents optPodleZkratky As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
