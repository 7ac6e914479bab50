<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportMOCProdukty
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Find_0 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Edit_0 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Refresh_0 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportMOCProdukty))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.OptPodleSkupiny = New Ixleza.Controls.IStandardOption()
        Me.optPodleDodavatele = New Ixleza.Controls.IStandardOption()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkZamknout = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
        Me.cboMoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cboObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboRegionalniCeniky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.chkOdstranitMezery = New System.Windows.Forms.CheckBox()
        Me.chkExportDiff = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResults = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbImport = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZamknout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbImport.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.OptPodleSkupiny)
        Me.UltraTabPageControl1.Controls.Add(Me.optPodleDodavatele)
        Me.UltraTabPageControl1.Controls.Add(Me.PictureBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkZamknout)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepsatZamcene)
        Me.UltraTabPageControl1.Controls.Add(Me.cboMoc)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKod)
        Me.UltraTabPageControl1.Controls.Add(Me.cboRegionalniCeniky)
        Me.UltraTabPageControl1.Controls.Add(Me.cboVyrobce)
        Me.UltraTabPageControl1.Controls.Add(Me.Label16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlDataSource1)
        Me.UltraTabPageControl1.Controls.Add(Me.chkOdstranitMezery)
        Me.UltraTabPageControl1.Controls.Add(Me.chkExportDiff)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(709, 371)
        '
        'OptPodleSkupiny
        '
        Me.OptPodleSkupiny.AutoTranslate = True
        Me.OptPodleSkupiny.Checked = True
        Me.OptPodleSkupiny.Location = New System.Drawing.Point(216, 92)
        Me.OptPodleSkupiny.Name = "OptPodleSkupiny"
        Me.OptPodleSkupiny.Size = New System.Drawing.Size(154, 21)
        Me.OptPodleSkupiny.TabIndex = 432
        Me.OptPodleSkupiny.TabStop = True
        Me.OptPodleSkupiny.Text = "Podle čísla skupiny"
        Me.OptPodleSkupiny.UseVisualStyleBackColor = True
        '
        'optPodleDodavatele
        '
        Me.optPodleDodavatele.AutoTranslate = True
        Me.optPodleDodavatele.Location = New System.Drawing.Point(387, 92)
        Me.optPodleDodavatele.Name = "optPodleDodavatele"
        Me.optPodleDodavatele.Size = New System.Drawing.Size(142, 21)
        Me.optPodleDodavatele.TabIndex = 431
        Me.optPodleDodavatele.Text = "Podle čísla dodavatele"
        Me.optPodleDodavatele.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.lock_24
        Me.PictureBox1.Location = New System.Drawing.Point(175, 260)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 430
        Me.PictureBox1.TabStop = False
        '
        'chkZamknout
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextHAlignAsString = "Left"
        Me.chkZamknout.Appearance = Appearance1
        Me.chkZamknout.AutoTranslate = True
        Me.chkZamknout.BackColor = System.Drawing.Color.Transparent
        Me.chkZamknout.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZamknout.Location = New System.Drawing.Point(216, 260)
        Me.chkZamknout.Name = "chkZamknout"
        Me.chkZamknout.Size = New System.Drawing.Size(313, 31)
        Me.chkZamknout.TabIndex = 429
        Me.chkZamknout.Tag = ""
        Me.chkZamknout.Text = "Zamknout nastavení cen pro karty v tomto importu"
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(-1, 46)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel4.TabIndex = 427
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Dodavatel:"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.Image = My.Resources.Resources.Find_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Center"
        Find_0.Appearance = Appearance3
        Find_0.Key = "Find"
        Appearance4.Image = My.Resources.Resources.Shortcut_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Edit_0.Appearance = Appearance4
        Edit_0.Key = "Edit"
        Appearance5.Image = My.Resources.Resources.Refresh_16
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Refresh_0.Appearance = Appearance5
        Refresh_0.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(Find_0)
        Me.cboDodavatel.ButtonsRight.Add(Edit_0)
        Me.cboDodavatel.ButtonsRight.Add(Refresh_0)
        Me.cboDodavatel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatel.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboDodavatel.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatel.Location = New System.Drawing.Point(216, 46)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(471, 19)
        Me.cboDodavatel.TabIndex = 426
        Me.cboDodavatel.Tag = ""
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrepsatZamcene
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.ForeColor = System.Drawing.Color.Crimson
        Appearance6.TextHAlignAsString = "Left"
        Me.chkPrepsatZamcene.Appearance = Appearance6
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(216, 214)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(471, 20)
        Me.chkPrepsatZamcene.TabIndex = 425
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat karty se zamknutým nastavením"
        '
        'cboMoc
        '
        Appearance7.Image = CType(Resources.GetObject("Appearance7.Image"), Object)
        Me.cboMoc.Appearance = Appearance7
        Me.cboMoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMoc.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMoc.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboMoc.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMoc.Location = New System.Drawing.Point(216, 163)
        Me.cboMoc.Name = "cboMoc"
        Me.cboMoc.Size = New System.Drawing.Size(313, 20)
        Me.cboMoc.TabIndex = 423
        Me.cboMoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(-1, 163)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(211, 19)
        Me.UltraLabel3.TabIndex = 424
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Maolobchodní cena (MOC):"
        '
        'UltraLabel1
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(-1, 66)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(211, 20)
        Me.UltraLabel1.TabIndex = 422
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Regionální ceník:"
        '
        'UltraLabel8
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(4, 23)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(206, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu:"
        '
        'cboObjednaciKod
        '
        Appearance11.Image = CType(Resources.GetObject("Appearance11.Image"), Object)
        Me.cboObjednaciKod.Appearance = Appearance11
        Me.cboObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboObjednaciKod.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboObjednaciKod.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboObjednaciKod.Location = New System.Drawing.Point(216, 119)
        Me.cboObjednaciKod.Name = "cboObjednaciKod"
        Me.cboObjednaciKod.Size = New System.Drawing.Size(313, 20)
        Me.cboObjednaciKod.TabIndex = 338
        Me.cboObjednaciKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboRegionalniCeniky
        '
        Me.cboRegionalniCeniky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCeniky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboRegionalniCeniky.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboRegionalniCeniky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboRegionalniCeniky.Location = New System.Drawing.Point(216, 67)
        Me.cboRegionalniCeniky.Name = "cboRegionalniCeniky"
        Me.cboRegionalniCeniky.Size = New System.Drawing.Size(313, 19)
        Me.cboRegionalniCeniky.TabIndex = 419
        Me.cboRegionalniCeniky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboVyrobce
        '
        Appearance12.Image = CType(Resources.GetObject("Appearance12.Image"), Object)
        Me.cboVyrobce.Appearance = Appearance12
        Me.cboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboVyrobce.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboVyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboVyrobce.Location = New System.Drawing.Point(216, 141)
        Me.cboVyrobce.Name = "cboVyrobce"
        Me.cboVyrobce.Size = New System.Drawing.Size(313, 20)
        Me.cboVyrobce.TabIndex = 340
        Me.cboVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance13
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(-1, 118)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(211, 20)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny/objednací kód:"
        '
        'UltraLabel2
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance14
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(-1, 141)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(211, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.XLS
        Me.CtlDataSource1.Location = New System.Drawing.Point(216, 23)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(471, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'chkOdstranitMezery
        '
        Me.chkOdstranitMezery.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitMezery.Checked = True
        Me.chkOdstranitMezery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitMezery.Location = New System.Drawing.Point(535, 119)
        Me.chkOdstranitMezery.Name = "chkOdstranitMezery"
        Me.chkOdstranitMezery.Size = New System.Drawing.Size(155, 20)
        Me.chkOdstranitMezery.TabIndex = 385
        Me.chkOdstranitMezery.Tag = ""
        Me.chkOdstranitMezery.Text = "Odstranit mezery"
        Me.chkOdstranitMezery.UseVisualStyleBackColor = False
        '
        'chkExportDiff
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Left"
        Me.chkExportDiff.Appearance = Appearance15
        Me.chkExportDiff.AutoTranslate = True
        Me.chkExportDiff.BackColor = System.Drawing.Color.Transparent
        Me.chkExportDiff.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportDiff.Checked = True
        Me.chkExportDiff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportDiff.Location = New System.Drawing.Point(216, 189)
        Me.chkExportDiff.Name = "chkExportDiff"
        Me.chkExportDiff.Size = New System.Drawing.Size(471, 20)
        Me.chkExportDiff.TabIndex = 386
        Me.chkExportDiff.Tag = ""
        Me.chkExportDiff.Text = "Nabídnout uložení databáze nenalezených karet do souboru"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(709, 371)
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.Appearance = Appearance16
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(709, 371)
        Me.txtResults.TabIndex = 0
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(709, 371)
        Me.Panel1.TabIndex = 254
        '
        'tbImport
        '
        Me.tbImport.AutoTranslate = True
        Me.tbImport.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl1)
        Me.tbImport.Controls.Add(Me.UltraTabPageControl2)
        Me.tbImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbImport.Location = New System.Drawing.Point(0, 0)
        Me.tbImport.Name = "tbImport"
        Me.tbImport.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbImport.Size = New System.Drawing.Size(709, 371)
        Me.tbImport.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbImport.TabIndex = 421
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "tab1"
        UltraTab6.TabPage = Me.UltraTabPageControl2
        UltraTab6.Text = "tab2"
        Me.tbImport.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.tbImport.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(709, 371)
        '
        'lblImportInfo
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance17
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(12, 4)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(465, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:229#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance18
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance19.BackColor = System.Drawing.Color.MidnightBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance19
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 24)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(376, 18)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(483, 11)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:230#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 419)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(709, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(556, 11)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:231#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(629, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:232#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Import maloobchodních cen (MOC) ke kartám vybraného dodavatele"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 7, 20, 15, 11, 20, 958)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 7, 20, 15, 11, 20, 958)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.[Auto]
        Me.IxlezaCaption1.Description = "Provedení importu maloobchodních cen"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Import_24
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(709, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.LastQuarter
        Me.IxlezaCaption1.TabIndex = 256
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'ImportMOCProdukty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 465)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImportMOCProdukty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import maloobchodních cen (MOC)"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZamknout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCeniky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportDiff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbImport.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboObjednaciKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents chkOdstranitMezery As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportDiff As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboRegionalniCeniky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tbImport As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResults As Ixleza.Controls.ITextEditor
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboMoc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkZamknout As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents OptPodleSkupiny As Ixleza.Controls.IStandardOption
    Friend WithEvents optPodleDodavatele As Ixleza.Controls.IStandardOption
End Class
