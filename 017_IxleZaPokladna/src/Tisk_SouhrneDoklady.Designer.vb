<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_SouhrneDoklady
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_SouhrneDoklady))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnSeting4 = New Ixleza.Controls.IStandardButton
        Me.CboDokument4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkVydajovyDokladMEsic = New Ixleza.Controls.IStandardCheckBox
        Me.BtnSeting3 = New Ixleza.Controls.IStandardButton
        Me.CboDokument3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkPrijmovyDokladMesic = New Ixleza.Controls.IStandardCheckBox
        Me.CboUCTRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboUCTMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnSeting2 = New Ixleza.Controls.IStandardButton
        Me.CboDokument2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkVydajovyDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.ChkPrijmovyDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.BtnSeting = New Ixleza.Controls.IStandardButton
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.OptMesic = New Ixleza.Controls.IStandardOption
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.nm_Den = New System.Windows.Forms.NumericUpDown
        Me.OptDen = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.CboKvalita = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.CboZdrojPapiru = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Tisk_SouhrneDoklady_Fill_Panel = New System.Windows.Forms.Panel
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboDokument4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboUCTRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboUCTMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Den, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_SouhrneDoklady_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting4)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument4)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkVydajovyDokladMEsic)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting3)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument3)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkPrijmovyDokladMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.CboUCTRok)
        Me.UltraTabPageControl1.Controls.Add(Me.CboUCTMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting2)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument2)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkVydajovyDoklad)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkPrijmovyDoklad)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument)
        Me.UltraTabPageControl1.Controls.Add(Me.CboTiskarna)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kopie)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.OptMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Den)
        Me.UltraTabPageControl1.Controls.Add(Me.OptDen)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(608, 228)
        '
        'BtnSeting4
        '
        Me.BtnSeting4.Location = New System.Drawing.Point(530, 76)
        Me.BtnSeting4.Name = "BtnSeting4"
        Me.BtnSeting4.ShowOutline = False
        Me.BtnSeting4.Size = New System.Drawing.Size(74, 20)
        Me.BtnSeting4.TabIndex = 347
        Me.BtnSeting4.Tag = "<LS:194#>"
        Me.BtnSeting4.Text = "Nastavení"
        '
        'CboDokument4
        '
        Me.CboDokument4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument4.Location = New System.Drawing.Point(218, 76)
        Me.CboDokument4.Name = "CboDokument4"
        Me.CboDokument4.Size = New System.Drawing.Size(310, 19)
        Me.CboDokument4.TabIndex = 346
        Me.CboDokument4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkVydajovyDokladMEsic
        '
        Appearance49.TextHAlignAsString = "Right"
        Me.ChkVydajovyDokladMEsic.Appearance = Appearance49
        Me.ChkVydajovyDokladMEsic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVydajovyDokladMEsic.Checked = True
        Me.ChkVydajovyDokladMEsic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkVydajovyDokladMEsic.Location = New System.Drawing.Point(4, 76)
        Me.ChkVydajovyDokladMEsic.Name = "ChkVydajovyDokladMEsic"
        Me.ChkVydajovyDokladMEsic.Size = New System.Drawing.Size(210, 20)
        Me.ChkVydajovyDokladMEsic.TabIndex = 345
        Me.ChkVydajovyDokladMEsic.Tag = "<LS:184#>"
        Me.ChkVydajovyDokladMEsic.Text = "Souhrný výdajový doklad (měsíc) :"
        '
        'BtnSeting3
        '
        Me.BtnSeting3.Location = New System.Drawing.Point(530, 52)
        Me.BtnSeting3.Name = "BtnSeting3"
        Me.BtnSeting3.ShowOutline = False
        Me.BtnSeting3.Size = New System.Drawing.Size(74, 20)
        Me.BtnSeting3.TabIndex = 344
        Me.BtnSeting3.Tag = "<LS:193#>"
        Me.BtnSeting3.Text = "Nastavení"
        '
        'CboDokument3
        '
        Me.CboDokument3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument3.Location = New System.Drawing.Point(218, 52)
        Me.CboDokument3.Name = "CboDokument3"
        Me.CboDokument3.Size = New System.Drawing.Size(310, 19)
        Me.CboDokument3.TabIndex = 343
        Me.CboDokument3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkPrijmovyDokladMesic
        '
        Appearance48.TextHAlignAsString = "Right"
        Me.ChkPrijmovyDokladMesic.Appearance = Appearance48
        Me.ChkPrijmovyDokladMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPrijmovyDokladMesic.Checked = True
        Me.ChkPrijmovyDokladMesic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPrijmovyDokladMesic.Location = New System.Drawing.Point(4, 52)
        Me.ChkPrijmovyDokladMesic.Name = "ChkPrijmovyDokladMesic"
        Me.ChkPrijmovyDokladMesic.Size = New System.Drawing.Size(210, 20)
        Me.ChkPrijmovyDokladMesic.TabIndex = 342
        Me.ChkPrijmovyDokladMesic.Tag = "<LS:183#>"
        Me.ChkPrijmovyDokladMesic.Text = "Souhrný výdajový doklad (měsíc) :"
        '
        'CboUCTRok
        '
        Me.CboUCTRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboUCTRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboUCTRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboUCTRok.Location = New System.Drawing.Point(218, 100)
        Me.CboUCTRok.Name = "CboUCTRok"
        Me.CboUCTRok.Size = New System.Drawing.Size(74, 19)
        Me.CboUCTRok.TabIndex = 341
        Me.CboUCTRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboUCTMesic
        '
        Me.CboUCTMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboUCTMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboUCTMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboUCTMesic.Location = New System.Drawing.Point(218, 120)
        Me.CboUCTMesic.Name = "CboUCTMesic"
        Me.CboUCTMesic.Size = New System.Drawing.Size(196, 19)
        Me.CboUCTMesic.TabIndex = 340
        Me.CboUCTMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSeting2
        '
        Me.BtnSeting2.Location = New System.Drawing.Point(530, 28)
        Me.BtnSeting2.Name = "BtnSeting2"
        Me.BtnSeting2.ShowOutline = False
        Me.BtnSeting2.Size = New System.Drawing.Size(74, 20)
        Me.BtnSeting2.TabIndex = 339
        Me.BtnSeting2.Tag = "<LS:192#>"
        Me.BtnSeting2.Text = "Nastavení"
        '
        'CboDokument2
        '
        Me.CboDokument2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument2.Location = New System.Drawing.Point(218, 28)
        Me.CboDokument2.Name = "CboDokument2"
        Me.CboDokument2.Size = New System.Drawing.Size(310, 19)
        Me.CboDokument2.TabIndex = 338
        Me.CboDokument2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkVydajovyDoklad
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.ChkVydajovyDoklad.Appearance = Appearance47
        Me.ChkVydajovyDoklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVydajovyDoklad.Checked = True
        Me.ChkVydajovyDoklad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkVydajovyDoklad.Location = New System.Drawing.Point(4, 28)
        Me.ChkVydajovyDoklad.Name = "ChkVydajovyDoklad"
        Me.ChkVydajovyDoklad.Size = New System.Drawing.Size(210, 20)
        Me.ChkVydajovyDoklad.TabIndex = 337
        Me.ChkVydajovyDoklad.Tag = "<LS:182#>"
        Me.ChkVydajovyDoklad.Text = "Souhrný výdajový doklad :"
        '
        'ChkPrijmovyDoklad
        '
        Appearance46.TextHAlignAsString = "Right"
        Me.ChkPrijmovyDoklad.Appearance = Appearance46
        Me.ChkPrijmovyDoklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPrijmovyDoklad.Checked = True
        Me.ChkPrijmovyDoklad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPrijmovyDoklad.Location = New System.Drawing.Point(4, 4)
        Me.ChkPrijmovyDoklad.Name = "ChkPrijmovyDoklad"
        Me.ChkPrijmovyDoklad.Size = New System.Drawing.Size(210, 20)
        Me.ChkPrijmovyDoklad.TabIndex = 336
        Me.ChkPrijmovyDoklad.Tag = "<LS:181#>"
        Me.ChkPrijmovyDoklad.Text = "Souhrný příjmový doklad :"
        '
        'BtnSeting
        '
        Me.BtnSeting.Location = New System.Drawing.Point(530, 4)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(74, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:191#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(218, 4)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(310, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(218, 180)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(196, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance45.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance45
        Me.Label1.Location = New System.Drawing.Point(4, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:189#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance43
        Me.Label3.Location = New System.Drawing.Point(4, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:190#>"
        Me.Label3.Text = "Počet kopií :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(218, 202)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(74, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance44
        Me.Label2.Location = New System.Drawing.Point(4, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(212, 18)
        Me.Label2.TabIndex = 265
        Me.Label2.Tag = "<LS:185#>"
        Me.Label2.Text = "Účetní rok :"
        '
        'OptMesic
        '
        Me.OptMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptMesic.Location = New System.Drawing.Point(4, 162)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(212, 18)
        Me.OptMesic.TabIndex = 2
        Me.OptMesic.Tag = "<LS:188#>"
        Me.OptMesic.Text = "Celý měsíc"
        Me.OptMesic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance50
        Me.Label6.Location = New System.Drawing.Point(4, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(212, 18)
        Me.Label6.TabIndex = 266
        Me.Label6.Tag = "<LS:186#>"
        Me.Label6.Text = "Účetní měsíc :"
        '
        'nm_Den
        '
        Me.nm_Den.Location = New System.Drawing.Point(218, 142)
        Me.nm_Den.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nm_Den.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Den.Name = "nm_Den"
        Me.nm_Den.Size = New System.Drawing.Size(74, 20)
        Me.nm_Den.TabIndex = 3
        Me.nm_Den.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nm_Den.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'OptDen
        '
        Me.OptDen.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptDen.Checked = True
        Me.OptDen.Location = New System.Drawing.Point(4, 142)
        Me.OptDen.Name = "OptDen"
        Me.OptDen.Size = New System.Drawing.Size(212, 18)
        Me.OptDen.TabIndex = 1
        Me.OptDen.TabStop = True
        Me.OptDen.Tag = "<LS:187#>"
        Me.OptDen.Text = "Pouze den "
        Me.OptDen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Label5)
        Me.UltraTabPageControl2.Controls.Add(Me.CboKvalita)
        Me.UltraTabPageControl2.Controls.Add(Me.Label4)
        Me.UltraTabPageControl2.Controls.Add(Me.CboZdrojPapiru)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(608, 228)
        '
        'Label5
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance52
        Me.Label5.Location = New System.Drawing.Point(8, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "<LS:196#>"
        Me.Label5.Text = "Zdroj papíru :"
        '
        'CboKvalita
        '
        Me.CboKvalita.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKvalita.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboKvalita.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKvalita.Location = New System.Drawing.Point(142, 4)
        Me.CboKvalita.Name = "CboKvalita"
        Me.CboKvalita.Size = New System.Drawing.Size(270, 19)
        Me.CboKvalita.TabIndex = 252
        Me.CboKvalita.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Appearance51.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance51
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:195#>"
        Me.Label4.Text = "Kvalita :"
        '
        'CboZdrojPapiru
        '
        Me.CboZdrojPapiru.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZdrojPapiru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboZdrojPapiru.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZdrojPapiru.Location = New System.Drawing.Point(142, 26)
        Me.CboZdrojPapiru.Name = "CboZdrojPapiru"
        Me.CboZdrojPapiru.Size = New System.Drawing.Size(268, 19)
        Me.CboZdrojPapiru.TabIndex = 253
        Me.CboZdrojPapiru.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(534, 276)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:199#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance1
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(442, 276)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:198#>"
        Me.BtnTisk.Text = "Start"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance2
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(10, 274)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(86, 28)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:197#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(612, 254)
        Me.UltraTabControl1.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Možnosti"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Nastavení"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(608, 228)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'Tisk_SouhrneDoklady_Fill_Panel
        '
        Me.Tisk_SouhrneDoklady_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Tisk_SouhrneDoklady_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_SouhrneDoklady_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_SouhrneDoklady_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_SouhrneDoklady_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_SouhrneDoklady_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_SouhrneDoklady_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Tisk_SouhrneDoklady_Fill_Panel.Name = "Tisk_SouhrneDoklady_Fill_Panel"
        Me.Tisk_SouhrneDoklady_Fill_Panel.Size = New System.Drawing.Size(630, 313)
        Me.Tisk_SouhrneDoklady_Fill_Panel.TabIndex = 0
        '
        '_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left
        '
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.Name = "_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left"
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 313)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right
        '
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(634, 24)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.Name = "_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right"
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 313)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top
        '
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.Name = "_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top"
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(638, 24)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom
        '
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 337)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.Name = "_Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom"
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(638, 4)
        Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Tisk_SouhrneDoklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(638, 341)
        Me.Controls.Add(Me.Tisk_SouhrneDoklady_Fill_Panel)
        Me.Controls.Add(Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_SouhrneDoklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:180#>"
        Me.Text = "Tisk souhrných pokladních dokladů"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboDokument4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboUCTRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboUCTMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Den, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_SouhrneDoklady_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboKvalita As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboZdrojPapiru As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Den As System.Windows.Forms.NumericUpDown
    Friend WithEvents OptDen As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents CboDokument2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnSeting2 As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkPrijmovyDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkVydajovyDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents CboUCTMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboUCTRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnSeting3 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDokument3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkPrijmovyDokladMesic As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboDokument4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkVydajovyDokladMEsic As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Tisk_SouhrneDoklady_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Tisk_SouhrneDoklady_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_SouhrneDoklady_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_SouhrneDoklady_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_SouhrneDoklady_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnSeting4 As Ixleza.Controls.IStandardButton
End Class
