<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_CelniKody
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.cboPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboCelniKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCelniKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.cboPodskupina)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cboSkupina)
        Me.gbImportedData.Controls.Add(Me.cboCelniKod)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 42)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(573, 173)
        Me.gbImportedData.TabIndex = 266
        '
        'cboPodskupina
        '
        Me.cboPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPodskupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.cboPodskupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboPodskupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPodskupina.Location = New System.Drawing.Point(159, 101)
        Me.cboPodskupina.MaxDropDownItems = 30
        Me.cboPodskupina.Name = "cboPodskupina"
        Me.cboPodskupina.Size = New System.Drawing.Size(392, 19)
        Me.cboPodskupina.TabIndex = 361
        Me.cboPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 101)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(142, 19)
        Me.UltraLabel1.TabIndex = 362
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Podskupina:"
        '
        'UltraLabel8
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance2
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(11, 34)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(142, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cboSkupina
        '
        Me.cboSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.cboSkupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSkupina.Location = New System.Drawing.Point(159, 80)
        Me.cboSkupina.MaxDropDownItems = 30
        Me.cboSkupina.Name = "cboSkupina"
        Me.cboSkupina.Size = New System.Drawing.Size(392, 19)
        Me.cboSkupina.TabIndex = 338
        Me.cboSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboCelniKod
        '
        Me.cboCelniKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCelniKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.cboCelniKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboCelniKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCelniKod.Location = New System.Drawing.Point(159, 122)
        Me.cboCelniKod.MaxDropDownItems = 30
        Me.cboCelniKod.Name = "cboCelniKod"
        Me.cboCelniKod.Size = New System.Drawing.Size(392, 19)
        Me.cboCelniKod.TabIndex = 340
        Me.cboCelniKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance4
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(11, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Skupina:"
        '
        'UltraLabel2
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 122)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(142, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Celní kód:"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.UltraLabel7)
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 215)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(573, 46)
        Me.pnButtons.TabIndex = 265
        '
        'UltraLabel7
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(573, 1)
        Me.UltraLabel7.TabIndex = 347
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblImportInfo
        '
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(187, 14)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(152, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:194#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.btnStop.Location = New System.Drawing.Point(418, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.BtnStart.Location = New System.Drawing.Point(345, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'UltraProgressBar1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance6
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Appearance7.BackColor = System.Drawing.Color.MidnightBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.RaisedAlt
        Me.UltraProgressBar1.FillAppearance = Appearance7
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 14)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(169, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(491, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:197#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Excel_DatImport
        Me.CtlDataSource1.Location = New System.Drawing.Point(159, 34)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(392, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "IMPORT"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = "Celní kódy"
        Me.ICaptionEditForm1.Image = Global.IxleZa.Produkty.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(573, 42)
        Me.ICaptionEditForm1.TabIndex = 268
        '
        'Import_CelniKody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 261)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Import_CelniKody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import celních kódů"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCelniKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents cboPodskupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboCelniKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
#End Region
End Class
