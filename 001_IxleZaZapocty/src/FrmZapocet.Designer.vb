<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZapocet
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents DT_OdeslaniZapoctu As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents DT_PrijetiZapoctu As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents FrmZapocet_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CtlLevelLock1 As Core.ctlLevelLock
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents LblMenaCizi As Ixleza.Controls.ILabel
    Friend WithEvents LblCastka2 As Ixleza.Controls.ILabel
    Friend WithEvents LblCelkemCizi As Ixleza.Controls.ILabel
    Friend WithEvents LblCastka1 As Ixleza.Controls.ILabel
    Friend WithEvents Synaptic_Zapocty_Doklady1 As Synaptic_Zapocty_Doklady
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Synaptic_Zapocty_Doklady2 As Synaptic_Zapocty_Doklady
    Friend WithEvents LblPredpisInfo As Ixleza.Controls.ILabel
    Friend WithEvents Panel255 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkInterniZapocet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnBottom As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents Panel355 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Public WithEvents lblMenaCizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi1 As Ixleza.Controls.ILabel
    Friend WithEvents LblCastkaCizi2 As Ixleza.Controls.ILabel
    Friend WithEvents LblCastkaCizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents btnKurz As Ixleza.Controls.NButton
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents MenuSplitterH3 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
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
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Zapocty_Doklady2 = New Synaptic_Zapocty_Doklady
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Zapocty_Doklady1 = New Synaptic_Zapocty_Doklady
        Me.LblPredpisInfo = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblMenaCizi = New Ixleza.Controls.ILabel
        Me.LblCastka2 = New Ixleza.Controls.ILabel
        Me.LblCelkemCizi = New Ixleza.Controls.ILabel
        Me.LblCastka1 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.LblStredisko = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.DT_OdeslaniZapoctu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DT_PrijetiZapoctu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.chkInterniZapocet = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FrmZapocet_Fill_Panel = New System.Windows.Forms.Panel
        Me.pnBottom = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV
        Me.Panel355 = New System.Windows.Forms.Panel
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblKurz = New Ixleza.Controls.ILabel
        Me.NButton2 = New Ixleza.Controls.NButton(Me.components)
        Me.btnKurz = New Ixleza.Controls.NButton(Me.components)
        Me.lblMenaCizi2 = New Ixleza.Controls.ILabel
        Me.lblMenaCizi1 = New Ixleza.Controls.ILabel
        Me.LblCastkaCizi2 = New Ixleza.Controls.ILabel
        Me.LblCastkaCizi1 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.CtlLevelLock1 = New Core.ctlLevelLock
        Me.Panel255 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_OdeslaniZapoctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_PrijetiZapoctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInterniZapocet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmZapocet_Fill_Panel.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel355.SuspendLayout()
        Me.Panel255.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Synaptic_Zapocty_Doklady2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(593, 233)
        '
        'Synaptic_Zapocty_Doklady2
        '
        Me.Synaptic_Zapocty_Doklady2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Zapocty_Doklady2.iLocked = False
        Me.Synaptic_Zapocty_Doklady2.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Zapocty_Doklady2.Name = "Synaptic_Zapocty_Doklady2"
        Me.Synaptic_Zapocty_Doklady2.Size = New System.Drawing.Size(593, 233)
        Me.Synaptic_Zapocty_Doklady2.TabIndex = 325
        Me.Synaptic_Zapocty_Doklady2.TypZobrzaeni = Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Vydane
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Zapocty_Doklady1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(593, 233)
        '
        'Synaptic_Zapocty_Doklady1
        '
        Me.Synaptic_Zapocty_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Zapocty_Doklady1.iLocked = False
        Me.Synaptic_Zapocty_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Zapocty_Doklady1.Name = "Synaptic_Zapocty_Doklady1"
        Me.Synaptic_Zapocty_Doklady1.Size = New System.Drawing.Size(593, 233)
        Me.Synaptic_Zapocty_Doklady1.TabIndex = 324
        Me.Synaptic_Zapocty_Doklady1.TypZobrzaeni = Core.NETCore.Doklady.Ostatni.Enums.TypDkl.Prijate
        '
        'LblPredpisInfo
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblPredpisInfo.Appearance = Appearance1
        Me.LblPredpisInfo.AutoTranslate = True
        Me.LblPredpisInfo.Location = New System.Drawing.Point(5, 235)
        Me.LblPredpisInfo.Name = "LblPredpisInfo"
        Me.LblPredpisInfo.Size = New System.Drawing.Size(142, 28)
        Me.LblPredpisInfo.TabIndex = 317
        Me.LblPredpisInfo.Tag = ""
        Me.LblPredpisInfo.Text = "Celková částka k úhradě:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance2
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(0, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 18)
        Me.Label4.TabIndex = 327
        Me.Label4.Tag = ""
        Me.Label4.Text = "Máme uhradit zákazníkovi:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(0, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 18)
        Me.Label1.TabIndex = 330
        Me.Label1.Tag = ""
        Me.Label1.Text = "Má zákazník uhradit nám:"
        '
        'LblMenaCizi
        '
        Me.LblMenaCizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblMenaCizi.Appearance = Appearance4
        Me.LblMenaCizi.AutoTranslate = False
        Me.LblMenaCizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaCizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMenaCizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMenaCizi.Location = New System.Drawing.Point(265, 235)
        Me.LblMenaCizi.Name = "LblMenaCizi"
        Me.LblMenaCizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMenaCizi.Size = New System.Drawing.Size(30, 28)
        Me.LblMenaCizi.TabIndex = 327
        Me.LblMenaCizi.Text = "---"
        '
        'LblCastka2
        '
        Me.LblCastka2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblCastka2.Appearance = Appearance5
        Me.LblCastka2.AutoTranslate = False
        Me.LblCastka2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCastka2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCastka2.ForeColor = System.Drawing.Color.Black
        Me.LblCastka2.Location = New System.Drawing.Point(147, 148)
        Me.LblCastka2.Name = "LblCastka2"
        Me.LblCastka2.Size = New System.Drawing.Size(115, 18)
        Me.LblCastka2.TabIndex = 328
        Me.LblCastka2.Text = "0 000.00"
        '
        'LblCelkemCizi
        '
        Me.LblCelkemCizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.FontData.SizeInPoints = 14.0!
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCelkemCizi.Appearance = Appearance6
        Me.LblCelkemCizi.AutoTranslate = False
        Me.LblCelkemCizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCelkemCizi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCelkemCizi.ForeColor = System.Drawing.Color.Black
        Me.LblCelkemCizi.Location = New System.Drawing.Point(147, 235)
        Me.LblCelkemCizi.Name = "LblCelkemCizi"
        Me.LblCelkemCizi.Size = New System.Drawing.Size(115, 28)
        Me.LblCelkemCizi.TabIndex = 328
        Me.LblCelkemCizi.Text = "0,00"
        '
        'LblCastka1
        '
        Me.LblCastka1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblCastka1.Appearance = Appearance7
        Me.LblCastka1.AutoTranslate = False
        Me.LblCastka1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCastka1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCastka1.ForeColor = System.Drawing.Color.Black
        Me.LblCastka1.Location = New System.Drawing.Point(147, 128)
        Me.LblCastka1.Name = "LblCastka1"
        Me.LblCastka1.Size = New System.Drawing.Size(115, 18)
        Me.LblCastka1.TabIndex = 0
        Me.LblCastka1.Text = "0 000.00"
        '
        'CboFormaUhrady
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance8
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(648, 111)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(381, 19)
        Me.CboFormaUhrady.TabIndex = 313
        '
        'DT_Vystaveni
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance9
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Vystaveni.DateButtons.Add(DateButton1)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(648, 67)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 303
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Splatnost
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance10
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Splatnost.DateButtons.Add(DateButton2)
        Me.DT_Splatnost.Location = New System.Drawing.Point(744, 67)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(94, 21)
        Me.DT_Splatnost.TabIndex = 309
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'LblCislo
        '
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance11
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(648, 10)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.25!
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance12
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(649, 30)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(310, 17)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'LblStredisko
        '
        Me.LblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 8.25!
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Me.LblStredisko.Appearance = Appearance13
        Me.LblStredisko.AutoTranslate = False
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.LblStredisko.Location = New System.Drawing.Point(823, 11)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(137, 17)
        Me.LblStredisko.TabIndex = 324
        Me.LblStredisko.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(746, 10)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:5#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel8
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance15
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(484, 28)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(162, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Vystavil:"
        '
        'UltraLabel5
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance16
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(746, 50)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel5.TabIndex = 320
        Me.UltraLabel5.Tag = "<LS:7#>"
        Me.UltraLabel5.Text = "Splatnost"
        '
        'UltraLabel4
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(648, 50)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:6#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance18
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(963, 89)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnRight
        Me.nm_Rok.TabIndex = 315
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance19
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(484, 10)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(162, 17)
        Me.UltraLabel10.TabIndex = 13
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Číslo zápočtu:"
        '
        'UltraLabel11
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance20
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(887, 90)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(75, 19)
        Me.UltraLabel11.TabIndex = 318
        Me.UltraLabel11.Tag = "<LS:29#>"
        Me.UltraLabel11.Text = "Účetní rok :"
        '
        'UltraLabel12
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance21
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(484, 90)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(162, 19)
        Me.UltraLabel12.TabIndex = 317
        Me.UltraLabel12.Tag = ""
        Me.UltraLabel12.Text = "Účetní měsíc:"
        '
        'CboMesic
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance22
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(648, 90)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(190, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance23
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(484, 111)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(162, 20)
        Me.UltraLabel13.TabIndex = 288
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Forma úhrady:"
        '
        'UltraLabel14
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance24
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(484, 67)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(162, 21)
        Me.UltraLabel14.TabIndex = 111
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Datum:"
        '
        'Label9
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance25
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(744, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(196, 20)
        Me.Label9.TabIndex = 295
        Me.Label9.Tag = "<LS:26#>"
        Me.Label9.Text = "Datum přijetí potvrzeného zápočtu :"
        '
        'Label10
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance26
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(484, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(162, 20)
        Me.Label10.TabIndex = 293
        Me.Label10.Tag = ""
        Me.Label10.Text = "Datum odeslání zákazníkovi:"
        '
        'DT_OdeslaniZapoctu
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.DT_OdeslaniZapoctu.Appearance = Appearance27
        Me.DT_OdeslaniZapoctu.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.DT_OdeslaniZapoctu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_OdeslaniZapoctu.DateButtons.Add(DateButton3)
        Me.DT_OdeslaniZapoctu.DateButtons.Add(DateButton4)
        Me.DT_OdeslaniZapoctu.Location = New System.Drawing.Point(648, 132)
        Me.DT_OdeslaniZapoctu.Name = "DT_OdeslaniZapoctu"
        Me.DT_OdeslaniZapoctu.NonAutoSizeHeight = 23
        Me.DT_OdeslaniZapoctu.NullDateLabel = ""
        Me.DT_OdeslaniZapoctu.Size = New System.Drawing.Size(87, 21)
        Me.DT_OdeslaniZapoctu.TabIndex = 292
        Me.DT_OdeslaniZapoctu.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_PrijetiZapoctu
        '
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.DT_PrijetiZapoctu.Appearance = Appearance28
        Me.DT_PrijetiZapoctu.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.DT_PrijetiZapoctu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_PrijetiZapoctu.DateButtons.Add(DateButton5)
        Me.DT_PrijetiZapoctu.DateButtons.Add(DateButton6)
        Me.DT_PrijetiZapoctu.Location = New System.Drawing.Point(942, 132)
        Me.DT_PrijetiZapoctu.Name = "DT_PrijetiZapoctu"
        Me.DT_PrijetiZapoctu.NonAutoSizeHeight = 23
        Me.DT_PrijetiZapoctu.NullDateLabel = ""
        Me.DT_PrijetiZapoctu.Size = New System.Drawing.Size(87, 21)
        Me.DT_PrijetiZapoctu.TabIndex = 294
        Me.DT_PrijetiZapoctu.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.TxtPoznamka.Location = New System.Drawing.Point(112, 114)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(349, 39)
        Me.TxtPoznamka.TabIndex = 311
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkInterniZapocet
        '
        Me.chkInterniZapocet.AutoTranslate = True
        Me.chkInterniZapocet.Location = New System.Drawing.Point(841, 67)
        Me.chkInterniZapocet.Name = "chkInterniZapocet"
        Me.chkInterniZapocet.Size = New System.Drawing.Size(188, 20)
        Me.chkInterniZapocet.TabIndex = 326
        Me.chkInterniZapocet.Tag = "<LS:120#>"
        Me.chkInterniZapocet.Text = "Jednostranný (interní) zápočet"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(964, 263)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(814, 288)
        '
        'FrmZapocet_Fill_Panel
        '
        Me.FrmZapocet_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmZapocet_Fill_Panel.Controls.Add(Me.pnBottom)
        Me.FrmZapocet_Fill_Panel.Controls.Add(Me.MenuSplitterV1)
        Me.FrmZapocet_Fill_Panel.Controls.Add(Me.Panel355)
        Me.FrmZapocet_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmZapocet_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmZapocet_Fill_Panel.Location = New System.Drawing.Point(0, 235)
        Me.FrmZapocet_Fill_Panel.Name = "FrmZapocet_Fill_Panel"
        Me.FrmZapocet_Fill_Panel.Size = New System.Drawing.Size(1041, 278)
        Me.FrmZapocet_Fill_Panel.TabIndex = 0
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.tbPhones_Customer)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnBottom.Location = New System.Drawing.Point(0, 0)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Padding = New System.Windows.Forms.Padding(5)
        Me.pnBottom.Size = New System.Drawing.Size(605, 278)
        Me.pnBottom.TabIndex = 421
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyBottomFinish
        Appearance29.BorderColor = System.Drawing.Color.DarkGray
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance30
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance31.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance31
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(595, 268)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExcelXP
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance32
        Me.tbPhones_Customer.TabIndex = 419
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Appearance33.Image = My.Resources.Resources.Plus_16
        UltraTab3.Appearance = Appearance33
        UltraTab3.Key = "Manager"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Pohledávky"
        Appearance34.Image = My.Resources.Resources.minus_16
        UltraTab4.Appearance = Appearance34
        UltraTab4.Key = "HomePage"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "Závazky"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(593, 233)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(605, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 278)
        Me.MenuSplitterV1.TabIndex = 420
        '
        'Panel355
        '
        Me.Panel355.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel355.Controls.Add(Me.MenuSplitterH3)
        Me.Panel355.Controls.Add(Me.MenuSplitterH2)
        Me.Panel355.Controls.Add(Me.UltraLabel2)
        Me.Panel355.Controls.Add(Me.lblKurz)
        Me.Panel355.Controls.Add(Me.NButton2)
        Me.Panel355.Controls.Add(Me.btnKurz)
        Me.Panel355.Controls.Add(Me.lblMenaCizi2)
        Me.Panel355.Controls.Add(Me.lblMenaCizi1)
        Me.Panel355.Controls.Add(Me.LblCastkaCizi2)
        Me.Panel355.Controls.Add(Me.LblCastkaCizi1)
        Me.Panel355.Controls.Add(Me.lblMena2)
        Me.Panel355.Controls.Add(Me.lblMena1)
        Me.Panel355.Controls.Add(Me.CtlLevelLock1)
        Me.Panel355.Controls.Add(Me.LblPredpisInfo)
        Me.Panel355.Controls.Add(Me.Label4)
        Me.Panel355.Controls.Add(Me.Label1)
        Me.Panel355.Controls.Add(Me.LblMenaCizi)
        Me.Panel355.Controls.Add(Me.LblCastka2)
        Me.Panel355.Controls.Add(Me.LblCelkemCizi)
        Me.Panel355.Controls.Add(Me.LblCastka1)
        Me.Panel355.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel355.Location = New System.Drawing.Point(607, 0)
        Me.Panel355.Name = "Panel355"
        Me.Panel355.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel355.Size = New System.Drawing.Size(434, 278)
        Me.Panel355.TabIndex = 422
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Location = New System.Drawing.Point(30, 223)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(390, 2)
        Me.MenuSplitterH3.TabIndex = 354
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Location = New System.Drawing.Point(29, 172)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(390, 2)
        Me.MenuSplitterH2.TabIndex = 353
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.FontData.ItalicAsString = "False"
        Appearance35.FontData.Name = "Tahoma"
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance35
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(20, 185)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(126, 29)
        Me.UltraLabel2.TabIndex = 352
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Použitý kurz:"
        '
        'lblKurz
        '
        Me.lblKurz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "False"
        Appearance36.FontData.SizeInPoints = 14.0!
        Appearance36.ForeColor = System.Drawing.Color.DimGray
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = Appearance36
        Me.lblKurz.AutoTranslate = False
        Me.lblKurz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurz.ForeColor = System.Drawing.Color.Black
        Me.lblKurz.Location = New System.Drawing.Point(147, 185)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Size = New System.Drawing.Size(115, 29)
        Me.lblKurz.TabIndex = 351
        Me.lblKurz.Text = "0.0000"
        '
        'NButton2
        '
        Appearance37.BackColor = System.Drawing.Color.LightGray
        Appearance37.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance37.BackColorAlpha = Infragistics.Win.Alpha.OutsideBorders
        Appearance37.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance37.BorderColor = System.Drawing.Color.DarkGray
        Appearance37.FontData.BoldAsString = "False"
        Appearance37.Image = My.Resources.Resources.ok_16
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance37
        Me.NButton2.AutoTranslate = True
        Me.NButton2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.[None]
        Me.NButton2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance38.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance38.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance38.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance38
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(297, 234)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(124, 29)
        Me.NButton2.TabIndex = 350
        Me.NButton2.Text = "Uhradit doklady"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnKurz
        '
        Appearance39.BackColor = System.Drawing.Color.LightGray
        Appearance39.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance39.BackColorAlpha = Infragistics.Win.Alpha.OutsideBorders
        Appearance39.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance39.BorderColor = System.Drawing.Color.DarkGray
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.Image = My.Resources.Resources.money_euro_16
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.btnKurz.Appearance = Appearance39
        Me.btnKurz.AutoTranslate = True
        Me.btnKurz.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.[None]
        Me.btnKurz.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance40.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance40.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.btnKurz.HotTrackAppearance = Appearance40
        Me.btnKurz.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKurz.Location = New System.Drawing.Point(297, 185)
        Me.btnKurz.Name = "btnKurz"
        Me.btnKurz.Size = New System.Drawing.Size(123, 29)
        Me.btnKurz.TabIndex = 7
        Me.btnKurz.Text = "Změnit kurz"
        Me.btnKurz.UseAppStyling = False
        Me.btnKurz.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMenaCizi2
        '
        Me.lblMenaCizi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblMenaCizi2.Appearance = Appearance41
        Me.lblMenaCizi2.AutoTranslate = False
        Me.lblMenaCizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi2.Location = New System.Drawing.Point(395, 148)
        Me.lblMenaCizi2.Name = "lblMenaCizi2"
        Me.lblMenaCizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi2.Size = New System.Drawing.Size(30, 18)
        Me.lblMenaCizi2.TabIndex = 349
        Me.lblMenaCizi2.Text = "---"
        '
        'lblMenaCizi1
        '
        Me.lblMenaCizi1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblMenaCizi1.Appearance = Appearance42
        Me.lblMenaCizi1.AutoTranslate = False
        Me.lblMenaCizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi1.Location = New System.Drawing.Point(395, 128)
        Me.lblMenaCizi1.Name = "lblMenaCizi1"
        Me.lblMenaCizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi1.Size = New System.Drawing.Size(30, 18)
        Me.lblMenaCizi1.TabIndex = 348
        Me.lblMenaCizi1.Text = "---"
        '
        'LblCastkaCizi2
        '
        Me.LblCastkaCizi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.LblCastkaCizi2.Appearance = Appearance43
        Me.LblCastkaCizi2.AutoTranslate = False
        Me.LblCastkaCizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCastkaCizi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCastkaCizi2.ForeColor = System.Drawing.Color.Black
        Me.LblCastkaCizi2.Location = New System.Drawing.Point(298, 148)
        Me.LblCastkaCizi2.Name = "LblCastkaCizi2"
        Me.LblCastkaCizi2.Size = New System.Drawing.Size(94, 18)
        Me.LblCastkaCizi2.TabIndex = 347
        Me.LblCastkaCizi2.Text = "0 000.00"
        '
        'LblCastkaCizi1
        '
        Me.LblCastkaCizi1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.LblCastkaCizi1.Appearance = Appearance44
        Me.LblCastkaCizi1.AutoTranslate = False
        Me.LblCastkaCizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCastkaCizi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCastkaCizi1.ForeColor = System.Drawing.Color.Black
        Me.LblCastkaCizi1.Location = New System.Drawing.Point(298, 128)
        Me.LblCastkaCizi1.Name = "LblCastkaCizi1"
        Me.LblCastkaCizi1.Size = New System.Drawing.Size(94, 18)
        Me.LblCastkaCizi1.TabIndex = 346
        Me.LblCastkaCizi1.Text = "0 000.00"
        '
        'lblMena2
        '
        Me.lblMena2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance45
        Me.lblMena2.AutoTranslate = False
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(265, 148)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(30, 18)
        Me.lblMena2.TabIndex = 345
        Me.lblMena2.Text = "---"
        '
        'lblMena1
        '
        Me.lblMena1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance46
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(265, 128)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(30, 18)
        Me.lblMena1.TabIndex = 344
        Me.lblMena1.Text = "---"
        '
        'CtlLevelLock1
        '
        Me.CtlLevelLock1.BackColor = System.Drawing.Color.Transparent
        Me.CtlLevelLock1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlLevelLock1.Level1Text = "Obecné informace :"
        Me.CtlLevelLock1.Level2Text = "Navedení položek :"
        Me.CtlLevelLock1.Level3Text = "Přejímací protokol :"
        Me.CtlLevelLock1.Level4Text = "Formální správnost :"
        Me.CtlLevelLock1.Level5Text = "Příjem na sklad :"
        Me.CtlLevelLock1.Level6Text = "Schválení úhrady :"
        Me.CtlLevelLock1.Level7Text = "Schválení úhrady :"
        Me.CtlLevelLock1.Level8Text = "Schválení úhrady :"
        Me.CtlLevelLock1.Location = New System.Drawing.Point(10, 10)
        Me.CtlLevelLock1.Name = "CtlLevelLock1"
        Me.CtlLevelLock1.Size = New System.Drawing.Size(414, 106)
        Me.CtlLevelLock1.TabIndex = 0
        Me.CtlLevelLock1.ViewLevel1 = True
        Me.CtlLevelLock1.ViewLevel2 = True
        Me.CtlLevelLock1.ViewLevel3 = False
        Me.CtlLevelLock1.ViewLevel4 = True
        Me.CtlLevelLock1.ViewLevel5 = False
        Me.CtlLevelLock1.ViewLevel6 = False
        Me.CtlLevelLock1.ViewLevel7 = True
        Me.CtlLevelLock1.ViewLevel8 = False
        '
        'Panel255
        '
        Me.Panel255.Controls.Add(Me.UltraLabel1)
        Me.Panel255.Controls.Add(Me.TxtPoznamka)
        Me.Panel255.Controls.Add(Me.Label9)
        Me.Panel255.Controls.Add(Me.chkInterniZapocet)
        Me.Panel255.Controls.Add(Me.CboFormaUhrady)
        Me.Panel255.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel255.Controls.Add(Me.DT_Vystaveni)
        Me.Panel255.Controls.Add(Me.Label10)
        Me.Panel255.Controls.Add(Me.UltraLabel10)
        Me.Panel255.Controls.Add(Me.DT_PrijetiZapoctu)
        Me.Panel255.Controls.Add(Me.UltraLabel14)
        Me.Panel255.Controls.Add(Me.DT_Splatnost)
        Me.Panel255.Controls.Add(Me.UltraLabel13)
        Me.Panel255.Controls.Add(Me.LblCislo)
        Me.Panel255.Controls.Add(Me.CboMesic)
        Me.Panel255.Controls.Add(Me.DT_OdeslaniZapoctu)
        Me.Panel255.Controls.Add(Me.UltraLabel12)
        Me.Panel255.Controls.Add(Me.LblUzivatel)
        Me.Panel255.Controls.Add(Me.UltraLabel11)
        Me.Panel255.Controls.Add(Me.LblStredisko)
        Me.Panel255.Controls.Add(Me.nm_Rok)
        Me.Panel255.Controls.Add(Me.UltraLabel9)
        Me.Panel255.Controls.Add(Me.UltraLabel4)
        Me.Panel255.Controls.Add(Me.UltraLabel8)
        Me.Panel255.Controls.Add(Me.UltraLabel5)
        Me.Panel255.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel255.Location = New System.Drawing.Point(0, 65)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.Panel255.Size = New System.Drawing.Size(1041, 168)
        Me.Panel255.TabIndex = 417
        '
        'UltraLabel1
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance47
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 113)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(94, 18)
        Me.UltraLabel1.TabIndex = 327
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(12, 6)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Firma :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(449, 102)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(492, 177)
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 177)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(449, 177)
        Me.TextBox2.TabIndex = 198
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(964, 263)
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 233)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1041, 2)
        Me.MenuSplitterH1.TabIndex = 432
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "ZÁPOČET"
        Me.IxlezaCaptionForm1.Description = "Popis aktualniho panelu"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = Nothing
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 30)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(1041, 35)
        Me.IxlezaCaptionForm1.TabIndex = 431
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1041, 30)
        Me.IxlezaInfoPanel1.TabIndex = 10002
        Me.IxlezaInfoPanel1.Visible = False
        '
        'FrmZapocet
        '
        Me.ApproveButtonVisible = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(1041, 557)
        Me.Controls.Add(Me.FrmZapocet_Fill_Panel)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel255)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Name = "FrmZapocet"
        Me.PrintButtonVisible = True
        Me.SouboryButtonVisible = True
        Me.Tag = ""
        Me.Text = "Zápočet"
        Me.UctovaniButtonVisible = True
        Me.UhradyButtonVisible = True
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.IxlezaCaptionForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel255, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.FrmZapocet_Fill_Panel, 0)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_OdeslaniZapoctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_PrijetiZapoctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInterniZapocet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmZapocet_Fill_Panel.ResumeLayout(False)
        Me.pnBottom.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel355.ResumeLayout(False)
        Me.Panel255.ResumeLayout(False)
        Me.Panel255.PerformLayout()
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
