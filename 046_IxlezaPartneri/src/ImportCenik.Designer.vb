<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportCenik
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportCenik))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel155589 = New Ixleza.Controls.ILabel
        Me.nmCenikProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.optVynulovatCenik = New Ixleza.Controls.IStandardOption
        Me.optVymazatCenik = New Ixleza.Controls.IStandardOption
        Me.chkResetOldPrices = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepsatSkladem = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cboPrefix = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.cboNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.cboMinMnozstvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.chkResetPrices = New Ixleza.Controls.IStandardCheckBox
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.lblCenikovaMena = New Ixleza.Controls.ILabel
        Me.lblObchodniMena = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.chkAktualizovatNakupniCeny = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cboDodavatelCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboObjednaciKodZnacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.cboObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtResults = New Ixleza.Controls.ITextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbImport = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResetOldPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMinMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatNakupniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatelCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKodZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel155589)
        Me.UltraTabPageControl1.Controls.Add(Me.nmCenikProcenta)
        Me.UltraTabPageControl1.Controls.Add(Me.optVynulovatCenik)
        Me.UltraTabPageControl1.Controls.Add(Me.optVymazatCenik)
        Me.UltraTabPageControl1.Controls.Add(Me.chkResetOldPrices)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepsatSkladem)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.cboPrefix)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.cboNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.cboMinMnozstvi)
        Me.UltraTabPageControl1.Controls.Add(Me.chkPrepsatZamcene)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.chkResetPrices)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCenikovaMena)
        Me.UltraTabPageControl1.Controls.Add(Me.lblObchodniMena)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.chkAktualizovatNakupniCeny)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatelCena)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKodZnacka)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlDataSource1)
        Me.UltraTabPageControl1.Controls.Add(Me.cboObjednaciKod)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodavatel)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(723, 513)
        '
        'UltraLabel16
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance1
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(310, 430)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(29, 19)
        Me.UltraLabel16.TabIndex = 451
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "%"
        '
        'UltraLabel155589
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel155589.Appearance = Appearance2
        Me.UltraLabel155589.AutoTranslate = True
        Me.UltraLabel155589.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel155589.Location = New System.Drawing.Point(-56, 430)
        Me.UltraLabel155589.Name = "UltraLabel155589"
        Me.UltraLabel155589.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel155589.TabIndex = 449
        Me.UltraLabel155589.Tag = ""
        Me.UltraLabel155589.Text = "Při přepočtu navýšit ceník o:"
        '
        'nmCenikProcenta
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nmCenikProcenta.Appearance = Appearance3
        Me.nmCenikProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenikProcenta.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nmCenikProcenta.FormatString = "#0.00"
        Me.nmCenikProcenta.Location = New System.Drawing.Point(228, 430)
        Me.nmCenikProcenta.MaskInput = "-nnn.nn"
        Me.nmCenikProcenta.MaxValue = 365
        Me.nmCenikProcenta.MinValue = -90.0R
        Me.nmCenikProcenta.Name = "nmCenikProcenta"
        Me.nmCenikProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenikProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenikProcenta.Size = New System.Drawing.Size(76, 19)
        Me.nmCenikProcenta.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmCenikProcenta.TabIndex = 450
        '
        'optVynulovatCenik
        '
        Me.optVynulovatCenik.AutoTranslate = True
        Me.optVynulovatCenik.Location = New System.Drawing.Point(368, 225)
        Me.optVynulovatCenik.Name = "optVynulovatCenik"
        Me.optVynulovatCenik.Size = New System.Drawing.Size(315, 18)
        Me.optVynulovatCenik.TabIndex = 448
        Me.optVynulovatCenik.Text = "Pouze vynulovat (zachová min odběr množství)"
        Me.optVynulovatCenik.UseVisualStyleBackColor = True
        '
        'optVymazatCenik
        '
        Me.optVymazatCenik.AutoTranslate = True
        Me.optVymazatCenik.Checked = True
        Me.optVymazatCenik.Location = New System.Drawing.Point(249, 225)
        Me.optVymazatCenik.Name = "optVymazatCenik"
        Me.optVymazatCenik.Size = New System.Drawing.Size(113, 18)
        Me.optVymazatCenik.TabIndex = 447
        Me.optVymazatCenik.TabStop = True
        Me.optVymazatCenik.Text = "Vymazat ceník"
        Me.optVymazatCenik.UseVisualStyleBackColor = True
        '
        'chkResetOldPrices
        '
        Me.chkResetOldPrices.AutoTranslate = True
        Me.chkResetOldPrices.BackColor = System.Drawing.Color.Transparent
        Me.chkResetOldPrices.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkResetOldPrices.Location = New System.Drawing.Point(228, 197)
        Me.chkResetOldPrices.Name = "chkResetOldPrices"
        Me.chkResetOldPrices.Size = New System.Drawing.Size(474, 20)
        Me.chkResetOldPrices.TabIndex = 446
        Me.chkResetOldPrices.Tag = ""
        Me.chkResetOldPrices.Text = "Vyčistit ceník dodavatele (odstranit neplatné ceny)"
        '
        'chkPrepsatSkladem
        '
        Appearance4.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatSkladem.Appearance = Appearance4
        Me.chkPrepsatSkladem.AutoTranslate = True
        Me.chkPrepsatSkladem.Location = New System.Drawing.Point(228, 473)
        Me.chkPrepsatSkladem.Name = "chkPrepsatSkladem"
        Me.chkPrepsatSkladem.Size = New System.Drawing.Size(393, 26)
        Me.chkPrepsatSkladem.TabIndex = 445
        Me.chkPrepsatSkladem.Tag = ""
        Me.chkPrepsatSkladem.Text = "Přepsat karty které jsou skladem"
        '
        'UltraLabel12
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance5
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(12, 106)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel12.TabIndex = 444
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Prefix:"
        '
        'cboPrefix
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cboPrefix.Appearance = Appearance6
        Me.cboPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrefix.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPrefix.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrefix.Location = New System.Drawing.Point(228, 105)
        Me.cboPrefix.Name = "cboPrefix"
        Me.cboPrefix.Size = New System.Drawing.Size(237, 20)
        Me.cboPrefix.TabIndex = 443
        Me.cboPrefix.Tag = ""
        Me.cboPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance7
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel11.Location = New System.Drawing.Point(12, 128)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel11.TabIndex = 442
        Me.UltraLabel11.Tag = ""
        Me.UltraLabel11.Text = "Název:"
        '
        'cboNazev
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cboNazev.Appearance = Appearance8
        Me.cboNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNazev.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboNazev.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboNazev.Location = New System.Drawing.Point(228, 127)
        Me.cboNazev.Name = "cboNazev"
        Me.cboNazev.Size = New System.Drawing.Size(237, 20)
        Me.cboNazev.TabIndex = 441
        Me.cboNazev.Tag = ""
        Me.cboNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance9
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(12, 172)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel10.TabIndex = 440
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Minimální odběr. množství:"
        '
        'cboMinMnozstvi
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.cboMinMnozstvi.Appearance = Appearance10
        Me.cboMinMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMinMnozstvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMinMnozstvi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMinMnozstvi.Location = New System.Drawing.Point(228, 171)
        Me.cboMinMnozstvi.Name = "cboMinMnozstvi"
        Me.cboMinMnozstvi.Size = New System.Drawing.Size(237, 20)
        Me.cboMinMnozstvi.TabIndex = 439
        Me.cboMinMnozstvi.Tag = ""
        Me.cboMinMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrepsatZamcene
        '
        Appearance11.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatZamcene.Appearance = Appearance11
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(228, 451)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(393, 26)
        Me.chkPrepsatZamcene.TabIndex = 438
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat zamčené karty"
        '
        'UltraLabel7
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.Image = My.Resources.Resources.Info_16
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Top"
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(228, 376)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(393, 43)
        Me.UltraLabel7.TabIndex = 436
        Me.UltraLabel7.Tag = "<LS:283#>"
        Me.UltraLabel7.Text = "INFORMACE: Pro provedení aktualizace pevných nákupních cen v kartách produktů je " & _
            "potřeba, aby existoval převod mezi objednacím číslem dodavatele a číslem skupiny " & _
            "v převodníku dodavatele (minicross)"
        '
        'chkResetPrices
        '
        Me.chkResetPrices.AutoTranslate = True
        Me.chkResetPrices.BackColor = System.Drawing.Color.Transparent
        Me.chkResetPrices.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkResetPrices.Location = New System.Drawing.Point(228, 255)
        Me.chkResetPrices.Name = "chkResetPrices"
        Me.chkResetPrices.Size = New System.Drawing.Size(474, 20)
        Me.chkResetPrices.TabIndex = 435
        Me.chkResetPrices.Tag = ""
        Me.chkResetPrices.Text = "Vynulovat pevné nákupní ceny v kartách produktů (nákupní ceny v základní měně)"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance13
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(228, 350)
        Me.nm_Kurz.MaskInput = "nn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(103, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kurz.TabIndex = 434
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenikovaMena
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblCenikovaMena.Appearance = Appearance14
        Me.lblCenikovaMena.AutoTranslate = True
        Me.lblCenikovaMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenikovaMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenikovaMena.ForeColor = System.Drawing.Color.Gray
        Me.lblCenikovaMena.Location = New System.Drawing.Point(228, 325)
        Me.lblCenikovaMena.Name = "lblCenikovaMena"
        Me.lblCenikovaMena.Size = New System.Drawing.Size(393, 19)
        Me.lblCenikovaMena.TabIndex = 433
        Me.lblCenikovaMena.Text = "Databáze k importu :"
        '
        'lblObchodniMena
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblObchodniMena.Appearance = Appearance15
        Me.lblObchodniMena.AutoTranslate = True
        Me.lblObchodniMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObchodniMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObchodniMena.ForeColor = System.Drawing.Color.Gray
        Me.lblObchodniMena.Location = New System.Drawing.Point(228, 300)
        Me.lblObchodniMena.Name = "lblObchodniMena"
        Me.lblObchodniMena.Size = New System.Drawing.Size(393, 19)
        Me.lblObchodniMena.TabIndex = 432
        Me.lblObchodniMena.Text = "Databáze k importu :"
        '
        'UltraLabel2
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance16
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(50, 350)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel2.TabIndex = 431
        Me.UltraLabel2.Tag = "<LS:281#>"
        Me.UltraLabel2.Text = "Kurz pro přepočet :"
        '
        'UltraLabel6
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance17
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(50, 325)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel6.TabIndex = 430
        Me.UltraLabel6.Tag = "<LS:280#>"
        Me.UltraLabel6.Text = "Měna ceníku :"
        '
        'UltraLabel9
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance18
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(50, 300)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel9.TabIndex = 429
        Me.UltraLabel9.Tag = "<LS:279#>"
        Me.UltraLabel9.Text = "Obchodní měna :"
        '
        'chkAktualizovatNakupniCeny
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.chkAktualizovatNakupniCeny.Appearance = Appearance19
        Me.chkAktualizovatNakupniCeny.AutoTranslate = True
        Me.chkAktualizovatNakupniCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkAktualizovatNakupniCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAktualizovatNakupniCeny.Checked = True
        Me.chkAktualizovatNakupniCeny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktualizovatNakupniCeny.Location = New System.Drawing.Point(228, 277)
        Me.chkAktualizovatNakupniCeny.Name = "chkAktualizovatNakupniCeny"
        Me.chkAktualizovatNakupniCeny.Size = New System.Drawing.Size(474, 19)
        Me.chkAktualizovatNakupniCeny.TabIndex = 428
        Me.chkAktualizovatNakupniCeny.Tag = "<LS:278#>"
        Me.chkAktualizovatNakupniCeny.Text = "Aktualizovat nákupní cenu v kartě produktu"
        '
        'UltraLabel5
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(12, 150)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel5.TabIndex = 427
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Nákupní cena:"
        '
        'cboDodavatelCena
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.cboDodavatelCena.Appearance = Appearance21
        Me.cboDodavatelCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodavatelCena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatelCena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatelCena.Location = New System.Drawing.Point(228, 149)
        Me.cboDodavatelCena.Name = "cboDodavatelCena"
        Me.cboDodavatelCena.Size = New System.Drawing.Size(237, 20)
        Me.cboDodavatelCena.TabIndex = 426
        Me.cboDodavatelCena.Tag = ""
        Me.cboDodavatelCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance22
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 84)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel4.TabIndex = 425
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Výrobce/značka:"
        '
        'cboObjednaciKodZnacka
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.cboObjednaciKodZnacka.Appearance = Appearance23
        Me.cboObjednaciKodZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKodZnacka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboObjednaciKodZnacka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboObjednaciKodZnacka.Location = New System.Drawing.Point(228, 83)
        Me.cboObjednaciKodZnacka.Name = "cboObjednaciKodZnacka"
        Me.cboObjednaciKodZnacka.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKodZnacka.TabIndex = 424
        Me.cboObjednaciKodZnacka.Tag = ""
        Me.cboObjednaciKodZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance24
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 62)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel3.TabIndex = 423
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Objednací kód:"
        '
        'UltraLabel1
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance25
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 40)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(212, 19)
        Me.UltraLabel1.TabIndex = 422
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Dodavatel:"
        '
        'UltraLabel8
        '
        Appearance26.ForeColor = System.Drawing.Color.Black
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance26
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(207, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.EXCEL
        Me.CtlDataSource1.Location = New System.Drawing.Point(228, 16)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(471, 21)
        Me.CtlDataSource1.TabIndex = 346
        Me.CtlDataSource1.Tag = ""
        '
        'cboObjednaciKod
        '
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.cboObjednaciKod.Appearance = Appearance27
        Me.cboObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboObjednaciKod.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboObjednaciKod.Location = New System.Drawing.Point(228, 61)
        Me.cboObjednaciKod.Name = "cboObjednaciKod"
        Me.cboObjednaciKod.Size = New System.Drawing.Size(237, 20)
        Me.cboObjednaciKod.TabIndex = 402
        Me.cboObjednaciKod.Tag = ""
        Me.cboObjednaciKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.Image = My.Resources.Resources.Find_16
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance28.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance28
        EditorButton1.Key = "Find"
        Appearance29.Image = My.Resources.Resources.Shortcut_16
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance29
        EditorButton2.Key = "Edit"
        Appearance30.Image = My.Resources.Resources.Refresh_16
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance30
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatel.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatel.Location = New System.Drawing.Point(228, 40)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(474, 19)
        Me.cboDodavatel.TabIndex = 391
        Me.cboDodavatel.Tag = ""
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResults)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(723, 513)
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.Appearance = Appearance31
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.Transparent
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(723, 513)
        Me.txtResults.TabIndex = 0
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbImport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(723, 513)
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
        Me.tbImport.Size = New System.Drawing.Size(723, 513)
        Me.tbImport.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbImport.TabIndex = 421
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.tbImport.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbImport.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(723, 513)
        '
        'lblImportInfo
        '
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.FontData.SizeInPoints = 10.0!
        Appearance32.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance32
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(12, 4)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(475, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:229#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance33
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance34.BackColor = System.Drawing.Color.MidnightBlue
        Appearance34.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance34.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance34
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
        Me.BtnStart.Location = New System.Drawing.Point(497, 11)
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
        Me.pnButtons.Location = New System.Drawing.Point(0, 548)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(723, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(570, 11)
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
        Me.btnCancel.Location = New System.Drawing.Point(643, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:232#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 22, 11, 9, 12, 832)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 22, 11, 9, 12, 832)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contained
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Export_24__2_
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(723, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.OneWeek
        Me.ICaptionEditForm1.TabIndex = 257
        Me.ICaptionEditForm1.Text = "Import ceníku dodavatele"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'ImportCenik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 594)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImportCenik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import ceníku dodavatele"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResetOldPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMinMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatNakupniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatelCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKodZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboObjednaciKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tbImport As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResults As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboObjednaciKodZnacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatelCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkResetPrices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Friend WithEvents lblCenikovaMena As Ixleza.Controls.ILabel
    Friend WithEvents lblObchodniMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents chkAktualizovatNakupniCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cboMinMnozstvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboNazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrefix As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrepsatSkladem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkResetOldPrices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents optVynulovatCenik As Ixleza.Controls.IStandardOption
    Friend WithEvents optVymazatCenik As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel155589 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenikProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
