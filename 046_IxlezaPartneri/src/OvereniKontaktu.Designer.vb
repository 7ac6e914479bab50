<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OvereniKontaktu
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OvereniKontaktu))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Hodnota")
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.FrmOvereni_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel()
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkBankUcty = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnPrenos = New Ixleza.Controls.IFormButton()
        Me.btnClose = New Ixleza.Controls.IFormButton()
        Me.LblText = New Core.IxlezaInfoPanel()
        Me.lstInetData = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.FrmOvereni_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkBankUcty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstInetData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 7, 1, 8, 8, 40, 303)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 7, 1, 8, 8, 40, 303)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Or
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.Ixleza.Partneri.My.Resources.Resources.file_extension_dat
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(534, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.IncludingToday
        Me.ICaptionEditForm1.TabIndex = 370
        Me.ICaptionEditForm1.Text = "Ověření a načtení dat z internetu"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'FrmOvereni_Fill_Panel
        '
        Me.FrmOvereni_Fill_Panel.Controls.Add(Me.lstInetData)
        Me.FrmOvereni_Fill_Panel.Controls.Add(Me.LblText)
        Me.FrmOvereni_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmOvereni_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmOvereni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmOvereni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmOvereni_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.FrmOvereni_Fill_Panel.Name = "FrmOvereni_Fill_Panel"
        Me.FrmOvereni_Fill_Panel.Size = New System.Drawing.Size(534, 506)
        Me.FrmOvereni_Fill_Panel.TabIndex = 371
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 325)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(534, 137)
        Me.Panel2.TabIndex = 495
        Me.Panel2.Visible = False
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance1
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance2
        Me.UPGTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UPGTotal.Location = New System.Drawing.Point(21, 37)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(490, 21)
        Me.UPGTotal.TabIndex = 347
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblTotatlStepsText
        '
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance3
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(19, 8)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(490, 23)
        Me.lblTotatlStepsText.TabIndex = 348
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        '
        'UPGCurrent
        '
        Me.UPGCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance4
        Me.UPGCurrent.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Orange
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGCurrent.FillAppearance = Appearance5
        Me.UPGCurrent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UPGCurrent.Location = New System.Drawing.Point(21, 93)
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.Size = New System.Drawing.Size(490, 21)
        Me.UPGCurrent.TabIndex = 337
        Me.UPGCurrent.Text = "[Formatted]"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        '
        'lblCurrentStepText
        '
        Me.lblCurrentStepText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblCurrentStepText.Appearance = Appearance6
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurrentStepText.Location = New System.Drawing.Point(21, 64)
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Size = New System.Drawing.Size(490, 23)
        Me.lblCurrentStepText.TabIndex = 344
        Me.lblCurrentStepText.Tag = ""
        Me.lblCurrentStepText.Text = "Průběh..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.chkBankUcty)
        Me.Panel1.Controls.Add(Me.btnPrenos)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 462)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(534, 44)
        Me.Panel1.TabIndex = 365
        '
        'chkBankUcty
        '
        Me.chkBankUcty.Enabled = False
        Me.chkBankUcty.Location = New System.Drawing.Point(21, 12)
        Me.chkBankUcty.Name = "chkBankUcty"
        Me.chkBankUcty.Size = New System.Drawing.Size(154, 20)
        Me.chkBankUcty.TabIndex = 372
        Me.chkBankUcty.Text = "Aktualizovat bank. účty"
        '
        'btnPrenos
        '
        Me.btnPrenos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrenos.AutoTranslate = True
        Me.btnPrenos.BackColor = System.Drawing.Color.Transparent
        Me.btnPrenos.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnPrenos.Enabled = False
        Me.btnPrenos.Image = Nothing
        Me.btnPrenos.Location = New System.Drawing.Point(201, 8)
        Me.btnPrenos.Name = "btnPrenos"
        Me.btnPrenos.Size = New System.Drawing.Size(232, 28)
        Me.btnPrenos.TabIndex = 371
        Me.btnPrenos.Text = "Přenést data do formuláře"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoTranslate = True
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnClose.Image = Nothing
        Me.btnClose.Location = New System.Drawing.Point(439, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 28)
        Me.btnClose.TabIndex = 370
        Me.btnClose.Text = "Zavřít"
        '
        'LblText
        '
        Me.LblText.CloseButton = False
        Me.LblText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblText.Key = ""
        Me.LblText.LinkButtonEnabled = False
        Me.LblText.Location = New System.Drawing.Point(0, 0)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(534, 30)
        Me.LblText.TabIndex = 499
        Me.LblText.Visible = False
        '
        'lstInetData
        '
        Me.lstInetData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstInetData.Location = New System.Drawing.Point(0, 30)
        Me.lstInetData.MainColumn.Key = "Nazev"
        Me.lstInetData.MainColumn.Text = "Název"
        Me.lstInetData.MainColumn.Width = 200
        Me.lstInetData.Name = "lstInetData"
        Me.lstInetData.Size = New System.Drawing.Size(534, 295)
        UltraListViewSubItemColumn1.Key = "Hodnota"
        UltraListViewSubItemColumn1.Text = "Hodnota"
        UltraListViewSubItemColumn1.Width = 300
        Me.lstInetData.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstInetData.TabIndex = 500
        Me.lstInetData.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        '
        'OvereniKontaktu
        '
        Me.ClientSize = New System.Drawing.Size(534, 541)
        Me.Controls.Add(Me.FrmOvereni_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OvereniKontaktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FrmOvereni_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkBankUcty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstInetData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents FrmOvereni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Ixleza.Controls.IFormButton
    Friend WithEvents btnPrenos As Ixleza.Controls.IFormButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    Friend WithEvents UPGCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblCurrentStepText As Ixleza.Controls.ILabel
    Friend WithEvents chkBankUcty As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lstInetData As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents LblText As Core.IxlezaInfoPanel
End Class
