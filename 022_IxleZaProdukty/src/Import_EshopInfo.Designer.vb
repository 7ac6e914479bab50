<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_EshopInfo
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
        Dim UltraLabel8_Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel20_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel19_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel18_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel17_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cbo_CisloSkupiny_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel10_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Label16_Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel9_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel2_Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel3_Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblImportInfo_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraProgressBar1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraProgressBar1_FillAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_EshopInfo))
        Dim ILabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cboMinimalniOdber = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.cboOECislo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboPopisEshop = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboZarazeniEshop4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboZarazeniEshop1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop8 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.cboZarazeniEshop6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboZarazeniEshop5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMinimalniOdber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOECislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPopisEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        CType(Me.cboZarazeniEshop8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZarazeniEshop6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.ILabel1)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop8)
        Me.gbImportedData.Controls.Add(Me.ILabel2)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop7)
        Me.gbImportedData.Controls.Add(Me.ILabel3)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop6)
        Me.gbImportedData.Controls.Add(Me.UltraLabel5)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop5)
        Me.gbImportedData.Controls.Add(Me.UltraLabel4)
        Me.gbImportedData.Controls.Add(Me.cboSazbaDPH)
        Me.gbImportedData.Controls.Add(Me.UltraLabel12)
        Me.gbImportedData.Controls.Add(Me.cboMinimalniOdber)
        Me.gbImportedData.Controls.Add(Me.UltraLabel6)
        Me.gbImportedData.Controls.Add(Me.cboOECislo)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.cboPopisEshop)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel11)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop4)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel10)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop3)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.UltraLabel9)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.cboZarazeniEshop2)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 35)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(693, 429)
        Me.gbImportedData.TabIndex = 254
        '
        'UltraLabel5
        '
        UltraLabel8_Appearance22.ForeColor = System.Drawing.Color.Black
        UltraLabel8_Appearance22.TextHAlignAsString = "Right"
        UltraLabel8_Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = UltraLabel8_Appearance22
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 268)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel5.TabIndex = 384
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Strom - 5. úroveň:"
        '
        'cboZarazeniEshop5
        '
        Me.cboZarazeniEshop5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop5.Location = New System.Drawing.Point(180, 269)
        Me.cboZarazeniEshop5.Name = "cboZarazeniEshop5"
        Me.cboZarazeniEshop5.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop5.TabIndex = 383
        Me.cboZarazeniEshop5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        UltraLabel20_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel20_Appearance.TextHAlignAsString = "Right"
        UltraLabel20_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = UltraLabel20_Appearance
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(13, 369)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel4.TabIndex = 382
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Sazba DPH:"
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSazbaDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboSazbaDPH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(180, 370)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(491, 19)
        Me.cboSazbaDPH.TabIndex = 381
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        UltraLabel19_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel19_Appearance.TextHAlignAsString = "Right"
        UltraLabel19_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = UltraLabel19_Appearance
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(13, 125)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12.TabIndex = 380
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Minimální odb. množství:"
        '
        'cboMinimalniOdber
        '
        Me.cboMinimalniOdber.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMinimalniOdber.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMinimalniOdber.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboMinimalniOdber.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMinimalniOdber.Location = New System.Drawing.Point(180, 126)
        Me.cboMinimalniOdber.Name = "cboMinimalniOdber"
        Me.cboMinimalniOdber.Size = New System.Drawing.Size(491, 19)
        Me.cboMinimalniOdber.TabIndex = 379
        Me.cboMinimalniOdber.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        UltraLabel3_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel3_Appearance.TextHAlignAsString = "Right"
        UltraLabel3_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = UltraLabel3_Appearance
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(13, 103)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel6.TabIndex = 378
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "OE číslo:"
        '
        'cboOECislo
        '
        Me.cboOECislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOECislo.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboOECislo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOECislo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboOECislo.Location = New System.Drawing.Point(180, 104)
        Me.cboOECislo.Name = "cboOECislo"
        Me.cboOECislo.Size = New System.Drawing.Size(491, 19)
        Me.cboOECislo.TabIndex = 377
        Me.cboOECislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        UltraLabel18_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel18_Appearance.TextHAlignAsString = "Right"
        UltraLabel18_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel18_Appearance
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 158)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 376
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Popis pro eshop:"
        '
        'cboPopisEshop
        '
        Me.cboPopisEshop.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPopisEshop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPopisEshop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPopisEshop.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPopisEshop.Location = New System.Drawing.Point(180, 159)
        Me.cboPopisEshop.Name = "cboPopisEshop"
        Me.cboPopisEshop.Size = New System.Drawing.Size(491, 19)
        Me.cboPopisEshop.TabIndex = 375
        Me.cboPopisEshop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        UltraLabel17_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel17_Appearance.TextHAlignAsString = "Right"
        UltraLabel17_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = UltraLabel17_Appearance
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(18, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:235#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(180, 43)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        cbo_CisloSkupiny_Appearance.ForeColor = System.Drawing.Color.Black
        cbo_CisloSkupiny_Appearance.TextHAlignAsString = "Right"
        cbo_CisloSkupiny_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = cbo_CisloSkupiny_Appearance
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(13, 246)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel11.TabIndex = 368
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Strom - 4. úroveň:"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(180, 65)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboZarazeniEshop4
        '
        Me.cboZarazeniEshop4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop4.Location = New System.Drawing.Point(180, 247)
        Me.cboZarazeniEshop4.Name = "cboZarazeniEshop4"
        Me.cboZarazeniEshop4.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop4.TabIndex = 367
        Me.cboZarazeniEshop4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboZarazeniEshop1
        '
        Me.cboZarazeniEshop1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop1.Location = New System.Drawing.Point(180, 181)
        Me.cboZarazeniEshop1.Name = "cboZarazeniEshop1"
        Me.cboZarazeniEshop1.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop1.TabIndex = 341
        Me.cboZarazeniEshop1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        UltraLabel10_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel10_Appearance.TextHAlignAsString = "Right"
        UltraLabel10_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = UltraLabel10_Appearance
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(13, 224)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel10.TabIndex = 365
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Strom - 3. úroveň:"
        '
        'cboZarazeniEshop3
        '
        Me.cboZarazeniEshop3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop3.Location = New System.Drawing.Point(180, 225)
        Me.cboZarazeniEshop3.Name = "cboZarazeniEshop3"
        Me.cboZarazeniEshop3.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop3.TabIndex = 364
        Me.cboZarazeniEshop3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Label16_Appearance23.ForeColor = System.Drawing.Color.Black
        Label16_Appearance23.TextHAlignAsString = "Right"
        Label16_Appearance23.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Label16_Appearance23
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(13, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:236#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'UltraLabel9
        '
        UltraLabel9_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel9_Appearance.TextHAlignAsString = "Right"
        UltraLabel9_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = UltraLabel9_Appearance
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(13, 202)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel9.TabIndex = 362
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Strom - 2. úroveň:"
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance35.ForeColor = System.Drawing.Color.Black
        UltraLabel2_Appearance35.TextHAlignAsString = "Right"
        UltraLabel2_Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance35
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(13, 65)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'cboZarazeniEshop2
        '
        Me.cboZarazeniEshop2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop2.Location = New System.Drawing.Point(180, 203)
        Me.cboZarazeniEshop2.Name = "cboZarazeniEshop2"
        Me.cboZarazeniEshop2.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop2.TabIndex = 361
        Me.cboZarazeniEshop2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance36.ForeColor = System.Drawing.Color.Black
        UltraLabel3_Appearance36.TextHAlignAsString = "Right"
        UltraLabel3_Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance36
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 180)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 346
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Strom - 1. úroveň:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Access
        Me.CtlDataSource1.Location = New System.Drawing.Point(180, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'lblImportInfo
        '
        lblImportInfo_Appearance.ForeColor = System.Drawing.Color.Black
        lblImportInfo_Appearance.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = lblImportInfo_Appearance
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(201, 13)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(260, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        '
        'UltraProgressBar1
        '
        UltraProgressBar1_FillAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraProgressBar1_FillAppearance.BackColor2 = System.Drawing.Color.SteelBlue
        UltraProgressBar1_FillAppearance.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        UltraProgressBar1_Appearance.BackColor = System.Drawing.Color.Transparent
        UltraProgressBar1_Appearance.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = UltraProgressBar1_Appearance
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.UltraProgressBar1.FillAppearance = UltraProgressBar1_FillAppearance
        Me.UltraProgressBar1.Location = New System.Drawing.Point(15, 13)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(178, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(466, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:251#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 464)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(693, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(539, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:252#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(612, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:253#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 2, 17, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 2, 17, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Text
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
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(693, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Custom
        Me.ICaptionEditForm1.TabIndex = 266
        Me.ICaptionEditForm1.Text = "Import doplňkových informací"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'ILabel1
        '
        ILabel1_Appearance.ForeColor = System.Drawing.Color.Black
        ILabel1_Appearance.TextHAlignAsString = "Right"
        ILabel1_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = ILabel1_Appearance
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(13, 335)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(161, 19)
        Me.ILabel1.TabIndex = 390
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Strom - 8. úroveň:"
        '
        'cboZarazeniEshop8
        '
        Me.cboZarazeniEshop8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop8.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop8.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop8.Location = New System.Drawing.Point(180, 336)
        Me.cboZarazeniEshop8.Name = "cboZarazeniEshop8"
        Me.cboZarazeniEshop8.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop8.TabIndex = 389
        Me.cboZarazeniEshop8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        ILabel2_Appearance.ForeColor = System.Drawing.Color.Black
        ILabel2_Appearance.TextHAlignAsString = "Right"
        ILabel2_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = ILabel2_Appearance
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(13, 313)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(161, 19)
        Me.ILabel2.TabIndex = 388
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Strom - 7. úroveň:"
        '
        'cboZarazeniEshop7
        '
        Me.cboZarazeniEshop7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop7.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop7.Location = New System.Drawing.Point(180, 314)
        Me.cboZarazeniEshop7.Name = "cboZarazeniEshop7"
        Me.cboZarazeniEshop7.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop7.TabIndex = 387
        Me.cboZarazeniEshop7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel3
        '
        ILabel3_Appearance.ForeColor = System.Drawing.Color.Black
        ILabel3_Appearance.TextHAlignAsString = "Right"
        ILabel3_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = ILabel3_Appearance
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel3.ForeColor = System.Drawing.Color.Gray
        Me.ILabel3.Location = New System.Drawing.Point(13, 291)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(161, 19)
        Me.ILabel3.TabIndex = 386
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Strom - 6. úroveň:"
        '
        'cboZarazeniEshop6
        '
        Me.cboZarazeniEshop6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZarazeniEshop6.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZarazeniEshop6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboZarazeniEshop6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZarazeniEshop6.Location = New System.Drawing.Point(180, 292)
        Me.cboZarazeniEshop6.Name = "cboZarazeniEshop6"
        Me.cboZarazeniEshop6.Size = New System.Drawing.Size(491, 19)
        Me.cboZarazeniEshop6.TabIndex = 385
        Me.cboZarazeniEshop6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Import_EshopInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 510)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_EshopInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import doplňkových informací"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboZarazeniEshop5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMinimalniOdber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOECislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPopisEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        CType(Me.cboZarazeniEshop8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZarazeniEshop6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboPopisEshop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cboOECislo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cboMinimalniOdber As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop8 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboZarazeniEshop6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
