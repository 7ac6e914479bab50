<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Polozky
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_Polozky))
        Me.gbimporteddata = New System.Windows.Forms.Panel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.chkImportCena = New Ixleza.Controls.IStandardCheckBox()
        Me.cboCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkZamenitKdyzJeSkladem = New Ixleza.Controls.IStandardCheckBox()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkSpecSupplier = New Ixleza.Controls.IStandardCheckBox()
        Me.chkOdstranitMezery = New Ixleza.Controls.IStandardCheckBox()
        Me.cboObjKodOdberatelVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.cboObjKodOdberatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.cboObjednavka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.cboDepo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.cboPobocka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkSaveImport = New Ixleza.Controls.IStandardCheckBox()
        Me.chkMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.cboDodavatelZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cbo_CisloDodavatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_Mnozstvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.gbimporteddata.SuspendLayout()
        CType(Me.chkImportCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZamenitKdyzJeSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOdstranitMezery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjKodOdberatelVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjKodOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPobocka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaveImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatelZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbimporteddata
        '
        Me.gbimporteddata.BackColor = System.Drawing.SystemColors.Control
        Me.gbimporteddata.Controls.Add(Me.lblMena)
        Me.gbimporteddata.Controls.Add(Me.ILabel1)
        Me.gbimporteddata.Controls.Add(Me.chkImportCena)
        Me.gbimporteddata.Controls.Add(Me.cboCena)
        Me.gbimporteddata.Controls.Add(Me.chkZamenitKdyzJeSkladem)
        Me.gbimporteddata.Controls.Add(Me.cboDodavatel)
        Me.gbimporteddata.Controls.Add(Me.chkSpecSupplier)
        Me.gbimporteddata.Controls.Add(Me.chkOdstranitMezery)
        Me.gbimporteddata.Controls.Add(Me.cboObjKodOdberatelVyrobce)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel13)
        Me.gbimporteddata.Controls.Add(Me.cboObjKodOdberatel)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel12)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel11)
        Me.gbimporteddata.Controls.Add(Me.cboObjednavka)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel10)
        Me.gbimporteddata.Controls.Add(Me.cboDepo)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel9)
        Me.gbimporteddata.Controls.Add(Me.cboPobocka)
        Me.gbimporteddata.Controls.Add(Me.chkSaveImport)
        Me.gbimporteddata.Controls.Add(Me.chkMinicross)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel2)
        Me.gbimporteddata.Controls.Add(Me.cboDodavatelZnacka)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel8)
        Me.gbimporteddata.Controls.Add(Me.cbo_CisloDodavatele)
        Me.gbimporteddata.Controls.Add(Me.cbo_Mnozstvi)
        Me.gbimporteddata.Controls.Add(Me.CtlDataSource1)
        Me.gbimporteddata.Controls.Add(Me.Label16)
        Me.gbimporteddata.Controls.Add(Me.UltraLabel1)
        Me.gbimporteddata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbimporteddata.Location = New System.Drawing.Point(0, 35)
        Me.gbimporteddata.Name = "gbimporteddata"
        Me.gbimporteddata.Padding = New System.Windows.Forms.Padding(15)
        Me.gbimporteddata.Size = New System.Drawing.Size(632, 449)
        Me.gbimporteddata.TabIndex = 251
        '
        'lblMena
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance1
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Gray
        Me.lblMena.Location = New System.Drawing.Point(255, 343)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(8, 0)
        Me.lblMena.Size = New System.Drawing.Size(204, 22)
        Me.lblMena.TabIndex = 540
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "ZZZ"
        '
        'ILabel1
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(17, 343)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(232, 22)
        Me.ILabel1.TabIndex = 539
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Měna importu"
        '
        'chkImportCena
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.TextHAlignAsString = "Right"
        Me.chkImportCena.Appearance = Appearance3
        Me.chkImportCena.AutoTranslate = True
        Me.chkImportCena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportCena.Location = New System.Drawing.Point(12, 313)
        Me.chkImportCena.Name = "chkImportCena"
        Me.chkImportCena.Size = New System.Drawing.Size(237, 19)
        Me.chkImportCena.TabIndex = 538
        Me.chkImportCena.Text = "Importovat cenu"
        '
        'cboCena
        '
        Me.cboCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCena.Location = New System.Drawing.Point(255, 313)
        Me.cboCena.Name = "cboCena"
        Me.cboCena.Size = New System.Drawing.Size(357, 19)
        Me.cboCena.TabIndex = 537
        Me.cboCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZamenitKdyzJeSkladem
        '
        Me.chkZamenitKdyzJeSkladem.AutoTranslate = True
        Me.chkZamenitKdyzJeSkladem.Checked = True
        Me.chkZamenitKdyzJeSkladem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZamenitKdyzJeSkladem.Location = New System.Drawing.Point(255, 265)
        Me.chkZamenitKdyzJeSkladem.Name = "chkZamenitKdyzJeSkladem"
        Me.chkZamenitKdyzJeSkladem.Size = New System.Drawing.Size(357, 24)
        Me.chkZamenitKdyzJeSkladem.TabIndex = 536
        Me.chkZamenitKdyzJeSkladem.Text = "Pokud je skladem od jiného dodavatele tak zaměnit dodavatele"
        '
        'cboDodavatel
        '
        Me.cboDodavatel.AccessibleDescription = "Editors_Admin"
        Me.cboDodavatel.AccessibleName = "Editors_Admin"
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboDodavatel.Appearance = Appearance4
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.Image = My.Resources.Resources.serach_field_16c
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance5
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton1.Key = "Get"
        EditorButton1.Text = ""
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatel.Enabled = False
        Me.cboDodavatel.Location = New System.Drawing.Point(255, 292)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(357, 19)
        Me.cboDodavatel.TabIndex = 535
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSpecSupplier
        '
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance6.TextHAlignAsString = "Right"
        Me.chkSpecSupplier.Appearance = Appearance6
        Me.chkSpecSupplier.AutoTranslate = True
        Me.chkSpecSupplier.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSpecSupplier.Location = New System.Drawing.Point(12, 292)
        Me.chkSpecSupplier.Name = "chkSpecSupplier"
        Me.chkSpecSupplier.Size = New System.Drawing.Size(237, 19)
        Me.chkSpecSupplier.TabIndex = 534
        Me.chkSpecSupplier.Text = "Jediný dodavatel"
        '
        'chkOdstranitMezery
        '
        Me.chkOdstranitMezery.AutoTranslate = True
        Me.chkOdstranitMezery.Checked = True
        Me.chkOdstranitMezery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitMezery.Location = New System.Drawing.Point(475, 41)
        Me.chkOdstranitMezery.Name = "chkOdstranitMezery"
        Me.chkOdstranitMezery.Size = New System.Drawing.Size(137, 19)
        Me.chkOdstranitMezery.TabIndex = 533
        Me.chkOdstranitMezery.Text = "Odstranit mezery"
        '
        'cboObjKodOdberatelVyrobce
        '
        Me.cboObjKodOdberatelVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjKodOdberatelVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjKodOdberatelVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboObjKodOdberatelVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboObjKodOdberatelVyrobce.Location = New System.Drawing.Point(255, 220)
        Me.cboObjKodOdberatelVyrobce.Name = "cboObjKodOdberatelVyrobce"
        Me.cboObjKodOdberatelVyrobce.Size = New System.Drawing.Size(357, 19)
        Me.cboObjKodOdberatelVyrobce.TabIndex = 531
        Me.cboObjKodOdberatelVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance7
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(18, 220)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel13.TabIndex = 532
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Výrobce objednacího čísla odběratele:"
        '
        'cboObjKodOdberatel
        '
        Me.cboObjKodOdberatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjKodOdberatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjKodOdberatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboObjKodOdberatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboObjKodOdberatel.Location = New System.Drawing.Point(255, 199)
        Me.cboObjKodOdberatel.Name = "cboObjKodOdberatel"
        Me.cboObjKodOdberatel.Size = New System.Drawing.Size(357, 19)
        Me.cboObjKodOdberatel.TabIndex = 529
        Me.cboObjKodOdberatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance8
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(18, 199)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel12.TabIndex = 530
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Objednací číslo odběratele:"
        '
        'UltraLabel11
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance9
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(18, 82)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel11.TabIndex = 528
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Číslo objednávky:"
        '
        'cboObjednavka
        '
        Me.cboObjednavka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednavka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjednavka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboObjednavka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboObjednavka.Location = New System.Drawing.Point(255, 83)
        Me.cboObjednavka.Name = "cboObjednavka"
        Me.cboObjednavka.Size = New System.Drawing.Size(357, 19)
        Me.cboObjednavka.TabIndex = 527
        Me.cboObjednavka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance10
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(18, 124)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel10.TabIndex = 526
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Objednací skupina (depo):"
        '
        'cboDepo
        '
        Me.cboDepo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDepo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDepo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboDepo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDepo.Location = New System.Drawing.Point(255, 125)
        Me.cboDepo.Name = "cboDepo"
        Me.cboDepo.Size = New System.Drawing.Size(357, 19)
        Me.cboDepo.TabIndex = 525
        Me.cboDepo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance11
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(18, 103)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel9.TabIndex = 524
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Objednací skupina (pobočka):"
        '
        'cboPobocka
        '
        Me.cboPobocka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPobocka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboPobocka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPobocka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPobocka.Location = New System.Drawing.Point(255, 104)
        Me.cboPobocka.Name = "cboPobocka"
        Me.cboPobocka.Size = New System.Drawing.Size(357, 19)
        Me.cboPobocka.TabIndex = 523
        Me.cboPobocka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSaveImport
        '
        Me.chkSaveImport.AutoTranslate = True
        Me.chkSaveImport.Checked = True
        Me.chkSaveImport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveImport.Location = New System.Drawing.Point(257, 371)
        Me.chkSaveImport.Name = "chkSaveImport"
        Me.chkSaveImport.Size = New System.Drawing.Size(357, 24)
        Me.chkSaveImport.TabIndex = 514
        Me.chkSaveImport.Text = "Uložit nastavení importu pro tohoto odběratele"
        '
        'chkMinicross
        '
        Me.chkMinicross.AutoTranslate = True
        Me.chkMinicross.Checked = True
        Me.chkMinicross.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinicross.Location = New System.Drawing.Point(255, 169)
        Me.chkMinicross.Name = "chkMinicross"
        Me.chkMinicross.Size = New System.Drawing.Size(357, 24)
        Me.chkMinicross.TabIndex = 510
        Me.chkMinicross.Text = "Hledat i podobné objednací čísla (zkusit vynechat výrobce)"
        '
        'UltraLabel2
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 146)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel2.TabIndex = 369
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka :"
        '
        'cboDodavatelZnacka
        '
        Me.cboDodavatelZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodavatelZnacka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboDodavatelZnacka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboDodavatelZnacka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatelZnacka.Location = New System.Drawing.Point(255, 147)
        Me.cboDodavatelZnacka.Name = "cboDodavatelZnacka"
        Me.cboDodavatelZnacka.Size = New System.Drawing.Size(357, 19)
        Me.cboDodavatelZnacka.TabIndex = 368
        Me.cboDodavatelZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraLabel8.Location = New System.Drawing.Point(23, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(226, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:661#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloDodavatele
        '
        Me.cbo_CisloDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cbo_CisloDodavatele.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloDodavatele.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloDodavatele.Location = New System.Drawing.Point(255, 41)
        Me.cbo_CisloDodavatele.Name = "cbo_CisloDodavatele"
        Me.cbo_CisloDodavatele.Size = New System.Drawing.Size(217, 19)
        Me.cbo_CisloDodavatele.TabIndex = 338
        Me.cbo_CisloDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Mnozstvi
        '
        Me.cbo_Mnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Mnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cbo_Mnozstvi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Mnozstvi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Mnozstvi.Location = New System.Drawing.Point(255, 62)
        Me.cbo_Mnozstvi.Name = "cbo_Mnozstvi"
        Me.cbo_Mnozstvi.Size = New System.Drawing.Size(357, 19)
        Me.cbo_Mnozstvi.TabIndex = 339
        Me.cbo_Mnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance14
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(18, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(231, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny/katalogové číslo :"
        '
        'UltraLabel1
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 61)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(231, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = "<LS:663#>"
        Me.UltraLabel1.Text = "Množství :"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.FontData.SizeInPoints = 8.0!
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance16
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(216, 12)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(182, 23)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "---"
        '
        'UltraProgressBar1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance17
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance18.BackColor = System.Drawing.Color.MidnightBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance18
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 12)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(198, 23)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStart.Location = New System.Drawing.Point(400, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(72, 25)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:670#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.UltraLabel3)
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 484)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(632, 46)
        Me.pnButtons.TabIndex = 250
        '
        'UltraLabel3
        '
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel3.Appearance = Appearance19
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(632, 1)
        Me.UltraLabel3.TabIndex = 347
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnStop.Location = New System.Drawing.Point(475, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowOutline = False
        Me.btnStop.Size = New System.Drawing.Size(72, 25)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:671#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(550, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowOutline = False
        Me.btnCancel.Size = New System.Drawing.Size(72, 25)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:672#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.EXCEL
        Me.CtlDataSource1.Location = New System.Drawing.Point(255, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(357, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.CustomMenus = CType(resources.GetObject("IFormMainBar1.CustomMenus"), System.Collections.Generic.List(Of Ixleza.Controls.IFormMainBarCustomMenu))
        Me.IFormMainBar1.DateFrom = New Date(2015, 3, 19, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 3, 19, 0, 0, 0, 0)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.Resources.import_24
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(632, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.IFormMainBar1.TabIndex = 265
        Me.IFormMainBar1.Text = "Import položek objednávky"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Import_Polozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(632, 530)
        Me.Controls.Add(Me.gbimporteddata)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Import_Polozky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import položek objednávky"
        Me.gbimporteddata.ResumeLayout(False)
        Me.gbimporteddata.PerformLayout()
        CType(Me.chkImportCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZamenitKdyzJeSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOdstranitMezery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjKodOdberatelVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjKodOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDepo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPobocka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaveImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatelZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbimporteddata As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_Mnozstvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloDodavatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatelZnacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkMinicross As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSaveImport As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cboPobocka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cboDepo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboObjednavka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboObjKodOdberatelVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents cboObjKodOdberatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents chkOdstranitMezery As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSpecSupplier As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkZamenitKdyzJeSkladem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImportCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
