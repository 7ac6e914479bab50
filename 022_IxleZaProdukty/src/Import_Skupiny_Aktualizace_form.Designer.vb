<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Skupiny_Aktualizace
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbImportedData = New Ixleza.Controls.IGroupBox
        Me.chkSloucit = New System.Windows.Forms.CheckBox
        Me.chkPrepsatSpravneNazvy = New System.Windows.Forms.CheckBox
        Me.chkPrepisovatNazvy = New System.Windows.Forms.CheckBox
        Me.cboOption_IDVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cbo_IDVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.cbo_ProduktovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.cbo_ProduktovaPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.cbo_Sortiment = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.cboOption_Poznamka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.cbo_Poznamka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboOption_CarovyKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboOption_Nazev2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboOption_Nazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboOption_CisloTecDoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cbo_CarovyKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.cbo_Nazev2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Nazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloTecDoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1.SuspendLayout()
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboOption_IDVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_IDVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_ProduktovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_ProduktovaPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Sortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption_Poznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Poznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption_CarovyKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption_Nazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption_Nazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption_CisloTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CarovyKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Nazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Nazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloTecDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbImportedData)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(722, 517)
        Me.Panel1.TabIndex = 251
        '
        'gbImportedData
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.Appearance = Appearance47
        Me.gbImportedData.AutoTranslate = True
        Appearance39.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.BorderColor = System.Drawing.Color.LightSlateGray
        Me.gbImportedData.ContentAreaAppearance = Appearance39
        Me.gbImportedData.ContentPadding.Bottom = 5
        Me.gbImportedData.ContentPadding.Left = 5
        Me.gbImportedData.ContentPadding.Right = 5
        Me.gbImportedData.ContentPadding.Top = 5
        Me.gbImportedData.Controls.Add(Me.chkSloucit)
        Me.gbImportedData.Controls.Add(Me.chkPrepsatSpravneNazvy)
        Me.gbImportedData.Controls.Add(Me.chkPrepisovatNazvy)
        Me.gbImportedData.Controls.Add(Me.cboOption_IDVyrobce)
        Me.gbImportedData.Controls.Add(Me.UltraLabel12)
        Me.gbImportedData.Controls.Add(Me.cbo_IDVyrobce)
        Me.gbImportedData.Controls.Add(Me.UltraLabel11)
        Me.gbImportedData.Controls.Add(Me.cbo_ProduktovaSkupina)
        Me.gbImportedData.Controls.Add(Me.UltraLabel10)
        Me.gbImportedData.Controls.Add(Me.cbo_ProduktovaPodskupina)
        Me.gbImportedData.Controls.Add(Me.UltraLabel9)
        Me.gbImportedData.Controls.Add(Me.cbo_Sortiment)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.cboOption_Poznamka)
        Me.gbImportedData.Controls.Add(Me.UltraLabel7)
        Me.gbImportedData.Controls.Add(Me.cbo_Poznamka)
        Me.gbImportedData.Controls.Add(Me.cboOption_CarovyKod)
        Me.gbImportedData.Controls.Add(Me.cboOption_Nazev2)
        Me.gbImportedData.Controls.Add(Me.cboOption_Nazev)
        Me.gbImportedData.Controls.Add(Me.cboOption_CisloTecDoc)
        Me.gbImportedData.Controls.Add(Me.UltraLabel5)
        Me.gbImportedData.Controls.Add(Me.cbo_CarovyKod)
        Me.gbImportedData.Controls.Add(Me.UltraLabel4)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.cbo_Nazev2)
        Me.gbImportedData.Controls.Add(Me.cbo_Nazev)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloTecDoc)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel6)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.HeaderAppearance = Appearance40
        Me.gbImportedData.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gbImportedData.Location = New System.Drawing.Point(15, 15)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(692, 389)
        Me.gbImportedData.TabIndex = 340
        Me.gbImportedData.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkSloucit
        '
        Me.chkSloucit.BackColor = System.Drawing.Color.Transparent
        Me.chkSloucit.Checked = True
        Me.chkSloucit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSloucit.Location = New System.Drawing.Point(603, 281)
        Me.chkSloucit.Name = "chkSloucit"
        Me.chkSloucit.Size = New System.Drawing.Size(65, 20)
        Me.chkSloucit.TabIndex = 374
        Me.chkSloucit.Tag = "<LS:247#>"
        Me.chkSloucit.Text = "Sloučit"
        Me.chkSloucit.UseVisualStyleBackColor = False
        '
        'chkPrepsatSpravneNazvy
        '
        Me.chkPrepsatSpravneNazvy.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepsatSpravneNazvy.Location = New System.Drawing.Point(177, 253)
        Me.chkPrepsatSpravneNazvy.Name = "chkPrepsatSpravneNazvy"
        Me.chkPrepsatSpravneNazvy.Size = New System.Drawing.Size(491, 23)
        Me.chkPrepsatSpravneNazvy.TabIndex = 373
        Me.chkPrepsatSpravneNazvy.Tag = "<LS:245#>"
        Me.chkPrepsatSpravneNazvy.Text = "Přepisovat i správné (schválené) názvy"
        Me.chkPrepsatSpravneNazvy.UseVisualStyleBackColor = False
        '
        'chkPrepisovatNazvy
        '
        Me.chkPrepisovatNazvy.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepisovatNazvy.Location = New System.Drawing.Point(177, 234)
        Me.chkPrepisovatNazvy.Name = "chkPrepisovatNazvy"
        Me.chkPrepisovatNazvy.Size = New System.Drawing.Size(491, 23)
        Me.chkPrepisovatNazvy.TabIndex = 372
        Me.chkPrepisovatNazvy.Tag = "<LS:244#>"
        Me.chkPrepisovatNazvy.Text = "Přepisovat názvy a strukturu u již existujících karet skupin"
        Me.chkPrepisovatNazvy.UseVisualStyleBackColor = False
        '
        'cboOption_IDVyrobce
        '
        Me.cboOption_IDVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_IDVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_IDVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_IDVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_IDVyrobce.Location = New System.Drawing.Point(177, 117)
        Me.cboOption_IDVyrobce.Name = "cboOption_IDVyrobce"
        Me.cboOption_IDVyrobce.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_IDVyrobce.TabIndex = 371
        Me.cboOption_IDVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance28.ForeColor = System.Drawing.Color.Black
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance28
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 117)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12.TabIndex = 370
        Me.UltraLabel12.Tag = "<LS:239#>"
        Me.UltraLabel12.Text = "ID výrobce (TecDoc) :"
        '
        'cbo_IDVyrobce
        '
        Me.cbo_IDVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_IDVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_IDVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_IDVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_IDVyrobce.Location = New System.Drawing.Point(354, 117)
        Me.cbo_IDVyrobce.Name = "cbo_IDVyrobce"
        Me.cbo_IDVyrobce.Size = New System.Drawing.Size(314, 19)
        Me.cbo_IDVyrobce.TabIndex = 369
        Me.cbo_IDVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance29
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(10, 212)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel11.TabIndex = 368
        Me.UltraLabel11.Tag = "<LS:243#>"
        Me.UltraLabel11.Text = "Produktová skupina :"
        '
        'cbo_ProduktovaSkupina
        '
        Me.cbo_ProduktovaSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_ProduktovaSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_ProduktovaSkupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_ProduktovaSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_ProduktovaSkupina.Location = New System.Drawing.Point(177, 213)
        Me.cbo_ProduktovaSkupina.Name = "cbo_ProduktovaSkupina"
        Me.cbo_ProduktovaSkupina.Size = New System.Drawing.Size(491, 19)
        Me.cbo_ProduktovaSkupina.TabIndex = 367
        Me.cbo_ProduktovaSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance18
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(10, 191)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel10.TabIndex = 365
        Me.UltraLabel10.Tag = "<LS:242#>"
        Me.UltraLabel10.Text = "Produktová podskupina :"
        '
        'cbo_ProduktovaPodskupina
        '
        Me.cbo_ProduktovaPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_ProduktovaPodskupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_ProduktovaPodskupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_ProduktovaPodskupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_ProduktovaPodskupina.Location = New System.Drawing.Point(177, 192)
        Me.cbo_ProduktovaPodskupina.Name = "cbo_ProduktovaPodskupina"
        Me.cbo_ProduktovaPodskupina.Size = New System.Drawing.Size(491, 19)
        Me.cbo_ProduktovaPodskupina.TabIndex = 364
        Me.cbo_ProduktovaPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance19
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(10, 170)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel9.TabIndex = 362
        Me.UltraLabel9.Tag = "<LS:241#>"
        Me.UltraLabel9.Text = "Sotiment :"
        '
        'cbo_Sortiment
        '
        Me.cbo_Sortiment.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Sortiment.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Sortiment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Sortiment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Sortiment.Location = New System.Drawing.Point(177, 171)
        Me.cbo_Sortiment.Name = "cbo_Sortiment"
        Me.cbo_Sortiment.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Sortiment.TabIndex = 361
        Me.cbo_Sortiment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance20
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(15, 29)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:235#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Skupiny
        Me.CtlDataSource1.Location = New System.Drawing.Point(177, 29)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'cboOption_Poznamka
        '
        Me.cboOption_Poznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_Poznamka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_Poznamka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_Poznamka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_Poznamka.Location = New System.Drawing.Point(177, 324)
        Me.cboOption_Poznamka.Name = "cboOption_Poznamka"
        Me.cboOption_Poznamka.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_Poznamka.TabIndex = 359
        Me.cboOption_Poznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance21
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 324)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel7.TabIndex = 358
        Me.UltraLabel7.Tag = "<LS:249#>"
        Me.UltraLabel7.Text = "Poznámka :"
        '
        'cbo_Poznamka
        '
        Me.cbo_Poznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Poznamka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Poznamka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Poznamka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Poznamka.Location = New System.Drawing.Point(354, 324)
        Me.cbo_Poznamka.Name = "cbo_Poznamka"
        Me.cbo_Poznamka.Size = New System.Drawing.Size(314, 19)
        Me.cbo_Poznamka.TabIndex = 357
        Me.cbo_Poznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboOption_CarovyKod
        '
        Me.cboOption_CarovyKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_CarovyKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_CarovyKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_CarovyKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_CarovyKod.Location = New System.Drawing.Point(177, 303)
        Me.cboOption_CarovyKod.Name = "cboOption_CarovyKod"
        Me.cboOption_CarovyKod.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_CarovyKod.TabIndex = 356
        Me.cboOption_CarovyKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboOption_Nazev2
        '
        Me.cboOption_Nazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_Nazev2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_Nazev2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_Nazev2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_Nazev2.Location = New System.Drawing.Point(177, 282)
        Me.cboOption_Nazev2.Name = "cboOption_Nazev2"
        Me.cboOption_Nazev2.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_Nazev2.TabIndex = 355
        Me.cboOption_Nazev2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboOption_Nazev
        '
        Me.cboOption_Nazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_Nazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_Nazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_Nazev.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_Nazev.Location = New System.Drawing.Point(177, 150)
        Me.cboOption_Nazev.Name = "cboOption_Nazev"
        Me.cboOption_Nazev.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_Nazev.TabIndex = 354
        Me.cboOption_Nazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboOption_CisloTecDoc
        '
        Me.cboOption_CisloTecDoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboOption_CisloTecDoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboOption_CisloTecDoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboOption_CisloTecDoc.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboOption_CisloTecDoc.Location = New System.Drawing.Point(177, 75)
        Me.cboOption_CisloTecDoc.Name = "cboOption_CisloTecDoc"
        Me.cboOption_CisloTecDoc.Size = New System.Drawing.Size(171, 19)
        Me.cboOption_CisloTecDoc.TabIndex = 352
        Me.cboOption_CisloTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance22
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 302)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel5.TabIndex = 349
        Me.UltraLabel5.Tag = "<LS:248#>"
        Me.UltraLabel5.Text = "Čárový kód :"
        '
        'cbo_CarovyKod
        '
        Me.cbo_CarovyKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CarovyKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_CarovyKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CarovyKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CarovyKod.Location = New System.Drawing.Point(354, 303)
        Me.cbo_CarovyKod.Name = "cbo_CarovyKod"
        Me.cbo_CarovyKod.Size = New System.Drawing.Size(314, 19)
        Me.cbo_CarovyKod.TabIndex = 348
        Me.cbo_CarovyKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 281)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel4.TabIndex = 347
        Me.UltraLabel4.Tag = "<LS:246#>"
        Me.UltraLabel4.Text = "Název skupiny (dodatečný) :"
        '
        'UltraLabel3
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 149)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 346
        Me.UltraLabel3.Tag = "<LS:240#>"
        Me.UltraLabel3.Text = "Název skupiny :"
        '
        'UltraLabel2
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 96)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:238#>"
        Me.UltraLabel2.Text = "Výrobce/značka (TecDoc) :"
        '
        'UltraLabel1
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 74)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = "<LS:237#>"
        Me.UltraLabel1.Text = "Číslo skupiny (TecDoc) :"
        '
        'Label16
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance9
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(10, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:236#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'cbo_Nazev2
        '
        Me.cbo_Nazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Nazev2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Nazev2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Nazev2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Nazev2.Location = New System.Drawing.Point(354, 282)
        Me.cbo_Nazev2.Name = "cbo_Nazev2"
        Me.cbo_Nazev2.Size = New System.Drawing.Size(243, 19)
        Me.cbo_Nazev2.TabIndex = 342
        Me.cbo_Nazev2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Nazev
        '
        Me.cbo_Nazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Nazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Nazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Nazev.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Nazev.Location = New System.Drawing.Point(354, 150)
        Me.cbo_Nazev.Name = "cbo_Nazev"
        Me.cbo_Nazev.Size = New System.Drawing.Size(314, 19)
        Me.cbo_Nazev.TabIndex = 341
        Me.cbo_Nazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(177, 96)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloTecDoc
        '
        Me.cbo_CisloTecDoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloTecDoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_CisloTecDoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloTecDoc.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloTecDoc.Location = New System.Drawing.Point(354, 75)
        Me.cbo_CisloTecDoc.Name = "cbo_CisloTecDoc"
        Me.cbo_CisloTecDoc.Size = New System.Drawing.Size(314, 19)
        Me.cbo_CisloTecDoc.TabIndex = 339
        Me.cbo_CisloTecDoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(177, 54)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance14
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(676, 18)
        Me.UltraLabel6.TabIndex = 336
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(15, 404)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 10)
        Me.Panel2.TabIndex = 342
        '
        'UltraGroupBox1
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.Appearance = Appearance36
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance37
        Me.UltraGroupBox1.ContentPadding.Bottom = 5
        Me.UltraGroupBox1.ContentPadding.Left = 5
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 5
        Me.UltraGroupBox1.Controls.Add(Me.lblImportInfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.HeaderAppearance = Appearance38
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 414)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(692, 88)
        Me.UltraGroupBox1.TabIndex = 341
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblImportInfo
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance15
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(22, 23)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(506, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:250#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Appearance54.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance54
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance55.BackColor = System.Drawing.Color.MidnightBlue
        Appearance55.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Me.UltraProgressBar1.FillAppearance = Appearance55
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
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance56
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
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:251#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 559)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(722, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:252#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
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
        Me.ICaptionEditForm1.Text = "Aktualizace skupin produktů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(722, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_Skupiny_Aktualizace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(722, 605)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_Skupiny_Aktualizace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:234#>"
        Me.Text = "Aktualizace skupin produktů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboOption_IDVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_IDVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_ProduktovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_ProduktovaPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Sortiment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption_Poznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Poznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption_CarovyKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption_Nazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption_Nazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption_CisloTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CarovyKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Nazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Nazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents gbImportedData As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Nazev2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Nazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloTecDoc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_CarovyKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_CarovyKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_Nazev2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_Nazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_CisloTecDoc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_Poznamka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Poznamka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_ProduktovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_ProduktovaPodskupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Sortiment As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboOption_IDVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_IDVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrepisovatNazvy As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrepsatSpravneNazvy As System.Windows.Forms.CheckBox
    Friend WithEvents chkSloucit As System.Windows.Forms.CheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
