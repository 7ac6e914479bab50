<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportEshopCenik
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim SelectAll_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim DeselectAll_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim SelectAll_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeselectAll_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.chkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.pnControls = New System.Windows.Forms.Panel
        Me.chkKategorie = New Ixleza.Controls.IStandardCheckBox
        Me.chkProdukty = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblProgress = New Ixleza.Controls.ILabel
        Me.pgExport = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.chkIsInXmlFeed = New Ixleza.Controls.IStandardCheckBox
        Me.chkIsInUniTree = New Ixleza.Controls.IStandardCheckBox
        Me.BtnSave = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControls.SuspendLayout()
        CType(Me.chkKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkIsInXmlFeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsInUniTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SelectAll_ButtonTool, DeselectAll_ButtonTool})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance5.Image = My.Resources.Resources.expand_16
        SelectAll_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        SelectAll_ButtonTool1.SharedPropsInternal.Caption = "Ozacit vše"
        Appearance6.Image = My.Resources.Resources.collapse_16
        DeselectAll_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        DeselectAll_ButtonTool1.SharedPropsInternal.Caption = "Zrušit vše"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SelectAll_ButtonTool1, DeselectAll_ButtonTool1})
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 290)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(451, 44)
        Me.Panel8.TabIndex = 368
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.BtnOK)
        Me.Panel4.Controls.Add(Me.btnStop)
        Me.Panel4.Controls.Add(Me.BtnSave)
        Me.Panel4.Controls.Add(Me.BtnStorno)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(451, 43)
        Me.Panel4.TabIndex = 305
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel5.Size = New System.Drawing.Size(154, 33)
        Me.Panel5.TabIndex = 305
        '
        'BtnOK
        '
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButtonControl
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(159, 5)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 33)
        Me.BtnOK.TabIndex = 269
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Spustit"
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButtonControl
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStop.Enabled = False
        Me.btnStop.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnStop.Location = New System.Drawing.Point(231, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(72, 33)
        Me.btnStop.TabIndex = 270
        Me.btnStop.Tag = ""
        Me.btnStop.Text = "Stop"
        '
        'UltraLabel6
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel6.Appearance = Appearance13
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(451, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkCiziMena
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.chkCiziMena.Appearance = Appearance14
        Me.chkCiziMena.AutoSize = True
        Me.chkCiziMena.AutoTranslate = True
        Me.chkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.chkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCiziMena.Location = New System.Drawing.Point(112, 144)
        Me.chkCiziMena.Name = "chkCiziMena"
        Me.chkCiziMena.Size = New System.Drawing.Size(135, 17)
        Me.chkCiziMena.TabIndex = 302
        Me.chkCiziMena.Tag = ""
        Me.chkCiziMena.Text = "Exportovat v cizí měně"
        '
        'pnControls
        '
        Me.pnControls.Controls.Add(Me.chkIsInUniTree)
        Me.pnControls.Controls.Add(Me.chkIsInXmlFeed)
        Me.pnControls.Controls.Add(Me.chkKategorie)
        Me.pnControls.Controls.Add(Me.chkProdukty)
        Me.pnControls.Controls.Add(Me.ILabel1)
        Me.pnControls.Controls.Add(Me.cboSklad)
        Me.pnControls.Controls.Add(Me.chkCiziMena)
        Me.pnControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControls.Location = New System.Drawing.Point(0, 42)
        Me.pnControls.Name = "pnControls"
        Me.pnControls.Padding = New System.Windows.Forms.Padding(5)
        Me.pnControls.Size = New System.Drawing.Size(451, 177)
        Me.pnControls.TabIndex = 372
        '
        'chkKategorie
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.chkKategorie.Appearance = Appearance8
        Me.chkKategorie.AutoSize = True
        Me.chkKategorie.AutoTranslate = True
        Me.chkKategorie.BackColor = System.Drawing.Color.Transparent
        Me.chkKategorie.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkKategorie.Location = New System.Drawing.Point(112, 120)
        Me.chkKategorie.Name = "chkKategorie"
        Me.chkKategorie.Size = New System.Drawing.Size(70, 17)
        Me.chkKategorie.TabIndex = 309
        Me.chkKategorie.Tag = ""
        Me.chkKategorie.Text = "Kategorie"
        '
        'chkProdukty
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkProdukty.Appearance = Appearance7
        Me.chkProdukty.AutoSize = True
        Me.chkProdukty.AutoTranslate = True
        Me.chkProdukty.BackColor = System.Drawing.Color.Transparent
        Me.chkProdukty.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProdukty.Location = New System.Drawing.Point(112, 48)
        Me.chkProdukty.Name = "chkProdukty"
        Me.chkProdukty.Size = New System.Drawing.Size(66, 17)
        Me.chkProdukty.TabIndex = 308
        Me.chkProdukty.Tag = ""
        Me.chkProdukty.Text = "Produkty"
        '
        'ILabel1
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Top"
        Me.ILabel1.Appearance = Appearance12
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(16, 19)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(88, 16)
        Me.ILabel1.TabIndex = 307
        Me.ILabel1.Text = "Sklad:"
        '
        'cboSklad
        '
        Me.cboSklad.Location = New System.Drawing.Point(112, 16)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(288, 21)
        Me.cboSklad.TabIndex = 306
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.lblProgress)
        Me.Panel1.Controls.Add(Me.pgExport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 219)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(451, 71)
        Me.Panel1.TabIndex = 374
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Silver
        Appearance3.BackColor2 = System.Drawing.Color.Silver
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(451, 1)
        Me.UltraLabel4.TabIndex = 349
        Me.UltraLabel4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblProgress.Appearance = Appearance4
        Me.lblProgress.AutoTranslate = True
        Me.lblProgress.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.Gray
        Me.lblProgress.Location = New System.Drawing.Point(12, 10)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(429, 23)
        Me.lblProgress.TabIndex = 348
        Me.lblProgress.Tag = ""
        Me.lblProgress.Text = "Průběh..."
        Me.lblProgress.Visible = False
        '
        'pgExport
        '
        Me.pgExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.pgExport.Appearance = Appearance1
        Me.pgExport.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.pgExport.FillAppearance = Appearance2
        Me.pgExport.Location = New System.Drawing.Point(12, 36)
        Me.pgExport.Name = "pgExport"
        Me.pgExport.Size = New System.Drawing.Size(429, 21)
        Me.pgExport.TabIndex = 347
        Me.pgExport.Text = "[Formatted]"
        Me.pgExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgExport.Value = 70
        Me.pgExport.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Export ceníku"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Export_24__2_
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(451, 42)
        Me.ICaptionEditForm1.TabIndex = 376
        '
        'chkIsInXmlFeed
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.chkIsInXmlFeed.Appearance = Appearance10
        Me.chkIsInXmlFeed.AutoSize = True
        Me.chkIsInXmlFeed.AutoTranslate = True
        Me.chkIsInXmlFeed.BackColor = System.Drawing.Color.Transparent
        Me.chkIsInXmlFeed.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkIsInXmlFeed.Location = New System.Drawing.Point(136, 72)
        Me.chkIsInXmlFeed.Name = "chkIsInXmlFeed"
        Me.chkIsInXmlFeed.Size = New System.Drawing.Size(178, 17)
        Me.chkIsInXmlFeed.TabIndex = 310
        Me.chkIsInXmlFeed.Tag = ""
        Me.chkIsInXmlFeed.Text = "Vše exportovatelné v XML feed"
        '
        'chkIsInUniTree
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.chkIsInUniTree.Appearance = Appearance11
        Me.chkIsInUniTree.AutoSize = True
        Me.chkIsInUniTree.AutoTranslate = True
        Me.chkIsInUniTree.BackColor = System.Drawing.Color.Transparent
        Me.chkIsInUniTree.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkIsInUniTree.Location = New System.Drawing.Point(136, 96)
        Me.chkIsInUniTree.Name = "chkIsInUniTree"
        Me.chkIsInUniTree.Size = New System.Drawing.Size(183, 17)
        Me.chkIsInUniTree.TabIndex = 311
        Me.chkIsInUniTree.Tag = ""
        Me.chkIsInUniTree.Text = "Vše ve stromě univerzálních dílů"
        '
        'BtnSave
        '
        Me.BtnSave.AutoTranslate = True
        Me.BtnSave.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButtonControl
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnSave.Location = New System.Drawing.Point(303, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(71, 33)
        Me.BtnSave.TabIndex = 306
        Me.BtnSave.Tag = ""
        Me.BtnSave.Text = "Uložit nastavení"
        '
        'BtnStorno
        '
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButtonControl
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnStorno.Location = New System.Drawing.Point(374, 5)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 33)
        Me.BtnStorno.TabIndex = 307
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'frmExportEshopCenik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 334)
        Me.Controls.Add(Me.pnControls)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmExportEshopCenik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export ceníku zákazníka"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControls.ResumeLayout(False)
        Me.pnControls.PerformLayout()
        CType(Me.chkKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkIsInXmlFeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsInUniTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents pnControls As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblProgress As Ixleza.Controls.ILabel
    Friend WithEvents pgExport As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkCiziMena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkKategorie As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkProdukty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIsInUniTree As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIsInXmlFeed As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents BtnSave As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
