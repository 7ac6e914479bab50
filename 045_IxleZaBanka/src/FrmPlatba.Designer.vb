Imports Core
Imports Ixleza
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlatba
    Inherits Ixleza.Controls.NForm

    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel25 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlatba))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.CboUcet = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Castka = New Ixleza.Controls.ITextEditor
        Me.TxtNazevPlatce = New Ixleza.Controls.ITextEditor
        Me.TxtProtiucet = New Ixleza.Controls.ITextEditor
        Me.TxtSpecSym = New Ixleza.Controls.ITextEditor
        Me.TxtKonstSym = New Ixleza.Controls.ITextEditor
        Me.TxtVarSym = New Ixleza.Controls.ITextEditor
        Me.TxtRefCislo = New Ixleza.Controls.ITextEditor
        Me.DTDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.FrmPlatba_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel25 = New Ixleza.Controls.ILabel
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Synaptic_Doklady_Uhrady1 = New Core.Synaptic_Doklady_Uhrady
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazevPlatce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtProtiucet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecSym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKonstSym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRefCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPlatba_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtPopis
        '
        Me.TxtPopis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.TxtPopis.Appearance = Appearance32
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.Location = New System.Drawing.Point(156, 152)
        Me.TxtPopis.MaxLength = 250
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(516, 19)
        Me.TxtPopis.TabIndex = 9
        Me.TxtPopis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboUcet
        '
        Me.CboUcet.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.CboUcet.Appearance = Appearance57
        Me.CboUcet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboUcet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.CboUcet.Location = New System.Drawing.Point(156, 12)
        Me.CboUcet.MaxDropDownItems = 15
        Me.CboUcet.Name = "CboUcet"
        Me.CboUcet.Size = New System.Drawing.Size(270, 19)
        Me.CboUcet.TabIndex = 0
        '
        'nm_Castka
        '
        Me.nm_Castka.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.TextHAlignAsString = "Right"
        Me.nm_Castka.Appearance = Appearance56
        Me.nm_Castka.AutoTranslate = True
        Me.nm_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Castka.Location = New System.Drawing.Point(492, 132)
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.Size = New System.Drawing.Size(106, 19)
        Me.nm_Castka.TabIndex = 8
        '
        'TxtNazevPlatce
        '
        Me.TxtNazevPlatce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtNazevPlatce.Appearance = Appearance1
        Me.TxtNazevPlatce.AutoTranslate = True
        Me.TxtNazevPlatce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazevPlatce.Location = New System.Drawing.Point(156, 132)
        Me.TxtNazevPlatce.Name = "TxtNazevPlatce"
        Me.TxtNazevPlatce.Size = New System.Drawing.Size(270, 19)
        Me.TxtNazevPlatce.TabIndex = 7
        '
        'TxtProtiucet
        '
        Me.TxtProtiucet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.TxtProtiucet.Appearance = Appearance2
        Me.TxtProtiucet.AutoTranslate = True
        Me.TxtProtiucet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtProtiucet.Location = New System.Drawing.Point(156, 112)
        Me.TxtProtiucet.Name = "TxtProtiucet"
        Me.TxtProtiucet.ReadOnly = True
        Me.TxtProtiucet.Size = New System.Drawing.Size(270, 19)
        Me.TxtProtiucet.TabIndex = 6
        '
        'TxtSpecSym
        '
        Me.TxtSpecSym.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TxtSpecSym.Appearance = Appearance4
        Me.TxtSpecSym.AutoTranslate = True
        Me.TxtSpecSym.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtSpecSym.Location = New System.Drawing.Point(156, 92)
        Me.TxtSpecSym.Name = "TxtSpecSym"
        Me.TxtSpecSym.Size = New System.Drawing.Size(270, 19)
        Me.TxtSpecSym.TabIndex = 5
        '
        'TxtKonstSym
        '
        Me.TxtKonstSym.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.TxtKonstSym.Appearance = Appearance5
        Me.TxtKonstSym.AutoTranslate = True
        Me.TxtKonstSym.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtKonstSym.Location = New System.Drawing.Point(156, 72)
        Me.TxtKonstSym.Name = "TxtKonstSym"
        Me.TxtKonstSym.Size = New System.Drawing.Size(270, 19)
        Me.TxtKonstSym.TabIndex = 4
        '
        'TxtVarSym
        '
        Me.TxtVarSym.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.TxtVarSym.Appearance = Appearance8
        Me.TxtVarSym.AutoTranslate = True
        Me.TxtVarSym.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVarSym.Location = New System.Drawing.Point(156, 52)
        Me.TxtVarSym.Name = "TxtVarSym"
        Me.TxtVarSym.Size = New System.Drawing.Size(270, 19)
        Me.TxtVarSym.TabIndex = 3
        '
        'TxtRefCislo
        '
        Me.TxtRefCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.TxtRefCislo.Appearance = Appearance9
        Me.TxtRefCislo.AutoTranslate = True
        Me.TxtRefCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtRefCislo.Location = New System.Drawing.Point(156, 32)
        Me.TxtRefCislo.Name = "TxtRefCislo"
        Me.TxtRefCislo.Size = New System.Drawing.Size(270, 19)
        Me.TxtRefCislo.TabIndex = 2
        '
        'DTDatum
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.DTDatum.Appearance = Appearance11
        Me.DTDatum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DTDatum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.DTDatum.Location = New System.Drawing.Point(492, 9)
        Me.DTDatum.Name = "DTDatum"
        Me.DTDatum.NonAutoSizeHeight = 23
        Me.DTDatum.Size = New System.Drawing.Size(95, 21)
        Me.DTDatum.TabIndex = 1
        Me.DTDatum.Value = resources.GetObject("DTDatum.Value")
        '
        'CboMena
        '
        Me.CboMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboMena.Appearance = Appearance12
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena.Location = New System.Drawing.Point(600, 132)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(72, 19)
        Me.CboMena.TabIndex = 303
        '
        'Label14
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label14.Appearance = Appearance7
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(12, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 18)
        Me.Label14.TabIndex = 12
        Me.Label14.Tag = "<LS:235#>"
        Me.Label14.Text = "Konstantní symbol :"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance13
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(432, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "<LS:240#>"
        Me.Label8.Text = "Částka :"
        '
        'Label18
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance14
        Me.Label18.AutoTranslate = True
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(12, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 18)
        Me.Label18.TabIndex = 16
        Me.Label18.Tag = "<LS:237#>"
        Me.Label18.Text = "Protiúčet :"
        '
        'Label16
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label16.Appearance = Appearance15
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 18)
        Me.Label16.TabIndex = 14
        Me.Label16.Tag = "<LS:236#>"
        Me.Label16.Text = "Specifický symbol :"
        '
        'Label6
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance16
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Tag = "<LS:233#>"
        Me.Label6.Text = "Referenční číslo :"
        '
        'Label1
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance17
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:231#>"
        Me.Label1.Text = "Číslo účtu :"
        '
        'Label12
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance18
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(12, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Tag = "<LS:234#>"
        Me.Label12.Text = "Variabilní symbol :"
        '
        'Label4
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance19
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(434, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "<LS:232#>"
        Me.Label4.Text = "Datum :"
        '
        'Label20
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance20
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(12, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(142, 18)
        Me.Label20.TabIndex = 18
        Me.Label20.Tag = "<LS:238#>"
        Me.Label20.Text = "Název plátce :"
        '
        'FrmPlatba_Fill_Panel
        '
        Me.FrmPlatba_Fill_Panel.Controls.Add(Me.Synaptic_Doklady_Uhrady1)
        Me.FrmPlatba_Fill_Panel.Controls.Add(Me.UltraLabel25)
        Me.FrmPlatba_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.FrmPlatba_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmPlatba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPlatba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPlatba_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.FrmPlatba_Fill_Panel.Name = "FrmPlatba_Fill_Panel"
        Me.FrmPlatba_Fill_Panel.Size = New System.Drawing.Size(685, 448)
        Me.FrmPlatba_Fill_Panel.TabIndex = 0
        '
        'UltraLabel25
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance6
        Me.UltraLabel25.AutoTranslate = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel25.Location = New System.Drawing.Point(0, 189)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel25.Size = New System.Drawing.Size(685, 20)
        Me.UltraLabel25.TabIndex = 1
        Me.UltraLabel25.Tag = ""
        Me.UltraLabel25.Text = "Spárování platby k dokladům:"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 187)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(685, 2)
        Me.MenuSplitterH1.TabIndex = 317
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtPopis)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.CboUcet)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.nm_Castka)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TxtNazevPlatce)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CboMena)
        Me.Panel1.Controls.Add(Me.TxtProtiucet)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TxtSpecSym)
        Me.Panel1.Controls.Add(Me.DTDatum)
        Me.Panel1.Controls.Add(Me.TxtKonstSym)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TxtRefCislo)
        Me.Panel1.Controls.Add(Me.TxtVarSym)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 187)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 155)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(142, 18)
        Me.UltraLabel1.TabIndex = 315
        Me.UltraLabel1.Tag = "<LS:239#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Bankovní doklad (bankovní platba)"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Money_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(685, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'Synaptic_Doklady_Uhrady1
        '
        Me.Synaptic_Doklady_Uhrady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Doklady_Uhrady1.Location = New System.Drawing.Point(0, 209)
        Me.Synaptic_Doklady_Uhrady1.Name = "Synaptic_Doklady_Uhrady1"
        Me.Synaptic_Doklady_Uhrady1.Size = New System.Drawing.Size(685, 239)
        Me.Synaptic_Doklady_Uhrady1.TabIndex = 2
        '
        'FrmPlatba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(685, 534)
        Me.Controls.Add(Me.FrmPlatba_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.LastControl = Me.TxtPopis
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(642, 514)
        Me.Name = "FrmPlatba"
        Me.Tag = ""
        Me.Text = "Bankovní doklad"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.FrmPlatba_Fill_Panel, 0)
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazevPlatce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtProtiucet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecSym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKonstSym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRefCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPlatba_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents FrmPlatba_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Doklady_Uhrady1 As Core.Synaptic_Doklady_Uhrady
    Friend WithEvents DTDatum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtRefCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtVarSym As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtKonstSym As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSpecSym As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtProtiucet As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Castka As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtNazevPlatce As Ixleza.Controls.ITextEditor
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboUcet As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
