<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_CaroveKody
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_CaroveKody))
        Me.gbImportedData = New System.Windows.Forms.Panel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.cboCarovyKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.optDoplnit = New Ixleza.Controls.IStandardOption()
        Me.optPrepsatHlavni = New Ixleza.Controls.IStandardOption()
        Me.gbImportedData.SuspendLayout()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCarovyKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.optPrepsatHlavni)
        Me.gbImportedData.Controls.Add(Me.optDoplnit)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.cboCarovyKod)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 35)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(713, 269)
        Me.gbImportedData.TabIndex = 260
        '
        'UltraLabel8
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance9
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(37, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(199, 64)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 107)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel3.TabIndex = 382
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Čárový kód:"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(199, 85)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance2
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(32, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny (kat. číslo):"
        '
        'cboCarovyKod
        '
        Me.cboCarovyKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
        Me.cboCarovyKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cboCarovyKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboCarovyKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCarovyKod.Location = New System.Drawing.Point(199, 106)
        Me.cboCarovyKod.Name = "cboCarovyKod"
        Me.cboCarovyKod.Size = New System.Drawing.Size(491, 19)
        Me.cboCarovyKod.TabIndex = 379
        Me.cboCarovyKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(32, 85)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.CSV
        Me.CtlDataSource1.Location = New System.Drawing.Point(199, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 304)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(713, 46)
        Me.pnButtons.TabIndex = 259
        '
        'lblImportInfo
        '
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(187, 14)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(283, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:194#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'UltraProgressBar1
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance11
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.MidnightBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraProgressBar1.FillAppearance = Appearance4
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
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:197#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 12, 20, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 12, 20, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.BeginWith
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(713, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Months_1
        Me.ICaptionEditForm1.TabIndex = 266
        Me.ICaptionEditForm1.Text = "Import informace k vrácení zboží"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'optDoplnit
        '
        Me.optDoplnit.AutoTranslate = True
        Me.optDoplnit.Checked = True
        Me.optDoplnit.Location = New System.Drawing.Point(199, 140)
        Me.optDoplnit.Name = "optDoplnit"
        Me.optDoplnit.Size = New System.Drawing.Size(239, 24)
        Me.optDoplnit.TabIndex = 383
        Me.optDoplnit.TabStop = True
        Me.optDoplnit.Text = "Doplnit EAN kódy na kartě"
        Me.optDoplnit.UseVisualStyleBackColor = True
        '
        'optPrepsatHlavni
        '
        Me.optPrepsatHlavni.AutoTranslate = True
        Me.optPrepsatHlavni.Location = New System.Drawing.Point(199, 170)
        Me.optPrepsatHlavni.Name = "optPrepsatHlavni"
        Me.optPrepsatHlavni.Size = New System.Drawing.Size(239, 24)
        Me.optPrepsatHlavni.TabIndex = 384
        Me.optPrepsatHlavni.Text = "Přepsat hlavní EAN kód na kartě"
        Me.optPrepsatHlavni.UseVisualStyleBackColor = True
        '
        'Import_CaroveKody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 350)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_CaroveKody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import informace k vrácení zboží"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCarovyKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboCarovyKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents optPrepsatHlavni As Ixleza.Controls.IStandardOption
    Friend WithEvents optDoplnit As Ixleza.Controls.IStandardOption
End Class
