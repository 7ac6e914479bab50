Imports Ixleza.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndivCenyImport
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndivCenyImport))
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.gbImportedData = New System.Windows.Forms.Panel()
        Me.chkBezMezer = New Ixleza.Controls.IStandardCheckBox()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.cboDodavatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optProdukty = New Ixleza.Controls.IStandardOption()
        Me.OptSkupiny = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnStart = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.CboKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.chkBezMezer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance3
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 18)
        Me.Label5.TabIndex = 245
        Me.Label5.Tag = ""
        Me.Label5.Text = "Výrobce/značka:"
        '
        'CboKod
        '
        Me.CboKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaConfirm
        Me.CboKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKod.Location = New System.Drawing.Point(224, 112)
        Me.CboKod.Name = "CboKod"
        Me.CboKod.Size = New System.Drawing.Size(303, 19)
        Me.CboKod.TabIndex = 234
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance6
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(20, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Tag = ""
        Me.Label4.Text = "Číslo skupiny (kat. číslo):"
        '
        'CboVyrobce
        '
        Me.CboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaConfirm
        Me.CboVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboVyrobce.Location = New System.Drawing.Point(224, 134)
        Me.CboVyrobce.Name = "CboVyrobce"
        Me.CboVyrobce.Size = New System.Drawing.Size(423, 19)
        Me.CboVyrobce.TabIndex = 246
        '
        'CboCena
        '
        Me.CboCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaConfirm
        Me.CboCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCena.Location = New System.Drawing.Point(224, 155)
        Me.CboCena.Name = "CboCena"
        Me.CboCena.Size = New System.Drawing.Size(423, 19)
        Me.CboCena.TabIndex = 248
        '
        'Label1
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance9
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 18)
        Me.Label1.TabIndex = 247
        Me.Label1.Tag = "<LS:505#>"
        Me.Label1.Text = "Cena položky :"
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.chkBezMezer)
        Me.gbImportedData.Controls.Add(Me.lblImportInfo)
        Me.gbImportedData.Controls.Add(Me.UltraProgressBar1)
        Me.gbImportedData.Controls.Add(Me.cboDodavatele)
        Me.gbImportedData.Controls.Add(Me.optProdukty)
        Me.gbImportedData.Controls.Add(Me.OptSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.CboCena)
        Me.gbImportedData.Controls.Add(Me.Label1)
        Me.gbImportedData.Controls.Add(Me.CboKod)
        Me.gbImportedData.Controls.Add(Me.CboVyrobce)
        Me.gbImportedData.Controls.Add(Me.Label4)
        Me.gbImportedData.Controls.Add(Me.Label5)
        Me.gbImportedData.Cursor = System.Windows.Forms.Cursors.Default
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 35)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(688, 269)
        Me.gbImportedData.TabIndex = 0
        '
        'chkBezMezer
        '
        Me.chkBezMezer.AutoTranslate = True
        Me.chkBezMezer.Checked = True
        Me.chkBezMezer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBezMezer.Location = New System.Drawing.Point(533, 112)
        Me.chkBezMezer.Name = "chkBezMezer"
        Me.chkBezMezer.Size = New System.Drawing.Size(114, 19)
        Me.chkBezMezer.TabIndex = 381
        Me.chkBezMezer.Text = "Odstranit mezery"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance8
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(224, 191)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(423, 20)
        Me.lblImportInfo.TabIndex = 380
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Číslo skupiny :"
        Me.lblImportInfo.Visible = False
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance2
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance14.BackColor = System.Drawing.Color.MidnightBlue
        Appearance14.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraProgressBar1.FillAppearance = Appearance14
        Me.UltraProgressBar1.Location = New System.Drawing.Point(224, 215)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(423, 21)
        Me.UltraProgressBar1.TabIndex = 379
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        Me.UltraProgressBar1.Visible = False
        '
        'cboDodavatele
        '
        Me.cboDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.cboDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaConfirm
        Me.cboDodavatele.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatele.Location = New System.Drawing.Point(224, 54)
        Me.cboDodavatele.Name = "cboDodavatele"
        Me.cboDodavatele.Size = New System.Drawing.Size(423, 19)
        Me.cboDodavatele.TabIndex = 378
        '
        'optProdukty
        '
        Me.optProdukty.AutoTranslate = True
        Me.optProdukty.BackColor = System.Drawing.Color.Transparent
        Me.optProdukty.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optProdukty.Location = New System.Drawing.Point(19, 53)
        Me.optProdukty.Name = "optProdukty"
        Me.optProdukty.Size = New System.Drawing.Size(200, 20)
        Me.optProdukty.TabIndex = 377
        Me.optProdukty.Tag = ""
        Me.optProdukty.Text = "Ceny na produkty (dodavatele)"
        Me.optProdukty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optProdukty.UseVisualStyleBackColor = False
        '
        'OptSkupiny
        '
        Me.OptSkupiny.AutoTranslate = True
        Me.OptSkupiny.BackColor = System.Drawing.Color.Transparent
        Me.OptSkupiny.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSkupiny.Checked = True
        Me.OptSkupiny.Location = New System.Drawing.Point(19, 79)
        Me.OptSkupiny.Name = "OptSkupiny"
        Me.OptSkupiny.Size = New System.Drawing.Size(200, 20)
        Me.OptSkupiny.TabIndex = 376
        Me.OptSkupiny.TabStop = True
        Me.OptSkupiny.Tag = ""
        Me.OptSkupiny.Text = "Ceny na skupiny (kat. čísla)"
        Me.OptSkupiny.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSkupiny.UseVisualStyleBackColor = False
        '
        'UltraLabel8
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(20, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(199, 19)
        Me.UltraLabel8.TabIndex = 375
        Me.UltraLabel8.Tag = "<LS:271#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Uknown
        Me.CtlDataSource1.Location = New System.Drawing.Point(224, 21)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(423, 21)
        Me.CtlDataSource1.TabIndex = 374
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.btnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 304)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(688, 46)
        Me.pnButtons.TabIndex = 251
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnStop.Location = New System.Drawing.Point(533, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:286#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.AutoTranslate = True
        Me.btnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnStart.Location = New System.Drawing.Point(460, 12)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(67, 23)
        Me.btnStart.TabIndex = 345
        Me.btnStart.Tag = ""
        Me.btnStart.Text = "Spustit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(606, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:287#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 22, 12, 1, 3, 771)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 22, 12, 1, 3, 771)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.Ixleza.Partneri.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(688, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.None
        Me.ICaptionEditForm1.TabIndex = 10004
        Me.ICaptionEditForm1.Text = "Import individuálního ceníku"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IndivCenyImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 350)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "IndivCenyImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import individuálního ceníku"
        CType(Me.CboKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.chkBezMezer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents CboKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents cboDodavatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optProdukty As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSkupiny As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents chkBezMezer As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
