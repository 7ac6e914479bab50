Imports Ixleza.Controls
Partial Class frmNewsletter
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Add_ProduktAkce_Fill_Panel = New System.Windows.Forms.Panel
        Me.chkAddSlider = New Ixleza.Controls.IStandardCheckBox
        Me.chkAddThumb = New Ixleza.Controls.IStandardCheckBox
        Me.chkAddImage = New Ixleza.Controls.IStandardCheckBox
        Me.chkAddItems = New Ixleza.Controls.IStandardCheckBox
        Me.chkAddDescription = New Ixleza.Controls.IStandardCheckBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.cboNewsletterTemplates = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkAddName = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel6_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.pnImageSmall_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.pnImageLarge_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Add_ProduktAkce_Fill_Panel.SuspendLayout()
        CType(Me.chkAddSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddThumb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNewsletterTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel6_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel6_Fill_Panel.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        Me.pnImageSmall_Fill_Panel.SuspendLayout()
        Me.pnImageLarge_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(502, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:52#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.Location = New System.Drawing.Point(424, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:51#>"
        Me.BtnOK.Text = "OK"
        '
        'Add_ProduktAkce_Fill_Panel
        '
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddSlider)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddThumb)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddImage)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddItems)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddDescription)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.cboNewsletterTemplates)
        Me.Add_ProduktAkce_Fill_Panel.Controls.Add(Me.chkAddName)
        Me.Add_ProduktAkce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ProduktAkce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ProduktAkce_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Add_ProduktAkce_Fill_Panel.Name = "Add_ProduktAkce_Fill_Panel"
        Me.Add_ProduktAkce_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_ProduktAkce_Fill_Panel.Size = New System.Drawing.Size(583, 207)
        Me.Add_ProduktAkce_Fill_Panel.TabIndex = 0
        '
        'chkAddSlider
        '
        Me.chkAddSlider.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddSlider.AutoTranslate = True
        Me.chkAddSlider.Enabled = False
        Me.chkAddSlider.Location = New System.Drawing.Point(208, 168)
        Me.chkAddSlider.Name = "chkAddSlider"
        Me.chkAddSlider.Size = New System.Drawing.Size(232, 18)
        Me.chkAddSlider.TabIndex = 319
        Me.chkAddSlider.Tag = ""
        Me.chkAddSlider.Text = "Vložit obrázek pro slider"
        '
        'chkAddThumb
        '
        Me.chkAddThumb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddThumb.AutoTranslate = True
        Me.chkAddThumb.Enabled = False
        Me.chkAddThumb.Location = New System.Drawing.Point(208, 144)
        Me.chkAddThumb.Name = "chkAddThumb"
        Me.chkAddThumb.Size = New System.Drawing.Size(232, 18)
        Me.chkAddThumb.TabIndex = 318
        Me.chkAddThumb.Tag = ""
        Me.chkAddThumb.Text = "Vložit obrázek (náhled)"
        '
        'chkAddImage
        '
        Me.chkAddImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddImage.AutoTranslate = True
        Me.chkAddImage.Enabled = False
        Me.chkAddImage.Location = New System.Drawing.Point(208, 120)
        Me.chkAddImage.Name = "chkAddImage"
        Me.chkAddImage.Size = New System.Drawing.Size(232, 18)
        Me.chkAddImage.TabIndex = 317
        Me.chkAddImage.Tag = ""
        Me.chkAddImage.Text = "Vložit obrázek"
        '
        'chkAddItems
        '
        Me.chkAddItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddItems.AutoTranslate = True
        Me.chkAddItems.Location = New System.Drawing.Point(208, 96)
        Me.chkAddItems.Name = "chkAddItems"
        Me.chkAddItems.Size = New System.Drawing.Size(232, 18)
        Me.chkAddItems.TabIndex = 316
        Me.chkAddItems.Tag = ""
        Me.chkAddItems.Text = "Vložit položky akce"
        '
        'chkAddDescription
        '
        Me.chkAddDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddDescription.AutoTranslate = True
        Me.chkAddDescription.Location = New System.Drawing.Point(208, 72)
        Me.chkAddDescription.Name = "chkAddDescription"
        Me.chkAddDescription.Size = New System.Drawing.Size(232, 18)
        Me.chkAddDescription.TabIndex = 315
        Me.chkAddDescription.Tag = ""
        Me.chkAddDescription.Text = "Vložit popis akce"
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 21)
        Me.Label1.TabIndex = 314
        Me.Label1.Tag = "<LS:45#>"
        Me.Label1.Text = "Předloha newsletteru:"
        '
        'cboNewsletterTemplates
        '
        Me.cboNewsletterTemplates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNewsletterTemplates.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboNewsletterTemplates.Enabled = False
        Me.cboNewsletterTemplates.Location = New System.Drawing.Point(208, 16)
        Me.cboNewsletterTemplates.Name = "cboNewsletterTemplates"
        Me.cboNewsletterTemplates.Size = New System.Drawing.Size(320, 21)
        Me.cboNewsletterTemplates.TabIndex = 312
        '
        'chkAddName
        '
        Me.chkAddName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddName.AutoTranslate = True
        Me.chkAddName.Checked = True
        Me.chkAddName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddName.Location = New System.Drawing.Point(208, 48)
        Me.chkAddName.Name = "chkAddName"
        Me.chkAddName.Size = New System.Drawing.Size(232, 18)
        Me.chkAddName.TabIndex = 304
        Me.chkAddName.Tag = ""
        Me.chkAddName.Text = "Vložit název akce"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Panel6_Fill_Panel)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 249)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(583, 44)
        Me.Panel6.TabIndex = 430
        '
        'Panel6_Fill_Panel
        '
        '
        'Panel6_Fill_Panel.ClientArea
        '
        Me.Panel6_Fill_Panel.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.Panel6_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel6_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel6_Fill_Panel.Name = "Panel6_Fill_Panel"
        Me.Panel6_Fill_Panel.Size = New System.Drawing.Size(583, 44)
        Me.Panel6_Fill_Panel.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.BtnStorno)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.BtnOK)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(583, 44)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance8
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(583, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnImageSmall_Fill_Panel
        '
        Me.pnImageSmall_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnImageSmall_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImageSmall_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.pnImageSmall_Fill_Panel.Name = "pnImageSmall_Fill_Panel"
        Me.pnImageSmall_Fill_Panel.Size = New System.Drawing.Size(967, 499)
        Me.pnImageSmall_Fill_Panel.TabIndex = 0
        '
        'pnImageLarge_Fill_Panel
        '
        Me.pnImageLarge_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnImageLarge_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImageLarge_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.pnImageLarge_Fill_Panel.Name = "pnImageLarge_Fill_Panel"
        Me.pnImageLarge_Fill_Panel.Size = New System.Drawing.Size(967, 499)
        Me.pnImageLarge_Fill_Panel.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "NEWSLETTER"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Email_Add_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(583, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'frmNewsletter
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(583, 293)
        Me.Controls.Add(Me.Add_ProduktAkce_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmNewsletter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Newsletter"
        Me.Add_ProduktAkce_Fill_Panel.ResumeLayout(False)
        Me.Add_ProduktAkce_Fill_Panel.PerformLayout()
        CType(Me.chkAddSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddThumb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNewsletterTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        Me.pnImageSmall_Fill_Panel.ResumeLayout(False)
        Me.pnImageLarge_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Add_ProduktAkce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents pnImageSmall_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents chkAddName As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboNewsletterTemplates As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents chkAddSlider As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAddThumb As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAddImage As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAddItems As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAddDescription As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents pnImageLarge_Fill_Panel As Infragistics.Win.Misc.UltraPanel
End Class
