<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubDealer
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("get")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtIco = New Ixleza.Controls.ITextEditor()
        Me.TxtDic_1 = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.Label36 = New Ixleza.Controls.ILabel()
        Me.cboSkupinaObjednavek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtUlice = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.txtMesto = New Ixleza.Controls.ITextEditor()
        Me.TxtPoznamky1 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.TxtKraj = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.TxtStat = New Ixleza.Controls.ITextEditor()
        Me.TxtNazevFirmy = New Ixleza.Controls.ITextEditor()
        Me.TxtPsc = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.TxtEshopHeslo = New Ixleza.Controls.ITextEditor()
        Me.TxtEshop_Jmeno = New Ixleza.Controls.ITextEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.ILabel11 = New Ixleza.Controls.ILabel()
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel9 = New Ixleza.Controls.ILabel()
        Me.cboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Kontakty_Telefony1 = New Ixleza.Partneri.AX_Kontakty_Telefony()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboDodaciAdresaPartnera = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtIco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDic_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamky1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazevFirmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEshopHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEshop_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.cboDodaciAdresaPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDodaciAdresaPartnera)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtIco)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtDic_1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.Label36)
        Me.UltraTabPageControl1.Controls.Add(Me.cboSkupinaObjednavek)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtUlice)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtMesto)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtKraj)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtStat)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtNazevFirmy)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPsc)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtEshopHeslo)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtEshop_Jmeno)
        Me.UltraTabPageControl1.Controls.Add(Me.Label11)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.cboSklad)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.cboStredisko)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDoprava)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(675, 460)
        '
        'Label5
        '
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance5.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.Label5.Appearance = Appearance5
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(404, 215)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(50, 19)
        Me.Label5.TabIndex = 378
        Me.Label5.Tag = "<LS:770#>"
        Me.Label5.Text = "IČ :"
        '
        'TxtIco
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.TxtIco.Appearance = Appearance7
        Me.TxtIco.AutoTranslate = True
        Me.TxtIco.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtIco.Location = New System.Drawing.Point(460, 215)
        Me.TxtIco.MaxLength = 20
        Me.TxtIco.Name = "TxtIco"
        Me.TxtIco.Size = New System.Drawing.Size(191, 19)
        Me.TxtIco.TabIndex = 8
        Me.TxtIco.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDic_1
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.TxtDic_1.Appearance = Appearance3
        Me.TxtDic_1.AutoTranslate = True
        Me.TxtDic_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDic_1.Location = New System.Drawing.Point(192, 215)
        Me.TxtDic_1.MaxLength = 20
        Me.TxtDic_1.Name = "TxtDic_1"
        Me.TxtDic_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDic_1.TabIndex = 7
        '
        'Label1
        '
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance9.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.Label1.Appearance = Appearance9
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(92, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(94, 19)
        Me.Label1.TabIndex = 379
        Me.Label1.Tag = "<LS:769#>"
        Me.Label1.Text = "DIČ :"
        '
        'UltraLabel12
        '
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance14.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel12.Appearance = Appearance14
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(12, 238)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(174, 19)
        Me.UltraLabel12.TabIndex = 375
        Me.UltraLabel12.Tag = "<LS:777#>"
        Me.UltraLabel12.Text = "Skupina pro objednávky :"
        '
        'Label36
        '
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        Me.Label36.Appearance = Appearance15
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(12, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(180, 20)
        Me.Label36.TabIndex = 373
        Me.Label36.Tag = "<LS:657#>"
        Me.Label36.Text = "Název provozovny :"
        '
        'cboSkupinaObjednavek
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.cboSkupinaObjednavek.Appearance = Appearance16
        Me.cboSkupinaObjednavek.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboSkupinaObjednavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkupinaObjednavek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboSkupinaObjednavek.Location = New System.Drawing.Point(192, 237)
        Me.cboSkupinaObjednavek.MaxLength = 10
        Me.cboSkupinaObjednavek.Name = "cboSkupinaObjednavek"
        Me.cboSkupinaObjednavek.NullText = "(základní)"
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.ForeColor = System.Drawing.Color.DarkGray
        Me.cboSkupinaObjednavek.NullTextAppearance = Appearance17
        Me.cboSkupinaObjednavek.Size = New System.Drawing.Size(128, 19)
        Me.cboSkupinaObjednavek.TabIndex = 9
        '
        'TxtUlice
        '
        Me.TxtUlice.AcceptsReturn = True
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.TxtUlice.Appearance = Appearance11
        Me.TxtUlice.AutoTranslate = True
        Me.TxtUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtUlice.Location = New System.Drawing.Point(192, 33)
        Me.TxtUlice.Multiline = True
        Me.TxtUlice.Name = "TxtUlice"
        Me.TxtUlice.Size = New System.Drawing.Size(459, 20)
        Me.TxtUlice.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance13.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 143)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel3.TabIndex = 374
        Me.UltraLabel3.Tag = "<LS:663#>"
        Me.UltraLabel3.Text = "Poznámka :"
        '
        'txtMesto
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.txtMesto.Appearance = Appearance1
        Me.txtMesto.AutoTranslate = True
        Me.txtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance4
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        EditorButton3.Width = 20
        Me.txtMesto.ButtonsRight.Add(EditorButton3)
        Me.txtMesto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMesto.Location = New System.Drawing.Point(192, 77)
        Me.txtMesto.MaxLength = 80
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.Size = New System.Drawing.Size(459, 19)
        Me.txtMesto.TabIndex = 3
        Me.txtMesto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPoznamky1
        '
        Me.TxtPoznamky1.AcceptsReturn = True
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamky1.Appearance = Appearance19
        Me.TxtPoznamky1.AutoTranslate = True
        Me.TxtPoznamky1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamky1.Location = New System.Drawing.Point(192, 144)
        Me.TxtPoznamky1.Multiline = True
        Me.TxtPoznamky1.Name = "TxtPoznamky1"
        Me.TxtPoznamky1.Size = New System.Drawing.Size(459, 68)
        Me.TxtPoznamky1.TabIndex = 6
        Me.TxtPoznamky1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance8.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel10.Appearance = Appearance8
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(26, 121)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel10.TabIndex = 369
        Me.UltraLabel10.Tag = "<LS:662#>"
        Me.UltraLabel10.Text = "Stát :"
        '
        'UltraLabel7
        '
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance10.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel7.Appearance = Appearance10
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(26, 98)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel7.TabIndex = 368
        Me.UltraLabel7.Tag = "<LS:661#>"
        Me.UltraLabel7.Text = "Kraj :"
        '
        'TxtKraj
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.TxtKraj.Appearance = Appearance21
        Me.TxtKraj.AutoTranslate = True
        Me.TxtKraj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtKraj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtKraj.Location = New System.Drawing.Point(192, 99)
        Me.TxtKraj.MaxLength = 30
        Me.TxtKraj.Name = "TxtKraj"
        Me.TxtKraj.Size = New System.Drawing.Size(459, 19)
        Me.TxtKraj.TabIndex = 4
        Me.TxtKraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance20.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(26, 55)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel5.TabIndex = 370
        Me.UltraLabel5.Tag = "<LS:659#>"
        Me.UltraLabel5.Text = "PSČ :"
        '
        'TxtStat
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance12.BackColorDisabled = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.TxtStat.Appearance = Appearance12
        Me.TxtStat.AutoTranslate = True
        Me.TxtStat.BackColor = System.Drawing.Color.White
        Me.TxtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton4.Appearance = Appearance2
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        EditorButton4.Key = "Get"
        EditorButton4.Text = "..."
        EditorButton4.Width = 20
        Me.TxtStat.ButtonsRight.Add(EditorButton4)
        Me.TxtStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtStat.Location = New System.Drawing.Point(192, 121)
        Me.TxtStat.MaxLength = 255
        Me.TxtStat.Name = "TxtStat"
        Me.TxtStat.ReadOnly = True
        Me.TxtStat.Size = New System.Drawing.Size(459, 19)
        Me.TxtStat.TabIndex = 5
        Me.TxtStat.TabStop = False
        Me.TxtStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtNazevFirmy
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.TxtNazevFirmy.Appearance = Appearance6
        Me.TxtNazevFirmy.AutoTranslate = True
        Me.TxtNazevFirmy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazevFirmy.Location = New System.Drawing.Point(192, 12)
        Me.TxtNazevFirmy.Name = "TxtNazevFirmy"
        Me.TxtNazevFirmy.Size = New System.Drawing.Size(459, 19)
        Me.TxtNazevFirmy.TabIndex = 0
        '
        'TxtPsc
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.TxtPsc.Appearance = Appearance22
        Me.TxtPsc.AutoTranslate = True
        Me.TxtPsc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance23
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.TxtPsc.ButtonsRight.Add(EditorButton2)
        Me.TxtPsc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPsc.Location = New System.Drawing.Point(192, 55)
        Me.TxtPsc.MaxLength = 15
        Me.TxtPsc.Name = "TxtPsc"
        Me.TxtPsc.Size = New System.Drawing.Size(98, 19)
        Me.TxtPsc.TabIndex = 2
        Me.TxtPsc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance18.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel4.Appearance = Appearance18
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(26, 77)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(166, 18)
        Me.UltraLabel4.TabIndex = 371
        Me.UltraLabel4.Tag = "<LS:660#>"
        Me.UltraLabel4.Text = "Město :"
        '
        'UltraLabel2
        '
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance24.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel2.Appearance = Appearance24
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(26, 36)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(166, 17)
        Me.UltraLabel2.TabIndex = 372
        Me.UltraLabel2.Tag = "<LS:658#>"
        Me.UltraLabel2.Text = "Ulice :"
        '
        'Label6
        '
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance25.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.Label6.Appearance = Appearance25
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(18, 386)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(167, 18)
        Me.Label6.TabIndex = 357
        Me.Label6.Tag = ""
        Me.Label6.Text = "Přihlašovací jméno"
        '
        'TxtEshopHeslo
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.TxtEshopHeslo.Appearance = Appearance26
        Me.TxtEshopHeslo.AutoTranslate = True
        Me.TxtEshopHeslo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtEshopHeslo.Location = New System.Drawing.Point(192, 407)
        Me.TxtEshopHeslo.Name = "TxtEshopHeslo"
        Me.TxtEshopHeslo.Size = New System.Drawing.Size(235, 19)
        Me.TxtEshopHeslo.TabIndex = 14
        '
        'TxtEshop_Jmeno
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.TxtEshop_Jmeno.Appearance = Appearance27
        Me.TxtEshop_Jmeno.AutoTranslate = True
        Me.TxtEshop_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        EditorButton1.Key = "get"
        EditorButton1.Text = "generovat"
        Me.TxtEshop_Jmeno.ButtonsRight.Add(EditorButton1)
        Me.TxtEshop_Jmeno.Location = New System.Drawing.Point(192, 386)
        Me.TxtEshop_Jmeno.Name = "TxtEshop_Jmeno"
        Me.TxtEshop_Jmeno.Size = New System.Drawing.Size(235, 19)
        Me.TxtEshop_Jmeno.TabIndex = 13
        '
        'Label11
        '
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance28.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.Label11.Appearance = Appearance28
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(18, 407)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(167, 18)
        Me.Label11.TabIndex = 359
        Me.Label11.Tag = ""
        Me.Label11.Text = "Přihlašovací heslo"
        '
        'ILabel11
        '
        Appearance29.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance29.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel11.Appearance = Appearance29
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel11.Location = New System.Drawing.Point(42, 329)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel11.Size = New System.Drawing.Size(144, 19)
        Me.ILabel11.TabIndex = 356
        Me.ILabel11.Tag = ""
        Me.ILabel11.Text = "Sklad"
        '
        'cboSklad
        '
        Me.cboSklad.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.cboSklad.Appearance = Appearance30
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(192, 329)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(459, 19)
        Me.cboSklad.TabIndex = 12
        '
        'ILabel10
        '
        Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance31.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel10.Appearance = Appearance31
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel10.Location = New System.Drawing.Point(42, 308)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel10.Size = New System.Drawing.Size(144, 19)
        Me.ILabel10.TabIndex = 354
        Me.ILabel10.Tag = ""
        Me.ILabel10.Text = "Středisko"
        '
        'cboStredisko
        '
        Me.cboStredisko.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = Appearance32
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(192, 308)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(459, 19)
        Me.cboStredisko.TabIndex = 11
        '
        'ILabel9
        '
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance33.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel9.Appearance = Appearance33
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel9.Location = New System.Drawing.Point(42, 287)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel9.Size = New System.Drawing.Size(144, 19)
        Me.ILabel9.TabIndex = 315
        Me.ILabel9.Tag = "<LS:1000#>"
        Me.ILabel9.Text = "Doprava:"
        '
        'cboDoprava
        '
        Me.cboDoprava.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.cboDoprava.Appearance = Appearance34
        Me.cboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDoprava.Location = New System.Drawing.Point(192, 287)
        Me.cboDoprava.Name = "cboDoprava"
        Me.cboDoprava.Size = New System.Drawing.Size(459, 19)
        Me.cboDoprava.TabIndex = 10
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.AX_Kontakty_Telefony1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(675, 437)
        '
        'AX_Kontakty_Telefony1
        '
        Me.AX_Kontakty_Telefony1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakty_Telefony1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Kontakty_Telefony1.Name = "AX_Kontakty_Telefony1"
        Me.AX_Kontakty_Telefony1.Size = New System.Drawing.Size(675, 437)
        Me.AX_Kontakty_Telefony1.TabIndex = 213
        Me.AX_Kontakty_Telefony1.Tag = 0
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(675, 437)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Zákazník partnera"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Business_Man_Blue
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(687, 42)
        Me.ICaptionEditForm1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ITabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(687, 505)
        Me.Panel1.TabIndex = 1
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Tahoma"
        Me.ITabControl1.ActiveTabAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.ITabControl1.Appearance = Appearance36
        Me.ITabControl1.AutoTranslate = True
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance37.BorderColor = System.Drawing.Color.DarkGray
        Me.ITabControl1.ClientAreaAppearance = Appearance37
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(5, 5)
        Me.ITabControl1.Name = "ITabControl1"
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(677, 495)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Button
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance38
        Me.ITabControl1.TabIndex = 374
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab10.Key = "Default"
        UltraTab10.TabPage = Me.UltraTabPageControl1
        UltraTab10.Text = "Obecné"
        UltraTab12.Key = "Kontakty"
        UltraTab12.TabPage = Me.UltraTabPageControl5
        UltraTab12.Text = "Kontaktní informace"
        UltraTab14.Key = "Price"
        UltraTab14.TabPage = Me.UltraTabPageControl10
        UltraTab14.Text = "Slevový systém"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab12, UltraTab14})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2010
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(675, 460)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'ILabel1
        '
        Appearance39.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance39.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel1.Appearance = Appearance39
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(42, 350)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(144, 19)
        Me.ILabel1.TabIndex = 381
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Dodací adresa partnera"
        '
        'cboDodaciAdresaPartnera
        '
        Me.cboDodaciAdresaPartnera.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.cboDodaciAdresaPartnera.Appearance = Appearance40
        Me.cboDodaciAdresaPartnera.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodaciAdresaPartnera.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboDodaciAdresaPartnera.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodaciAdresaPartnera.Location = New System.Drawing.Point(192, 350)
        Me.cboDodaciAdresaPartnera.Name = "cboDodaciAdresaPartnera"
        Me.cboDodaciAdresaPartnera.Size = New System.Drawing.Size(459, 19)
        Me.cboDodaciAdresaPartnera.TabIndex = 380
        '
        'frmSubDealer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 591)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.LastControl = Me.TxtEshopHeslo
        Me.Name = "frmSubDealer"
        Me.Text = "Zákazník partnera"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtIco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDic_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazevFirmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEshopHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEshop_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.cboDodaciAdresaPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents TxtEshopHeslo As Ixleza.Controls.ITextEditor
    Public WithEvents TxtEshop_Jmeno As Ixleza.Controls.ITextEditor
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents ILabel11 As Ixleza.Controls.ILabel
    Public WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel10 As Ixleza.Controls.ILabel
    Public WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents ILabel9 As Ixleza.Controls.ILabel
    Public WithEvents cboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Kontakty_Telefony1 As Ixleza.Partneri.AX_Kontakty_Telefony
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents cboSkupinaObjednavek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents TxtUlice As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents txtMesto As Ixleza.Controls.ITextEditor
    Public WithEvents TxtPoznamky1 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents TxtKraj As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents TxtStat As Ixleza.Controls.ITextEditor
    Public WithEvents TxtNazevFirmy As Ixleza.Controls.ITextEditor
    Public WithEvents TxtPsc As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents TxtIco As Ixleza.Controls.ITextEditor
    Public WithEvents TxtDic_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents cboDodaciAdresaPartnera As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
