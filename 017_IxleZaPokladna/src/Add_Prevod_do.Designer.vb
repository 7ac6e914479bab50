<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Prevod_do
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Add_Prevod_do_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Prevod_do))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_Castka = New Ixleza.Controls.INumericEditor()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.TxtUcel = New Ixleza.Controls.ITextEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.LblCastkaSlovy = New Ixleza.Controls.ILabel()
        Me.BtnPodpis = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblUzivatelPodpis = New Ixleza.Controls.ILabel()
        Me.LblDatumPodpis = New Ixleza.Controls.ILabel()
        Me.Add_Prevod_do_Fill_Panel = New System.Windows.Forms.Panel()
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Prevod_do_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance1
        Me.Button1.AutoTranslate = True
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(429, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowFocusRect = False
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 313
        Me.Button1.Tag = "<LS:31#>"
        Me.Button1.Text = "Tisk"
        '
        'LblUzivatel
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Me.LblUzivatel.Appearance = Appearance11
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.Location = New System.Drawing.Point(150, 18)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(490, 18)
        Me.LblUzivatel.TabIndex = 287
        Me.LblUzivatel.Text = "---"
        '
        'Label7
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance14
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(18, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 18)
        Me.Label7.TabIndex = 288
        Me.Label7.Tag = "<LS:23#>"
        Me.Label7.Text = "Z pokladny :"
        '
        'CboMena
        '
        Me.CboMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.CboMena.Appearance = Appearance15
        Me.CboMena.AutoSize = False
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.CboMena.ButtonAppearance = Appearance16
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(331, 91)
        Me.CboMena.MaxDropDownItems = 15
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(72, 41)
        Me.CboMena.TabIndex = 301
        Me.CboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Castka
        '
        Me.nm_Castka.AcceptNegative = False
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.FontData.SizeInPoints = 14.0!
        Me.nm_Castka.Appearance = Appearance17
        Me.nm_Castka.AutoSize = False
        Me.nm_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Castka.ButtonAppearance = Appearance18
        Me.nm_Castka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.nm_Castka.FormatString = "## ### ##0.00"
        Me.nm_Castka.IsCurrencyEditor = False
        Me.nm_Castka.Location = New System.Drawing.Point(151, 91)
        Me.nm_Castka.MaskInput = "nnnnnnnn.nn"
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(173, 41)
        Me.nm_Castka.TabIndex = 285
        Me.nm_Castka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblDatum
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance19
        Me.LblDatum.AutoTranslate = False
        Me.LblDatum.BackColorInternal = System.Drawing.SystemColors.Control
        Me.LblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatum.Location = New System.Drawing.Point(151, 69)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(184, 20)
        Me.LblDatum.TabIndex = 284
        Me.LblDatum.Text = "00.00.0000"
        '
        'Label10
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance20
        Me.Label10.AutoTranslate = True
        Me.Label10.Location = New System.Drawing.Point(19, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 41)
        Me.Label10.TabIndex = 282
        Me.Label10.Tag = "<LS:26#>"
        Me.Label10.Text = "Částka :"
        '
        'Label9
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance9
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(19, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.TabIndex = 281
        Me.Label9.Tag = "<LS:25#>"
        Me.Label9.Text = "Datum převodu :"
        '
        'TxtUcel
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.TxtUcel.Appearance = Appearance10
        Me.TxtUcel.AutoTranslate = True
        Me.TxtUcel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtUcel.Location = New System.Drawing.Point(151, 137)
        Me.TxtUcel.Name = "TxtUcel"
        Me.TxtUcel.Size = New System.Drawing.Size(490, 19)
        Me.TxtUcel.TabIndex = 277
        Me.TxtUcel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = My.Resources.Resources.Save_16
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance27
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(507, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 308
        Me.BtnOK.Tag = "<LS:32#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(585, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 309
        Me.BtnStorno.Tag = "<LS:33#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'LblCastkaSlovy
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.LblCastkaSlovy.Appearance = Appearance30
        Me.LblCastkaSlovy.AutoTranslate = True
        Me.LblCastkaSlovy.BackColorInternal = System.Drawing.Color.White
        Me.LblCastkaSlovy.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblCastkaSlovy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCastkaSlovy.Location = New System.Drawing.Point(408, 92)
        Me.LblCastkaSlovy.Name = "LblCastkaSlovy"
        Me.LblCastkaSlovy.Size = New System.Drawing.Size(233, 40)
        Me.LblCastkaSlovy.TabIndex = 307
        '
        'BtnPodpis
        '
        Appearance5.Image = My.Resources.Resources.Business_Man_Black_Security_Check
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnPodpis.Appearance = Appearance5
        Me.BtnPodpis.AutoTranslate = True
        Me.BtnPodpis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010RibbonFileMenuButton
        Me.BtnPodpis.Location = New System.Drawing.Point(521, 166)
        Me.BtnPodpis.Name = "BtnPodpis"
        Me.BtnPodpis.Padding = New System.Drawing.Size(5, 0)
        Me.BtnPodpis.ShowFocusRect = False
        Me.BtnPodpis.ShowOutline = False
        Me.BtnPodpis.Size = New System.Drawing.Size(120, 37)
        Me.BtnPodpis.TabIndex = 314
        Me.BtnPodpis.Tag = ""
        Me.BtnPodpis.Text = "Podpis"
        '
        'Label2
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(19, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 14)
        Me.Label2.TabIndex = 315
        Me.Label2.Tag = "<LS:28#>"
        Me.Label2.Text = "Podepsáno uživatelem :"
        '
        'Label3
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance7
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(19, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 14)
        Me.Label3.TabIndex = 316
        Me.Label3.Tag = "<LS:29#>"
        Me.Label3.Text = "Den :"
        '
        'LblUzivatelPodpis
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Left"
        Me.LblUzivatelPodpis.Appearance = Appearance8
        Me.LblUzivatelPodpis.AutoTranslate = False
        Me.LblUzivatelPodpis.Location = New System.Drawing.Point(152, 160)
        Me.LblUzivatelPodpis.Name = "LblUzivatelPodpis"
        Me.LblUzivatelPodpis.Size = New System.Drawing.Size(286, 14)
        Me.LblUzivatelPodpis.TabIndex = 317
        '
        'LblDatumPodpis
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.TextHAlignAsString = "Left"
        Me.LblDatumPodpis.Appearance = Appearance31
        Me.LblDatumPodpis.AutoTranslate = False
        Me.LblDatumPodpis.Location = New System.Drawing.Point(152, 177)
        Me.LblDatumPodpis.Name = "LblDatumPodpis"
        Me.LblDatumPodpis.Size = New System.Drawing.Size(287, 14)
        Me.LblDatumPodpis.TabIndex = 318
        '
        'Add_Prevod_do_Fill_Panel
        '
        Me.Add_Prevod_do_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.CtlUzivatel1)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.Label7)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.LblCastkaSlovy)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.BtnPodpis)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.CboMena)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.Label10)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.LblUzivatelPodpis)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.TxtUcel)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.nm_Castka)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.LblDatumPodpis)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_Prevod_do_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.Add_Prevod_do_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Prevod_do_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Prevod_do_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Add_Prevod_do_Fill_Panel.Name = "Add_Prevod_do_Fill_Panel"
        Me.Add_Prevod_do_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Add_Prevod_do_Fill_Panel.Size = New System.Drawing.Size(667, 238)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_Prevod_do_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_Prevod_do_Fill_Panel.TabIndex = 0
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.BackColor = System.Drawing.Color.Transparent
        Me.CtlUzivatel1.Caption = "Do pokladny :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(60, 40)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(581, 22)
        Me.CtlUzivatel1.TabIndex = 292
        Me.CtlUzivatel1.Tag = "<LS:24#>"
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = False
        Me.CtlUzivatel1.ViewEditButton = False
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = True
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Zam
        '
        'UltraLabel2
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(22, 137)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(126, 18)
        Me.UltraLabel2.TabIndex = 321
        Me.UltraLabel2.Tag = "<LS:27#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 280)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(667, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 427
        Me.Panel3.Tag = ""
        '
        'UltraLabel3
        '
        Appearance28.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance28.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel3.Appearance = Appearance28
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(667, 1)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Převod mezi pokladnami"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Money_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(667, 42)
        Me.ICaptionEditForm1.TabIndex = 435
        '
        'Add_Prevod_do
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(667, 324)
        Me.Controls.Add(Me.Add_Prevod_do_Fill_Panel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Add_Prevod_do"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:22#>"
        Me.Text = "Převod z pokladny do jiné pokladny"
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Prevod_do_Fill_Panel.ResumeLayout(False)
        Me.Add_Prevod_do_Fill_Panel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtUcel As Ixleza.Controls.ITextEditor
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblCastkaSlovy As Ixleza.Controls.ILabel
    Friend WithEvents BtnPodpis As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatelPodpis As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumPodpis As Ixleza.Controls.ILabel
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
