<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArchivace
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Appearance7 = New Infragistics.Win.Appearance("Get")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArchivace))
        Me.LblText = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.FrmArchivace_Fill_Panel = New System.Windows.Forms.Panel()
        Me.btnActivate = New Ixleza.Controls.IFormButton()
        Me.btnArchive = New Ixleza.Controls.IFormButton()
        Me.CboDuvod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New Ixleza.Controls.IFormButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.FrmArchivace_Fill_Panel.SuspendLayout()
        CType(Me.CboDuvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblText
        '
        Appearance1.BackColor = System.Drawing.Color.LightSkyBlue
        Appearance1.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Calibri"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblText.Appearance = Appearance1
        Me.LblText.AutoTranslate = True
        Me.LblText.BackColorInternal = System.Drawing.Color.White
        Me.LblText.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblText.Location = New System.Drawing.Point(16, 49)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(509, 54)
        Me.LblText.TabIndex = 1
        Me.LblText.Tag = ""
        Me.LblText.Text = "Karta je archivována"
        '
        'Label3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance2
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:39#>"
        Me.Label3.Text = "Archivaci provedl :"
        '
        'Label4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Name = "Calibri"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance3
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Tag = "<LS:40#>"
        Me.Label4.Text = "Datum archivace :"
        '
        'LblUzivatel
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance4
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.White
        Me.LblUzivatel.Location = New System.Drawing.Point(171, 120)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(287, 18)
        Me.LblUzivatel.TabIndex = 11
        Me.LblUzivatel.Text = "---"
        '
        'LblDatum
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.Name = "Calibri"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblDatum.Appearance = Appearance5
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.BackColorInternal = System.Drawing.Color.White
        Me.LblDatum.Location = New System.Drawing.Point(171, 142)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(287, 18)
        Me.LblDatum.TabIndex = 12
        Me.LblDatum.Text = "---"
        '
        'Label2
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.Name = "Calibri"
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = "<LS:41#>"
        Me.Label2.Text = "Důvod archivace :"
        '
        'FrmArchivace_Fill_Panel
        '
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.btnActivate)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.btnArchive)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.CboDuvod)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblText)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.FrmArchivace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmArchivace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmArchivace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmArchivace_Fill_Panel.Name = "FrmArchivace_Fill_Panel"
        Me.FrmArchivace_Fill_Panel.Size = New System.Drawing.Size(537, 345)
        Me.FrmArchivace_Fill_Panel.TabIndex = 0
        '
        'btnActivate
        '
        Me.btnActivate.AutoTranslate = True
        Me.btnActivate.BackColor = System.Drawing.Color.Transparent
        Me.btnActivate.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Green
        Me.btnActivate.Image = Nothing
        Me.btnActivate.Location = New System.Drawing.Point(269, 205)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(105, 28)
        Me.btnActivate.TabIndex = 370
        Me.btnActivate.Text = "Aktivovat"
        '
        'btnArchive
        '
        Me.btnArchive.AutoTranslate = True
        Me.btnArchive.BackColor = System.Drawing.Color.Transparent
        Me.btnArchive.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Blue
        Me.btnArchive.Image = Nothing
        Me.btnArchive.Location = New System.Drawing.Point(380, 205)
        Me.btnArchive.Name = "btnArchive"
        Me.btnArchive.Size = New System.Drawing.Size(105, 28)
        Me.btnArchive.TabIndex = 369
        Me.btnArchive.Text = "Archivovat"
        '
        'CboDuvod
        '
        Me.CboDuvod.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.CboDuvod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance7.Image = My.Resources.view_list_16
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance7
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton1.Key = "Get"
        Me.CboDuvod.ButtonsRight.Add(EditorButton1)
        Me.CboDuvod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDuvod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDuvod.Location = New System.Drawing.Point(171, 164)
        Me.CboDuvod.Name = "CboDuvod"
        Me.CboDuvod.Size = New System.Drawing.Size(314, 19)
        Me.CboDuvod.TabIndex = 367
        Me.CboDuvod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 301)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 44)
        Me.Panel1.TabIndex = 365
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoTranslate = True
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Blue
        Me.btnClose.Image = Nothing
        Me.btnClose.Location = New System.Drawing.Point(442, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 28)
        Me.btnClose.TabIndex = 370
        Me.btnClose.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 4, 11, 9, 50, 5, 892)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 4, 11, 9, 50, 5, 892)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.ChronoSyncGray_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(537, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.ICaptionEditForm1.TabIndex = 366
        Me.ICaptionEditForm1.Text = "Archivace karty partnera"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'FrmArchivace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(537, 345)
        Me.Controls.Add(Me.FrmArchivace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmArchivace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivace karty partnera"
        Me.FrmArchivace_Fill_Panel.ResumeLayout(False)
        Me.FrmArchivace_Fill_Panel.PerformLayout()
        CType(Me.CboDuvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblText As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents FrmArchivace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CboDuvod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnActivate As Ixleza.Controls.IFormButton
    Friend WithEvents btnArchive As Ixleza.Controls.IFormButton
    Friend WithEvents btnClose As Ixleza.Controls.IFormButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
