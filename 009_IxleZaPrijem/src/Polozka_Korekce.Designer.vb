<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Polozka_Korekce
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polozka_Korekce))
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.nm_ZakladCizi = New Ixleza.Controls.INumericEditor
        Me.lblMena_Cizi2 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi1 = New Ixleza.Controls.ILabel
        Me.nm_DanCizi = New Ixleza.Controls.INumericEditor
        Me.nm_Zaklad = New Ixleza.Controls.INumericEditor
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.lblCenaCelkem = New Ixleza.Controls.ILabel
        Me.lblCenaMJ = New Ixleza.Controls.ILabel
        Me.nm_Dan = New Ixleza.Controls.INumericEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.Polozka_Korekce_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel34 = New Ixleza.Controls.ILabel
        Me.UltraLabel33 = New Ixleza.Controls.ILabel
        Me.UltraLabel32 = New Ixleza.Controls.ILabel
        Me.UltraLabel31 = New Ixleza.Controls.ILabel
        Me.lblMena_8 = New Ixleza.Controls.ILabel
        Me.lblMena_7 = New Ixleza.Controls.ILabel
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.UltraLabel23 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi8 = New Ixleza.Controls.ILabel
        Me.UltraLabel26 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi7 = New Ixleza.Controls.ILabel
        Me.UltraLabel29 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi6 = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi5 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi4 = New Ixleza.Controls.ILabel
        Me.lblMena_Cizi3 = New Ixleza.Controls.ILabel
        Me.optZaokrouhleni = New Ixleza.Controls.IStandardOption
        Me.optKorekce = New Ixleza.Controls.IStandardOption
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.nmPo_BezDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPo_DPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPo_BezDPH = New Ixleza.Controls.INumericEditor
        Me.nmPo_DPH = New Ixleza.Controls.INumericEditor
        Me.nmPo_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPo_Celkem = New Ixleza.Controls.INumericEditor
        Me.nmPred_Celkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPred_Celkem = New Ixleza.Controls.INumericEditor
        Me.nmPred_BezDPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPred_DPH_Cizi = New Ixleza.Controls.INumericEditor
        Me.nmPred_BezDPH = New Ixleza.Controls.INumericEditor
        Me.nmPred_DPH = New Ixleza.Controls.INumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ZakladCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DanCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Dan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Polozka_Korekce_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nmPo_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPo_DPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPo_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPo_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPo_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPo_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_DPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPred_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(171, 287)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(335, 19)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_ZakladCizi
        '
        Me.nm_ZakladCizi.AutoSize = False
        Me.nm_ZakladCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZakladCizi.FormatString = "## ### ##0.000"
        Me.nm_ZakladCizi.Location = New System.Drawing.Point(171, 131)
        Me.nm_ZakladCizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_ZakladCizi.Name = "nm_ZakladCizi"
        Me.nm_ZakladCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZakladCizi.Size = New System.Drawing.Size(120, 20)
        Me.nm_ZakladCizi.TabIndex = 0
        '
        'lblMena_Cizi2
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi2.Appearance = Appearance3
        Me.lblMena_Cizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi2.Location = New System.Drawing.Point(297, 153)
        Me.lblMena_Cizi2.Name = "lblMena_Cizi2"
        Me.lblMena_Cizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi2.Size = New System.Drawing.Size(30, 18)
        Me.lblMena_Cizi2.TabIndex = 54
        Me.lblMena_Cizi2.Text = "---"
        '
        'lblMena_Cizi1
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi1.Appearance = Appearance2
        Me.lblMena_Cizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi1.Location = New System.Drawing.Point(297, 131)
        Me.lblMena_Cizi1.Name = "lblMena_Cizi1"
        Me.lblMena_Cizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi1.Size = New System.Drawing.Size(30, 18)
        Me.lblMena_Cizi1.TabIndex = 53
        Me.lblMena_Cizi1.Text = "---"
        '
        'nm_DanCizi
        '
        Me.nm_DanCizi.AutoSize = False
        Me.nm_DanCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_DanCizi.FormatString = "## ### ##0.000"
        Me.nm_DanCizi.Location = New System.Drawing.Point(171, 153)
        Me.nm_DanCizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nm_DanCizi.Name = "nm_DanCizi"
        Me.nm_DanCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DanCizi.Size = New System.Drawing.Size(120, 20)
        Me.nm_DanCizi.TabIndex = 1
        '
        'nm_Zaklad
        '
        Me.nm_Zaklad.AutoSize = False
        Me.nm_Zaklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Zaklad.FormatString = "## ### ##0.00"
        Me.nm_Zaklad.Location = New System.Drawing.Point(344, 131)
        Me.nm_Zaklad.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Zaklad.Name = "nm_Zaklad"
        Me.nm_Zaklad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Zaklad.Size = New System.Drawing.Size(120, 20)
        Me.nm_Zaklad.TabIndex = 2
        '
        'lblMena_2
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance1
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(476, 153)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(30, 18)
        Me.lblMena_2.TabIndex = 50
        Me.lblMena_2.Text = "---"
        '
        'lblMena_1
        '
        Appearance101.TextHAlignAsString = "Left"
        Appearance101.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance101
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(476, 131)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(30, 18)
        Me.lblMena_1.TabIndex = 48
        Me.lblMena_1.Text = "---"
        '
        'lblCenaCelkem
        '
        Appearance103.FontData.Name = "Tahoma"
        Appearance103.TextHAlignAsString = "Right"
        Appearance103.TextVAlignAsString = "Middle"
        Me.lblCenaCelkem.Appearance = Appearance103
        Me.lblCenaCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaCelkem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaCelkem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaCelkem.Location = New System.Drawing.Point(11, 153)
        Me.lblCenaCelkem.Name = "lblCenaCelkem"
        Me.lblCenaCelkem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaCelkem.Size = New System.Drawing.Size(154, 20)
        Me.lblCenaCelkem.TabIndex = 39
        Me.lblCenaCelkem.Tag = "<LS:788#>"
        Me.lblCenaCelkem.Text = "DPH :"
        '
        'lblCenaMJ
        '
        Appearance105.FontData.Name = "Tahoma"
        Appearance105.TextHAlignAsString = "Right"
        Appearance105.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance105
        Me.lblCenaMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenaMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCenaMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCenaMJ.Location = New System.Drawing.Point(11, 131)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCenaMJ.Size = New System.Drawing.Size(154, 20)
        Me.lblCenaMJ.TabIndex = 37
        Me.lblCenaMJ.Tag = "<LS:787#>"
        Me.lblCenaMJ.Text = "Základ daně :"
        '
        'nm_Dan
        '
        Me.nm_Dan.AutoSize = False
        Me.nm_Dan.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Dan.FormatString = "## ### ##0.00"
        Me.nm_Dan.Location = New System.Drawing.Point(344, 153)
        Me.nm_Dan.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Dan.Name = "nm_Dan"
        Me.nm_Dan.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Dan.Size = New System.Drawing.Size(120, 20)
        Me.nm_Dan.TabIndex = 3
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(466, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:799#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(388, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:798#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance131.Image"), Object)
        Me.BtnPredkontace.Appearance = Appearance6
        Me.BtnPredkontace.Location = New System.Drawing.Point(12, 9)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(98, 25)
        Me.BtnPredkontace.TabIndex = 353
        Me.BtnPredkontace.Tag = "<LS:796#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance104.Image = CType(resources.GetObject("Appearance132.Image"), Object)
        Me.BtnCleneniDPH.Appearance = Appearance104
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(116, 9)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(98, 25)
        Me.BtnCleneniDPH.TabIndex = 371
        Me.BtnCleneniDPH.Tag = "<LS:797#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'Polozka_Korekce_Fill_Panel
        '
        Me.Polozka_Korekce_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_Celkem_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_Celkem)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_BezDPH_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_DPH_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_BezDPH)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPred_DPH)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel7)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel10)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel12)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_Celkem_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_Celkem)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_BezDPH_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_DPH_Cizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_BezDPH)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nmPo_DPH)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel34)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel33)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel32)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel31)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_8)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_7)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_6)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel23)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi8)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel26)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi7)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.UltraLabel29)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi6)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_3)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_4)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_5)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi5)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi4)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi3)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nm_ZakladCizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.optZaokrouhleni)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi2)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.optKorekce)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_Cizi1)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nm_DanCizi)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nm_Zaklad)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_2)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblMena_1)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblCenaCelkem)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.lblCenaMJ)
        Me.Polozka_Korekce_Fill_Panel.Controls.Add(Me.nm_Dan)
        Me.Polozka_Korekce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Polozka_Korekce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Polozka_Korekce_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Polozka_Korekce_Fill_Panel.Name = "Polozka_Korekce_Fill_Panel"
        Me.Polozka_Korekce_Fill_Panel.Size = New System.Drawing.Size(549, 385)
        Me.Polozka_Korekce_Fill_Panel.TabIndex = 0
        '
        'UltraLabel34
        '
        Appearance130.BackColor = System.Drawing.Color.Silver
        Appearance130.BorderColor = System.Drawing.Color.DarkGray
        Appearance130.FontData.BoldAsString = "True"
        Appearance130.FontData.Name = "Tahoma"
        Appearance130.ForeColor = System.Drawing.Color.White
        Appearance130.TextHAlignAsString = "Left"
        Appearance130.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance130
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel34.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel34.Location = New System.Drawing.Point(171, 14)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel34.Size = New System.Drawing.Size(293, 20)
        Me.UltraLabel34.TabIndex = 407
        Me.UltraLabel34.Tag = "<LS:782#>"
        Me.UltraLabel34.Text = "Před korekcí:"
        '
        'UltraLabel33
        '
        Appearance151.BackColor = System.Drawing.Color.Silver
        Appearance151.BorderColor = System.Drawing.Color.DarkGray
        Appearance151.FontData.BoldAsString = "True"
        Appearance151.FontData.Name = "Tahoma"
        Appearance151.ForeColor = System.Drawing.Color.White
        Appearance151.TextHAlignAsString = "Left"
        Appearance151.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance151
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel33.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel33.Location = New System.Drawing.Point(171, 109)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel33.Size = New System.Drawing.Size(293, 20)
        Me.UltraLabel33.TabIndex = 406
        Me.UltraLabel33.Tag = "<LS:786#>"
        Me.UltraLabel33.Text = "Korekce:"
        '
        'UltraLabel32
        '
        Appearance140.BackColor = System.Drawing.Color.Silver
        Appearance140.BorderColor = System.Drawing.Color.DarkGray
        Appearance140.FontData.BoldAsString = "True"
        Appearance140.FontData.Name = "Tahoma"
        Appearance140.ForeColor = System.Drawing.Color.White
        Appearance140.TextHAlignAsString = "Left"
        Appearance140.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance140
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel32.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel32.Location = New System.Drawing.Point(171, 183)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel32.Size = New System.Drawing.Size(293, 20)
        Me.UltraLabel32.TabIndex = 405
        Me.UltraLabel32.Tag = "<LS:789#>"
        Me.UltraLabel32.Text = "Po korekci:"
        '
        'UltraLabel31
        '
        Appearance149.FontData.Name = "Tahoma"
        Appearance149.TextHAlignAsString = "Right"
        Appearance149.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance149
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel31.Location = New System.Drawing.Point(11, 286)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel31.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel31.TabIndex = 404
        Me.UltraLabel31.Tag = "<LS:793#>"
        Me.UltraLabel31.Text = "Poznámka :"
        '
        'lblMena_8
        '
        Appearance159.FontData.Name = "Tahoma"
        Appearance159.TextHAlignAsString = "Left"
        Appearance159.TextVAlignAsString = "Middle"
        Me.lblMena_8.Appearance = Appearance159
        Me.lblMena_8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_8.Location = New System.Drawing.Point(476, 249)
        Me.lblMena_8.Name = "lblMena_8"
        Me.lblMena_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_8.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_8.TabIndex = 402
        Me.lblMena_8.Text = "---"
        '
        'lblMena_7
        '
        Appearance139.FontData.Name = "Tahoma"
        Appearance139.TextHAlignAsString = "Left"
        Appearance139.TextVAlignAsString = "Middle"
        Me.lblMena_7.Appearance = Appearance139
        Me.lblMena_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_7.Location = New System.Drawing.Point(476, 227)
        Me.lblMena_7.Name = "lblMena_7"
        Me.lblMena_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_7.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_7.TabIndex = 400
        Me.lblMena_7.Text = "---"
        '
        'lblMena_6
        '
        Appearance129.FontData.Name = "Tahoma"
        Appearance129.TextHAlignAsString = "Left"
        Appearance129.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance129
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(476, 205)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_6.TabIndex = 398
        Me.lblMena_6.Text = "---"
        '
        'UltraLabel23
        '
        Appearance121.FontData.Name = "Tahoma"
        Appearance121.TextHAlignAsString = "Right"
        Appearance121.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance121
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel23.Location = New System.Drawing.Point(11, 249)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel23.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel23.TabIndex = 395
        Me.UltraLabel23.Tag = "<LS:792#>"
        Me.UltraLabel23.Text = "Včetně DPH :"
        '
        'lblMena_Cizi8
        '
        Appearance120.FontData.Name = "Tahoma"
        Appearance120.TextHAlignAsString = "Left"
        Appearance120.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi8.Appearance = Appearance120
        Me.lblMena_Cizi8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi8.Location = New System.Drawing.Point(297, 249)
        Me.lblMena_Cizi8.Name = "lblMena_Cizi8"
        Me.lblMena_Cizi8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi8.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_Cizi8.TabIndex = 396
        Me.lblMena_Cizi8.Text = "---"
        '
        'UltraLabel26
        '
        Appearance119.FontData.Name = "Tahoma"
        Appearance119.TextHAlignAsString = "Right"
        Appearance119.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance119
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel26.Location = New System.Drawing.Point(11, 227)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel26.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel26.TabIndex = 392
        Me.UltraLabel26.Tag = "<LS:791#>"
        Me.UltraLabel26.Text = "DPH :"
        '
        'lblMena_Cizi7
        '
        Appearance107.FontData.Name = "Tahoma"
        Appearance107.TextHAlignAsString = "Left"
        Appearance107.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi7.Appearance = Appearance107
        Me.lblMena_Cizi7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi7.Location = New System.Drawing.Point(297, 225)
        Me.lblMena_Cizi7.Name = "lblMena_Cizi7"
        Me.lblMena_Cizi7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi7.Size = New System.Drawing.Size(35, 22)
        Me.lblMena_Cizi7.TabIndex = 393
        Me.lblMena_Cizi7.Text = "---"
        '
        'UltraLabel29
        '
        Appearance100.FontData.Name = "Tahoma"
        Appearance100.TextHAlignAsString = "Right"
        Appearance100.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance100
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel29.Location = New System.Drawing.Point(11, 205)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel29.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel29.TabIndex = 389
        Me.UltraLabel29.Tag = "<LS:790#>"
        Me.UltraLabel29.Text = "Bez DPH :"
        '
        'lblMena_Cizi6
        '
        Appearance99.FontData.Name = "Tahoma"
        Appearance99.TextHAlignAsString = "Left"
        Appearance99.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi6.Appearance = Appearance99
        Me.lblMena_Cizi6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi6.Location = New System.Drawing.Point(297, 205)
        Me.lblMena_Cizi6.Name = "lblMena_Cizi6"
        Me.lblMena_Cizi6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi6.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_Cizi6.TabIndex = 390
        Me.lblMena_Cizi6.Text = "---"
        '
        'lblMena_3
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance4
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(476, 80)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_3.TabIndex = 387
        Me.lblMena_3.Text = "---"
        '
        'lblMena_4
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance5
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(476, 58)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_4.TabIndex = 385
        Me.lblMena_4.Text = "---"
        '
        'lblMena_5
        '
        Appearance106.FontData.Name = "Tahoma"
        Appearance106.TextHAlignAsString = "Left"
        Appearance106.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance106
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(476, 36)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_5.TabIndex = 383
        Me.lblMena_5.Text = "---"
        '
        'lblMena_Cizi5
        '
        Appearance108.FontData.Name = "Tahoma"
        Appearance108.TextHAlignAsString = "Left"
        Appearance108.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi5.Appearance = Appearance108
        Me.lblMena_Cizi5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi5.Location = New System.Drawing.Point(297, 80)
        Me.lblMena_Cizi5.Name = "lblMena_Cizi5"
        Me.lblMena_Cizi5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi5.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_Cizi5.TabIndex = 381
        Me.lblMena_Cizi5.Text = "---"
        '
        'lblMena_Cizi4
        '
        Appearance109.FontData.Name = "Tahoma"
        Appearance109.TextHAlignAsString = "Left"
        Appearance109.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi4.Appearance = Appearance109
        Me.lblMena_Cizi4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi4.Location = New System.Drawing.Point(297, 58)
        Me.lblMena_Cizi4.Name = "lblMena_Cizi4"
        Me.lblMena_Cizi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi4.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_Cizi4.TabIndex = 378
        Me.lblMena_Cizi4.Text = "---"
        '
        'lblMena_Cizi3
        '
        Appearance131.FontData.Name = "Tahoma"
        Appearance131.TextHAlignAsString = "Left"
        Appearance131.TextVAlignAsString = "Middle"
        Me.lblMena_Cizi3.Appearance = Appearance131
        Me.lblMena_Cizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_Cizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_Cizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_Cizi3.Location = New System.Drawing.Point(297, 36)
        Me.lblMena_Cizi3.Name = "lblMena_Cizi3"
        Me.lblMena_Cizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_Cizi3.Size = New System.Drawing.Size(35, 20)
        Me.lblMena_Cizi3.TabIndex = 375
        Me.lblMena_Cizi3.Text = "---"
        '
        'optZaokrouhleni
        '
        Me.optZaokrouhleni.Location = New System.Drawing.Point(171, 339)
        Me.optZaokrouhleni.Name = "optZaokrouhleni"
        Me.optZaokrouhleni.Size = New System.Drawing.Size(293, 21)
        Me.optZaokrouhleni.TabIndex = 373
        Me.optZaokrouhleni.Tag = "<LS:795#>"
        Me.optZaokrouhleni.Text = "Zaokrouhlení (nevstupuje do DP ani DPH)"
        Me.optZaokrouhleni.UseVisualStyleBackColor = True
        '
        'optKorekce
        '
        Me.optKorekce.Checked = True
        Me.optKorekce.Location = New System.Drawing.Point(171, 312)
        Me.optKorekce.Name = "optKorekce"
        Me.optKorekce.Size = New System.Drawing.Size(293, 21)
        Me.optKorekce.TabIndex = 372
        Me.optKorekce.TabStop = True
        Me.optKorekce.Tag = "<LS:794#>"
        Me.optKorekce.Text = "Korekce (vstupuje do DP a DPH)"
        Me.optKorekce.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.BtnPredkontace)
        Me.Panel1.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 407)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 44)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance110.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance110.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel2.Appearance = Appearance110
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(549, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Information
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(549, 22)
        Me.InfoLabel1.TabIndex = 371
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'nmPo_BezDPH_Cizi
        '
        Me.nmPo_BezDPH_Cizi.AutoSize = False
        Me.nmPo_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_BezDPH_Cizi.FormatString = "## ### ##0.000"
        Me.nmPo_BezDPH_Cizi.Location = New System.Drawing.Point(171, 205)
        Me.nmPo_BezDPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPo_BezDPH_Cizi.Name = "nmPo_BezDPH_Cizi"
        Me.nmPo_BezDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_BezDPH_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_BezDPH_Cizi.TabIndex = 408
        '
        'nmPo_DPH_Cizi
        '
        Me.nmPo_DPH_Cizi.AutoSize = False
        Me.nmPo_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_DPH_Cizi.FormatString = "## ### ##0.000"
        Me.nmPo_DPH_Cizi.Location = New System.Drawing.Point(171, 227)
        Me.nmPo_DPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPo_DPH_Cizi.Name = "nmPo_DPH_Cizi"
        Me.nmPo_DPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_DPH_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_DPH_Cizi.TabIndex = 409
        '
        'nmPo_BezDPH
        '
        Me.nmPo_BezDPH.AutoSize = False
        Me.nmPo_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_BezDPH.FormatString = "## ### ##0.00"
        Me.nmPo_BezDPH.Location = New System.Drawing.Point(344, 205)
        Me.nmPo_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nmPo_BezDPH.Name = "nmPo_BezDPH"
        Me.nmPo_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_BezDPH.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_BezDPH.TabIndex = 410
        '
        'nmPo_DPH
        '
        Me.nmPo_DPH.AutoSize = False
        Me.nmPo_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_DPH.FormatString = "## ### ##0.00"
        Me.nmPo_DPH.Location = New System.Drawing.Point(344, 227)
        Me.nmPo_DPH.MaskInput = "-nnnnnnnn.nn"
        Me.nmPo_DPH.Name = "nmPo_DPH"
        Me.nmPo_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_DPH.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_DPH.TabIndex = 411
        '
        'nmPo_Celkem_Cizi
        '
        Me.nmPo_Celkem_Cizi.AutoSize = False
        Me.nmPo_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nmPo_Celkem_Cizi.Location = New System.Drawing.Point(171, 249)
        Me.nmPo_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPo_Celkem_Cizi.Name = "nmPo_Celkem_Cizi"
        Me.nmPo_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_Celkem_Cizi.ReadOnly = True
        Me.nmPo_Celkem_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_Celkem_Cizi.TabIndex = 412
        '
        'nmPo_Celkem
        '
        Me.nmPo_Celkem.AutoSize = False
        Me.nmPo_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPo_Celkem.FormatString = "## ### ##0.00"
        Me.nmPo_Celkem.Location = New System.Drawing.Point(344, 249)
        Me.nmPo_Celkem.MaskInput = "-nnnnnnnn.nn"
        Me.nmPo_Celkem.Name = "nmPo_Celkem"
        Me.nmPo_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPo_Celkem.ReadOnly = True
        Me.nmPo_Celkem.Size = New System.Drawing.Size(120, 20)
        Me.nmPo_Celkem.TabIndex = 413
        '
        'nmPred_Celkem_Cizi
        '
        Me.nmPred_Celkem_Cizi.AutoSize = False
        Me.nmPred_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_Celkem_Cizi.FormatString = "## ### ##0.000"
        Me.nmPred_Celkem_Cizi.Location = New System.Drawing.Point(171, 80)
        Me.nmPred_Celkem_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPred_Celkem_Cizi.Name = "nmPred_Celkem_Cizi"
        Me.nmPred_Celkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_Celkem_Cizi.ReadOnly = True
        Me.nmPred_Celkem_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_Celkem_Cizi.TabIndex = 427
        '
        'nmPred_Celkem
        '
        Me.nmPred_Celkem.AutoSize = False
        Me.nmPred_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_Celkem.FormatString = "## ### ##0.00"
        Me.nmPred_Celkem.Location = New System.Drawing.Point(344, 80)
        Me.nmPred_Celkem.MaskInput = "-nnnnnnnn.nn"
        Me.nmPred_Celkem.Name = "nmPred_Celkem"
        Me.nmPred_Celkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_Celkem.ReadOnly = True
        Me.nmPred_Celkem.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_Celkem.TabIndex = 428
        '
        'nmPred_BezDPH_Cizi
        '
        Me.nmPred_BezDPH_Cizi.AutoSize = False
        Me.nmPred_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_BezDPH_Cizi.FormatString = "## ### ##0.000"
        Me.nmPred_BezDPH_Cizi.Location = New System.Drawing.Point(171, 36)
        Me.nmPred_BezDPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPred_BezDPH_Cizi.Name = "nmPred_BezDPH_Cizi"
        Me.nmPred_BezDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_BezDPH_Cizi.ReadOnly = True
        Me.nmPred_BezDPH_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_BezDPH_Cizi.TabIndex = 423
        '
        'nmPred_DPH_Cizi
        '
        Me.nmPred_DPH_Cizi.AutoSize = False
        Me.nmPred_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_DPH_Cizi.FormatString = "## ### ##0.000"
        Me.nmPred_DPH_Cizi.Location = New System.Drawing.Point(171, 58)
        Me.nmPred_DPH_Cizi.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPred_DPH_Cizi.Name = "nmPred_DPH_Cizi"
        Me.nmPred_DPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_DPH_Cizi.ReadOnly = True
        Me.nmPred_DPH_Cizi.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_DPH_Cizi.TabIndex = 424
        '
        'nmPred_BezDPH
        '
        Me.nmPred_BezDPH.AutoSize = False
        Me.nmPred_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_BezDPH.FormatString = "## ### ##0.00"
        Me.nmPred_BezDPH.Location = New System.Drawing.Point(344, 36)
        Me.nmPred_BezDPH.MaskInput = "-nnnnnnnn.nn"
        Me.nmPred_BezDPH.Name = "nmPred_BezDPH"
        Me.nmPred_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_BezDPH.ReadOnly = True
        Me.nmPred_BezDPH.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_BezDPH.TabIndex = 425
        '
        'nmPred_DPH
        '
        Me.nmPred_DPH.AutoSize = False
        Me.nmPred_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmPred_DPH.FormatString = "## ### ##0.00"
        Me.nmPred_DPH.Location = New System.Drawing.Point(344, 58)
        Me.nmPred_DPH.MaskInput = "-nnnnnnnn.nn"
        Me.nmPred_DPH.Name = "nmPred_DPH"
        Me.nmPred_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPred_DPH.ReadOnly = True
        Me.nmPred_DPH.Size = New System.Drawing.Size(120, 20)
        Me.nmPred_DPH.TabIndex = 426
        '
        'UltraLabel7
        '
        Appearance136.FontData.Name = "Tahoma"
        Appearance136.TextHAlignAsString = "Right"
        Appearance136.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance136
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(11, 80)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel7.TabIndex = 418
        Me.UltraLabel7.Tag = "<LS:792#>"
        Me.UltraLabel7.Text = "Včetně DPH :"
        '
        'UltraLabel10
        '
        Appearance137.FontData.Name = "Tahoma"
        Appearance137.TextHAlignAsString = "Right"
        Appearance137.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance137
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(11, 58)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel10.TabIndex = 416
        Me.UltraLabel10.Tag = "<LS:791#>"
        Me.UltraLabel10.Text = "DPH :"
        '
        'UltraLabel12
        '
        Appearance138.FontData.Name = "Tahoma"
        Appearance138.TextHAlignAsString = "Right"
        Appearance138.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance138
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(11, 36)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel12.TabIndex = 414
        Me.UltraLabel12.Tag = "<LS:790#>"
        Me.UltraLabel12.Text = "Bez DPH :"
        '
        'Polozka_Korekce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(549, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.Polozka_Korekce_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polozka_Korekce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:781#>"
        Me.Text = "Položka přijatého dokladu (Korekce)"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ZakladCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DanCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Dan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Polozka_Korekce_Fill_Panel.ResumeLayout(False)
        Me.Polozka_Korekce_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmPo_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPo_DPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPo_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPo_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPo_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPo_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_DPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPred_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Zaklad As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Dan As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_ZakladCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_DanCizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents Polozka_Korekce_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents UltraLabel34 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel33 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel32 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel31 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_8 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel23 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel26 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel29 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Friend WithEvents optZaokrouhleni As Ixleza.Controls.IStandardOption
    Friend WithEvents optKorekce As Ixleza.Controls.IStandardOption
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmPo_BezDPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPo_DPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPo_BezDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPo_DPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPo_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPo_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_BezDPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_DPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_BezDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPred_DPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
End Class
