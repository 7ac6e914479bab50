<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Kontakty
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboPoznamka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.cboMesto = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.OPTSloupecproPlatce = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.cboTelefon2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.cboTelefon1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboDIC = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboEmail2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.cboEmail1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboICO = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboICDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cboNazevFirmy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cboStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblSkupiny1 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblSkupiny2 = New Ixleza.Controls.ILabel
        Me.cboPSC = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboIDPartnera = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboUlice = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.cboEshopLogin = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboEshopHeslo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        CType(Me.cboPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OPTSloupecproPlatce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTelefon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTelefon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmail2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmail1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboICO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboICDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazevFirmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIDPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        CType(Me.cboEshopLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEshopHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(722, 621)
        Me.Panel1.TabIndex = 251
        '
        'cboPoznamka
        '
        Me.cboPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPoznamka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPoznamka.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPoznamka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPoznamka.Location = New System.Drawing.Point(177, 409)
        Me.cboPoznamka.Name = "cboPoznamka"
        Me.cboPoznamka.Size = New System.Drawing.Size(491, 19)
        Me.cboPoznamka.TabIndex = 395
        Me.cboPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel16
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance12
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel16.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel16.Location = New System.Drawing.Point(10, 408)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel16.TabIndex = 394
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "Poznámka :"
        '
        'UltraLabel14
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance4
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel14.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel14.Location = New System.Drawing.Point(10, 149)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel14.TabIndex = 393
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Město :"
        '
        'cboMesto
        '
        Me.cboMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesto.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMesto.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboMesto.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesto.Location = New System.Drawing.Point(177, 149)
        Me.cboMesto.Name = "cboMesto"
        Me.cboMesto.Size = New System.Drawing.Size(491, 19)
        Me.cboMesto.TabIndex = 392
        Me.cboMesto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel13.Appearance = Appearance15
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.Location = New System.Drawing.Point(177, 272)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(332, 23)
        Me.UltraLabel13.TabIndex = 391
        Me.UltraLabel13.Text = "Nastavit příznak ""Plátce DPH"" podle vložené hodnoty ve sloupci :"
        '
        'OPTSloupecproPlatce
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Me.OPTSloupecproPlatce.Appearance = Appearance8
        Me.OPTSloupecproPlatce.BackColor = System.Drawing.Color.Transparent
        Me.OPTSloupecproPlatce.BackColorInternal = System.Drawing.Color.Transparent
        Me.OPTSloupecproPlatce.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OPTSloupecproPlatce.CheckedIndex = 0
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "DIC"
        ValueListItem1.DisplayText = "DIČ"
        ValueListItem2.DataValue = "ICDPH"
        ValueListItem2.DisplayText = "IČ DPH"
        Me.OPTSloupecproPlatce.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.OPTSloupecproPlatce.ItemSpacingHorizontal = 5
        Me.OPTSloupecproPlatce.ItemSpacingVertical = 5
        Me.OPTSloupecproPlatce.Location = New System.Drawing.Point(515, 269)
        Me.OPTSloupecproPlatce.Name = "OPTSloupecproPlatce"
        Me.OPTSloupecproPlatce.Size = New System.Drawing.Size(130, 38)
        Me.OPTSloupecproPlatce.TabIndex = 390
        Me.OPTSloupecproPlatce.Text = "DIČ"
        '
        'cboTelefon2
        '
        Me.cboTelefon2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTelefon2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboTelefon2.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboTelefon2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTelefon2.Location = New System.Drawing.Point(177, 384)
        Me.cboTelefon2.Name = "cboTelefon2"
        Me.cboTelefon2.Size = New System.Drawing.Size(491, 19)
        Me.cboTelefon2.TabIndex = 389
        Me.cboTelefon2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance1
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(10, 383)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel10.TabIndex = 388
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Telefon 2 :"
        '
        'UltraLabel11
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance17
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(10, 361)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel11.TabIndex = 387
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Telefon 1 :"
        '
        'cboTelefon1
        '
        Me.cboTelefon1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTelefon1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboTelefon1.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboTelefon1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTelefon1.Location = New System.Drawing.Point(177, 361)
        Me.cboTelefon1.Name = "cboTelefon1"
        Me.cboTelefon1.Size = New System.Drawing.Size(491, 19)
        Me.cboTelefon1.TabIndex = 386
        Me.cboTelefon1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance18
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 220)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 385
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "DIČ :"
        '
        'cboDIC
        '
        Me.cboDIC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDIC.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDIC.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboDIC.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDIC.Location = New System.Drawing.Point(177, 220)
        Me.cboDIC.Name = "cboDIC"
        Me.cboDIC.Size = New System.Drawing.Size(491, 19)
        Me.cboDIC.TabIndex = 384
        Me.cboDIC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboEmail2
        '
        Me.cboEmail2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmail2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboEmail2.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboEmail2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboEmail2.Location = New System.Drawing.Point(177, 336)
        Me.cboEmail2.Name = "cboEmail2"
        Me.cboEmail2.Size = New System.Drawing.Size(491, 19)
        Me.cboEmail2.TabIndex = 383
        Me.cboEmail2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 335)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel4.TabIndex = 382
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Email 2 :"
        '
        'UltraLabel5
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 313)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel5.TabIndex = 381
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Email 1 :"
        '
        'UltraLabel7
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 197)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel7.TabIndex = 380
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "IČO :"
        '
        'UltraLabel9
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(10, 242)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel9.TabIndex = 379
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "IČ DPH :"
        '
        'cboEmail1
        '
        Me.cboEmail1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmail1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboEmail1.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboEmail1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboEmail1.Location = New System.Drawing.Point(177, 313)
        Me.cboEmail1.Name = "cboEmail1"
        Me.cboEmail1.Size = New System.Drawing.Size(491, 19)
        Me.cboEmail1.TabIndex = 378
        Me.cboEmail1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboICO
        '
        Me.cboICO.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboICO.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboICO.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboICO.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboICO.Location = New System.Drawing.Point(177, 198)
        Me.cboICO.Name = "cboICO"
        Me.cboICO.Size = New System.Drawing.Size(491, 19)
        Me.cboICO.TabIndex = 377
        Me.cboICO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboICDPH
        '
        Me.cboICDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboICDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboICDPH.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboICDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboICDPH.Location = New System.Drawing.Point(177, 242)
        Me.cboICDPH.Name = "cboICDPH"
        Me.cboICDPH.Size = New System.Drawing.Size(491, 19)
        Me.cboICDPH.TabIndex = 376
        Me.cboICDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance21
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 80)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12.TabIndex = 370
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Název firmy/partnera :"
        '
        'cboNazevFirmy
        '
        Me.cboNazevFirmy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNazevFirmy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboNazevFirmy.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboNazevFirmy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboNazevFirmy.Location = New System.Drawing.Point(177, 80)
        Me.cboNazevFirmy.Name = "cboNazevFirmy"
        Me.cboNazevFirmy.Size = New System.Drawing.Size(491, 19)
        Me.cboNazevFirmy.TabIndex = 369
        Me.cboNazevFirmy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance23
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(15, 13)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cboStat
        '
        Me.cboStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStat.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboStat.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStat.Location = New System.Drawing.Point(177, 174)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(491, 19)
        Me.cboStat.TabIndex = 354
        Me.cboStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance14
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 176)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 346
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Stát :"
        '
        'lblSkupiny1
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblSkupiny1.Appearance = Appearance13
        Me.lblSkupiny1.AutoTranslate = True
        Me.lblSkupiny1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupiny1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkupiny1.ForeColor = System.Drawing.Color.Gray
        Me.lblSkupiny1.Location = New System.Drawing.Point(10, 125)
        Me.lblSkupiny1.Name = "lblSkupiny1"
        Me.lblSkupiny1.Size = New System.Drawing.Size(161, 19)
        Me.lblSkupiny1.TabIndex = 345
        Me.lblSkupiny1.Tag = ""
        Me.lblSkupiny1.Text = "PSČ :"
        '
        'UltraLabel1
        '
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance25
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 57)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "ID Partnera :"
        '
        'lblSkupiny2
        '
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblSkupiny2.Appearance = Appearance20
        Me.lblSkupiny2.AutoTranslate = True
        Me.lblSkupiny2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupiny2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkupiny2.ForeColor = System.Drawing.Color.Gray
        Me.lblSkupiny2.Location = New System.Drawing.Point(10, 102)
        Me.lblSkupiny2.Name = "lblSkupiny2"
        Me.lblSkupiny2.Size = New System.Drawing.Size(161, 19)
        Me.lblSkupiny2.TabIndex = 343
        Me.lblSkupiny2.Tag = ""
        Me.lblSkupiny2.Text = "Ulice :"
        '
        'cboPSC
        '
        Me.cboPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPSC.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPSC.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPSC.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPSC.Location = New System.Drawing.Point(177, 125)
        Me.cboPSC.Name = "cboPSC"
        Me.cboPSC.Size = New System.Drawing.Size(491, 19)
        Me.cboPSC.TabIndex = 340
        Me.cboPSC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboIDPartnera
        '
        Me.cboIDPartnera.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboIDPartnera.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboIDPartnera.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboIDPartnera.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboIDPartnera.Location = New System.Drawing.Point(177, 58)
        Me.cboIDPartnera.Name = "cboIDPartnera"
        Me.cboIDPartnera.Size = New System.Drawing.Size(491, 19)
        Me.cboIDPartnera.TabIndex = 339
        Me.cboIDPartnera.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboUlice
        '
        Me.cboUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUlice.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboUlice.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboUlice.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboUlice.Location = New System.Drawing.Point(177, 102)
        Me.cboUlice.Name = "cboUlice"
        Me.cboUlice.Size = New System.Drawing.Size(491, 19)
        Me.cboUlice.TabIndex = 338
        Me.cboUlice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.Appearance = Appearance24
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox1.ContentPadding.Bottom = 5
        Me.UltraGroupBox1.ContentPadding.Left = 5
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 5
        Me.UltraGroupBox1.Controls.Add(Me.lblImportInfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.HeaderAppearance = Appearance11
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 518)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(692, 88)
        Me.UltraGroupBox1.TabIndex = 341
        Me.UltraGroupBox1.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'lblImportInfo
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance9
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(22, 23)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(506, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Probíhá import"
        '
        'UltraProgressBar1
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance10
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance26.BackColor = System.Drawing.Color.MidnightBlue
        Appearance26.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance26.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance26
        Me.UltraProgressBar1.Location = New System.Drawing.Point(22, 48)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(646, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'UltraLabel15
        '
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance19
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel15.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(676, 18)
        Me.UltraLabel15.TabIndex = 336
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = ""
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 663)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(722, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = ""
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import adresáře"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(722, 42)
        Me.ICaptionEditForm1.TabIndex = 377
        '
        'cboEshopLogin
        '
        Me.cboEshopLogin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEshopLogin.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboEshopLogin.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboEshopLogin.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboEshopLogin.Location = New System.Drawing.Point(177, 434)
        Me.cboEshopLogin.Name = "cboEshopLogin"
        Me.cboEshopLogin.Size = New System.Drawing.Size(491, 19)
        Me.cboEshopLogin.TabIndex = 397
        Me.cboEshopLogin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance16
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(10, 433)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(161, 19)
        Me.ILabel1.TabIndex = 396
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Eshop login:"
        '
        'cboEshopHeslo
        '
        Me.cboEshopHeslo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEshopHeslo.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboEshopHeslo.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboEshopHeslo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboEshopHeslo.Location = New System.Drawing.Point(177, 458)
        Me.cboEshopHeslo.Name = "cboEshopHeslo"
        Me.cboEshopHeslo.Size = New System.Drawing.Size(491, 19)
        Me.cboEshopHeslo.TabIndex = 399
        Me.cboEshopHeslo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance22
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(10, 457)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(161, 19)
        Me.ILabel2.TabIndex = 398
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Eshop heslo:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Others
        Me.CtlDataSource1.Location = New System.Drawing.Point(177, 13)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboEshopHeslo)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.cboEshopLogin)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.cboPoznamka)
        Me.Panel2.Controls.Add(Me.UltraLabel16)
        Me.Panel2.Controls.Add(Me.UltraLabel14)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.cboMesto)
        Me.Panel2.Controls.Add(Me.cboUlice)
        Me.Panel2.Controls.Add(Me.UltraLabel13)
        Me.Panel2.Controls.Add(Me.cboIDPartnera)
        Me.Panel2.Controls.Add(Me.OPTSloupecproPlatce)
        Me.Panel2.Controls.Add(Me.cboPSC)
        Me.Panel2.Controls.Add(Me.cboTelefon2)
        Me.Panel2.Controls.Add(Me.lblSkupiny2)
        Me.Panel2.Controls.Add(Me.UltraLabel10)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.UltraLabel11)
        Me.Panel2.Controls.Add(Me.lblSkupiny1)
        Me.Panel2.Controls.Add(Me.cboTelefon1)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.cboStat)
        Me.Panel2.Controls.Add(Me.cboDIC)
        Me.Panel2.Controls.Add(Me.CtlDataSource1)
        Me.Panel2.Controls.Add(Me.cboEmail2)
        Me.Panel2.Controls.Add(Me.cboNazevFirmy)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.UltraLabel12)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.cboICDPH)
        Me.Panel2.Controls.Add(Me.UltraLabel7)
        Me.Panel2.Controls.Add(Me.cboICO)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Controls.Add(Me.cboEmail1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(15, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 499)
        Me.Panel2.TabIndex = 400
        '
        'Import_Kontakty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(722, 709)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_Kontakty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import karet partnerů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OPTSloupecproPlatce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTelefon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTelefon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmail2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmail1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboICO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboICDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazevFirmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIDPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        CType(Me.cboEshopLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEshopHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cboPSC As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboIDPartnera As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboUlice As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupiny2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupiny1 As Ixleza.Controls.ILabel
    Friend WithEvents cboStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cboNazevFirmy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents OPTSloupecproPlatce As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents cboTelefon2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboTelefon1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboDIC As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboEmail2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cboEmail1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboICO As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboICDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents cboMesto As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPoznamka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents cboEshopHeslo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboEshopLogin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
