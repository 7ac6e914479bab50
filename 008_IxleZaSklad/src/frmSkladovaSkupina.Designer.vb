<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSkladovaSkupina
    Inherits Ixleza.Controls.IForm

    Friend WithEvents btnMultiskupina As Ixleza.Controls.NButton
    Friend WithEvents UmisteniSkupina1 As UmisteniSkupina
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents pnPositions As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_7 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJOstatni As Ixleza.Controls.ILabel
    Friend WithEvents ILabel356 As Ixleza.Controls.ILabel
    Friend WithEvents btnHistorie As Ixleza.Controls.NButton
    Friend WithEvents btnZamek As Ixleza.Controls.NButton
    Friend WithEvents NButton1 As Ixleza.Controls.NButton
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
    Friend WithEvents CtlPohyb_Skupina1 As ctlPohyb_Skupina
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Minimum As Ixleza.Controls.INumericEditor
    Friend WithEvents Label44455 As Ixleza.Controls.ILabel
    Friend WithEvents Label5786 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Maximum As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Synaptic_Sklad_Podkarty1 As Synaptic_Sklad_Podkarty
    Friend WithEvents CtlSeasonMinMax1 As ctlSeasonMinMax
    Friend WithEvents tbDefaults As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents LblMJ_8 As Ixleza.Controls.ILabel
    Friend WithEvents LblMinimum As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_9 As Ixleza.Controls.ILabel
    Friend WithEvents LblMaximum As Ixleza.Controls.ILabel
    Friend WithEvents Skladova_Karta_Top_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents btnVazby As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel30455 As Ixleza.Controls.ILabel
    Friend WithEvents btnObjednavky As Ixleza.Controls.IStandardButton
    Friend WithEvents btnRezervace As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel84456 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblRezervace As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel137486 As Ixleza.Controls.ILabel
    Friend WithEvents lblObjednanouDodavatele As Ixleza.Controls.ILabel
    Friend WithEvents lblkDispozici As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_5 As Ixleza.Controls.ILabel
    Friend WithEvents lblSklad As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel18556 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel19566 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2264 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel24456 As Ixleza.Controls.ILabel
    Friend WithEvents lblHodnota As Ixleza.Controls.ILabel
    Friend WithEvents lblSkladem As Ixleza.Controls.ILabel
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTools")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTools")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Oprava")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrepocetStavu")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Informace")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VyvojNC")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VyvojNC")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Oprava")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.btnHistorie = New Ixleza.Controls.NButton(Me.components)
        Me.btnZamek = New Ixleza.Controls.NButton(Me.components)
        Me.btnMultiskupina = New Ixleza.Controls.NButton(Me.components)
        Me.lblHodnota = New Ixleza.Controls.ILabel()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel24456 = New Ixleza.Controls.ILabel()
        Me.ILabel356 = New Ixleza.Controls.ILabel()
        Me.lblSklad = New Ixleza.Controls.ILabel()
        Me.UltraLabel84456 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.nm_Minimum = New Ixleza.Controls.INumericEditor()
        Me.lblMJ_7 = New Ixleza.Controls.ILabel()
        Me.Label44455 = New Ixleza.Controls.ILabel()
        Me.lblMJOstatni = New Ixleza.Controls.ILabel()
        Me.Label5786 = New Ixleza.Controls.ILabel()
        Me.nm_Maximum = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel30455 = New Ixleza.Controls.ILabel()
        Me.LblMaximum = New Ixleza.Controls.ILabel()
        Me.btnObjednavky = New Ixleza.Controls.IStandardButton()
        Me.btnRezervace = New Ixleza.Controls.IStandardButton()
        Me.LblMJ_8 = New Ixleza.Controls.ILabel()
        Me.LblMinimum = New Ixleza.Controls.ILabel()
        Me.lblMJ_4 = New Ixleza.Controls.ILabel()
        Me.lblRezervace = New Ixleza.Controls.ILabel()
        Me.lblMJ_6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel137486 = New Ixleza.Controls.ILabel()
        Me.lblObjednanouDodavatele = New Ixleza.Controls.ILabel()
        Me.lblkDispozici = New Ixleza.Controls.ILabel()
        Me.lblMJ_5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel18556 = New Ixleza.Controls.ILabel()
        Me.UltraLabel19566 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2264 = New Ixleza.Controls.ILabel()
        Me.lblMJ_3 = New Ixleza.Controls.ILabel()
        Me.lblSkladem = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Sklad_Podkarty1 = New Synaptic_Sklad_Podkarty()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlSeasonMinMax1 = New ctlSeasonMinMax()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Skladova_Karta_Top_Fill_Panel = New System.Windows.Forms.Panel()
        Me.CtlPohyb_Skupina1 = New ctlPohyb_Skupina()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tbDefaults = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.pnPositions = New System.Windows.Forms.Panel()
        Me.UmisteniSkupina1 = New UmisteniSkupina()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.btnVazby = New Ixleza.Controls.IStandardDropdownButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Minimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Maximum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Skladova_Karta_Top_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbDefaults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefaults.SuspendLayout()
        Me.pnPositions.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(753, 195)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.NButton1)
        Me.Panel1.Controls.Add(Me.btnHistorie)
        Me.Panel1.Controls.Add(Me.btnZamek)
        Me.Panel1.Controls.Add(Me.btnMultiskupina)
        Me.Panel1.Controls.Add(Me.lblHodnota)
        Me.Panel1.Controls.Add(Me.IButton1)
        Me.Panel1.Controls.Add(Me.UltraLabel24456)
        Me.Panel1.Controls.Add(Me.ILabel356)
        Me.Panel1.Controls.Add(Me.lblSklad)
        Me.Panel1.Controls.Add(Me.UltraLabel84456)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.nm_Minimum)
        Me.Panel1.Controls.Add(Me.lblMJ_7)
        Me.Panel1.Controls.Add(Me.Label44455)
        Me.Panel1.Controls.Add(Me.lblMJOstatni)
        Me.Panel1.Controls.Add(Me.Label5786)
        Me.Panel1.Controls.Add(Me.nm_Maximum)
        Me.Panel1.Controls.Add(Me.LblMJ_9)
        Me.Panel1.Controls.Add(Me.UltraLabel30455)
        Me.Panel1.Controls.Add(Me.LblMaximum)
        Me.Panel1.Controls.Add(Me.btnObjednavky)
        Me.Panel1.Controls.Add(Me.btnRezervace)
        Me.Panel1.Controls.Add(Me.LblMJ_8)
        Me.Panel1.Controls.Add(Me.LblMinimum)
        Me.Panel1.Controls.Add(Me.lblMJ_4)
        Me.Panel1.Controls.Add(Me.lblRezervace)
        Me.Panel1.Controls.Add(Me.lblMJ_6)
        Me.Panel1.Controls.Add(Me.UltraLabel137486)
        Me.Panel1.Controls.Add(Me.lblObjednanouDodavatele)
        Me.Panel1.Controls.Add(Me.lblkDispozici)
        Me.Panel1.Controls.Add(Me.lblMJ_5)
        Me.Panel1.Controls.Add(Me.UltraLabel18556)
        Me.Panel1.Controls.Add(Me.UltraLabel19566)
        Me.Panel1.Controls.Add(Me.UltraLabel2264)
        Me.Panel1.Controls.Add(Me.lblMJ_3)
        Me.Panel1.Controls.Add(Me.lblSkladem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(753, 195)
        Me.Panel1.TabIndex = 178
        '
        'NButton1
        '
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.Image = My.Resources.chart__2_
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = Appearance1
        Me.NButton1.AutoTranslate = True
        Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton1.Checked = False
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = Appearance2
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(512, 155)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(184, 28)
        Me.NButton1.TabIndex = 437
        Me.NButton1.Text = "Informace o kartě"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnHistorie
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = My.Resources.history_16
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnHistorie.Appearance = Appearance3
        Me.btnHistorie.AutoTranslate = True
        Me.btnHistorie.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnHistorie.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnHistorie.Checked = False
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnHistorie.HotTrackAppearance = Appearance4
        Me.btnHistorie.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnHistorie.Location = New System.Drawing.Point(596, 77)
        Me.btnHistorie.Name = "btnHistorie"
        Me.btnHistorie.Size = New System.Drawing.Size(80, 25)
        Me.btnHistorie.TabIndex = 324
        Me.btnHistorie.Text = "Historie"
        Me.btnHistorie.UseAppStyling = False
        Me.btnHistorie.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnHistorie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnHistorie.Visible = False
        '
        'btnZamek
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance5.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.Image = My.Resources.lock_16
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnZamek.Appearance = Appearance5
        Me.btnZamek.AutoTranslate = True
        Me.btnZamek.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZamek.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnZamek.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnZamek.HotTrackAppearance = Appearance6
        Me.btnZamek.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZamek.Location = New System.Drawing.Point(512, 77)
        Me.btnZamek.Name = "btnZamek"
        Me.btnZamek.Size = New System.Drawing.Size(80, 25)
        Me.btnZamek.TabIndex = 323
        Me.btnZamek.Text = "Zámek"
        Me.btnZamek.UseAppStyling = False
        Me.btnZamek.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZamek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMultiskupina
        '
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.btnMultiskupina.Appearance = Appearance7
        Me.btnMultiskupina.AutoTranslate = True
        Me.btnMultiskupina.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnMultiskupina.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnMultiskupina.Checked = False
        Appearance8.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.btnMultiskupina.HotTrackAppearance = Appearance8
        Me.btnMultiskupina.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnMultiskupina.Location = New System.Drawing.Point(172, 155)
        Me.btnMultiskupina.Name = "btnMultiskupina"
        Me.btnMultiskupina.Size = New System.Drawing.Size(144, 29)
        Me.btnMultiskupina.TabIndex = 7
        Me.btnMultiskupina.Text = "Multiskupina"
        Me.btnMultiskupina.UseAppStyling = False
        Me.btnMultiskupina.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMultiskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblHodnota
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblHodnota.Appearance = Appearance9
        Me.lblHodnota.AutoTranslate = True
        Me.lblHodnota.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHodnota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHodnota.ForeColor = System.Drawing.Color.Black
        Me.lblHodnota.Location = New System.Drawing.Point(512, 132)
        Me.lblHodnota.Name = "lblHodnota"
        Me.lblHodnota.Size = New System.Drawing.Size(188, 18)
        Me.lblHodnota.TabIndex = 170
        Me.lblHodnota.Text = "0"
        '
        'IButton1
        '
        Me.IButton1.AutoTranslate = True
        Me.IButton1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.IButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.IButton1.Location = New System.Drawing.Point(286, 125)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.ShowOutline = False
        Me.IButton1.Size = New System.Drawing.Size(30, 24)
        Me.IButton1.TabIndex = 304
        Me.IButton1.Text = ">"
        '
        'UltraLabel24456
        '
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel24456.Appearance = Appearance10
        Me.UltraLabel24456.AutoTranslate = True
        Me.UltraLabel24456.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24456.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel24456.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel24456.Location = New System.Drawing.Point(376, 132)
        Me.UltraLabel24456.Name = "UltraLabel24456"
        Me.UltraLabel24456.Size = New System.Drawing.Size(130, 18)
        Me.UltraLabel24456.TabIndex = 169
        Me.UltraLabel24456.Tag = "<LS:94#>"
        Me.UltraLabel24456.Text = "Současná hodnota :"
        '
        'ILabel356
        '
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel356.Appearance = Appearance11
        Me.ILabel356.AutoTranslate = True
        Me.ILabel356.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel356.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel356.ForeColor = System.Drawing.Color.Gray
        Me.ILabel356.Location = New System.Drawing.Point(512, 10)
        Me.ILabel356.Name = "ILabel356"
        Me.ILabel356.Size = New System.Drawing.Size(73, 18)
        Me.ILabel356.TabIndex = 301
        Me.ILabel356.Tag = ""
        Me.ILabel356.Text = "Skupina"
        '
        'lblSklad
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblSklad.Appearance = Appearance12
        Me.lblSklad.AutoTranslate = True
        Me.lblSklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSklad.ForeColor = System.Drawing.Color.Black
        Me.lblSklad.Location = New System.Drawing.Point(512, 111)
        Me.lblSklad.Name = "lblSklad"
        Me.lblSklad.Size = New System.Drawing.Size(216, 18)
        Me.lblSklad.TabIndex = 173
        Me.lblSklad.Text = "0"
        '
        'UltraLabel84456
        '
        Appearance13.FontData.ItalicAsString = "False"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel84456.Appearance = Appearance13
        Me.UltraLabel84456.AutoTranslate = True
        Me.UltraLabel84456.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel84456.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel84456.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel84456.Location = New System.Drawing.Point(376, 111)
        Me.UltraLabel84456.Name = "UltraLabel84456"
        Me.UltraLabel84456.Size = New System.Drawing.Size(130, 18)
        Me.UltraLabel84456.TabIndex = 163
        Me.UltraLabel84456.Tag = "<LS:93#>"
        Me.UltraLabel84456.Text = "Sklad :"
        '
        'ILabel2
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance14
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(11, 125)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(153, 24)
        Me.ILabel2.TabIndex = 301
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Skladem v jiných skladech"
        '
        'nm_Minimum
        '
        Me.nm_Minimum.AcceptNegative = False
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextVAlignAsString = "Middle"
        Me.nm_Minimum.Appearance = Appearance15
        Me.nm_Minimum.AutoRound = False
        Me.nm_Minimum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Minimum.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Minimum.FormatString = "0.00"
        Me.nm_Minimum.IsCurrencyEditor = False
        Me.nm_Minimum.Location = New System.Drawing.Point(512, 32)
        Me.nm_Minimum.MaskInput = "nnnnn.nn"
        Me.nm_Minimum.Name = "nm_Minimum"
        Me.nm_Minimum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Minimum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Minimum.Size = New System.Drawing.Size(102, 19)
        Me.nm_Minimum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Minimum.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Minimum.TabIndex = 295
        Me.nm_Minimum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Minimum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMJ_7
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMJ_7.Appearance = Appearance16
        Me.lblMJ_7.AutoTranslate = True
        Me.lblMJ_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_7.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_7.Location = New System.Drawing.Point(254, 125)
        Me.lblMJ_7.Name = "lblMJ_7"
        Me.lblMJ_7.Size = New System.Drawing.Size(26, 24)
        Me.lblMJ_7.TabIndex = 303
        Me.lblMJ_7.Text = "---"
        '
        'Label44455
        '
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label44455.Appearance = Appearance17
        Me.Label44455.AutoTranslate = True
        Me.Label44455.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label44455.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44455.ForeColor = System.Drawing.Color.Gray
        Me.Label44455.Location = New System.Drawing.Point(352, 32)
        Me.Label44455.Name = "Label44455"
        Me.Label44455.Size = New System.Drawing.Size(152, 19)
        Me.Label44455.TabIndex = 299
        Me.Label44455.Tag = ""
        Me.Label44455.Text = "Minimální zásoba"
        '
        'lblMJOstatni
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance18.BorderColor = System.Drawing.Color.LightGray
        Appearance18.FontData.SizeInPoints = 14.0!
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMJOstatni.Appearance = Appearance18
        Me.lblMJOstatni.AutoTranslate = True
        Me.lblMJOstatni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJOstatni.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblMJOstatni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMJOstatni.ForeColor = System.Drawing.Color.Black
        Me.lblMJOstatni.Location = New System.Drawing.Point(172, 125)
        Me.lblMJOstatni.Name = "lblMJOstatni"
        Me.lblMJOstatni.Size = New System.Drawing.Size(76, 24)
        Me.lblMJOstatni.TabIndex = 302
        Me.lblMJOstatni.Text = "0"
        '
        'Label5786
        '
        Appearance19.FontData.ItalicAsString = "False"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label5786.Appearance = Appearance19
        Me.Label5786.AutoTranslate = True
        Me.Label5786.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5786.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5786.ForeColor = System.Drawing.Color.Gray
        Me.Label5786.Location = New System.Drawing.Point(352, 54)
        Me.Label5786.Name = "Label5786"
        Me.Label5786.Size = New System.Drawing.Size(152, 19)
        Me.Label5786.TabIndex = 300
        Me.Label5786.Tag = ""
        Me.Label5786.Text = "Maximální zásoba"
        '
        'nm_Maximum
        '
        Me.nm_Maximum.AcceptNegative = False
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextVAlignAsString = "Middle"
        Me.nm_Maximum.Appearance = Appearance20
        Me.nm_Maximum.AutoRound = False
        Me.nm_Maximum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Maximum.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Maximum.FormatString = "0.00"
        Me.nm_Maximum.IsCurrencyEditor = False
        Me.nm_Maximum.Location = New System.Drawing.Point(512, 54)
        Me.nm_Maximum.MaskInput = "nnnnn.nn"
        Me.nm_Maximum.Name = "nm_Maximum"
        Me.nm_Maximum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Maximum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Maximum.Size = New System.Drawing.Size(102, 19)
        Me.nm_Maximum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Maximum.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Maximum.TabIndex = 296
        Me.nm_Maximum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Maximum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMJ_9
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblMJ_9.Appearance = Appearance21
        Me.LblMJ_9.AutoTranslate = True
        Me.LblMJ_9.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_9.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_9.Location = New System.Drawing.Point(700, 54)
        Me.LblMJ_9.Name = "LblMJ_9"
        Me.LblMJ_9.Size = New System.Drawing.Size(26, 20)
        Me.LblMJ_9.TabIndex = 184
        Me.LblMJ_9.Text = "---"
        '
        'UltraLabel30455
        '
        Appearance22.FontData.ItalicAsString = "False"
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel30455.Appearance = Appearance22
        Me.UltraLabel30455.AutoTranslate = True
        Me.UltraLabel30455.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30455.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel30455.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel30455.Location = New System.Drawing.Point(620, 10)
        Me.UltraLabel30455.Name = "UltraLabel30455"
        Me.UltraLabel30455.Size = New System.Drawing.Size(73, 18)
        Me.UltraLabel30455.TabIndex = 287
        Me.UltraLabel30455.Tag = ""
        Me.UltraLabel30455.Text = "Dodavatelé"
        '
        'LblMaximum
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblMaximum.Appearance = Appearance23
        Me.LblMaximum.AutoTranslate = True
        Me.LblMaximum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMaximum.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblMaximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblMaximum.ForeColor = System.Drawing.Color.Black
        Me.LblMaximum.Location = New System.Drawing.Point(620, 54)
        Me.LblMaximum.Name = "LblMaximum"
        Me.LblMaximum.Size = New System.Drawing.Size(76, 19)
        Me.LblMaximum.TabIndex = 183
        Me.LblMaximum.Text = "0"
        '
        'btnObjednavky
        '
        Me.btnObjednavky.AutoTranslate = True
        Me.btnObjednavky.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnObjednavky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnObjednavky.Location = New System.Drawing.Point(286, 99)
        Me.btnObjednavky.Name = "btnObjednavky"
        Me.btnObjednavky.ShowOutline = False
        Me.btnObjednavky.Size = New System.Drawing.Size(30, 24)
        Me.btnObjednavky.TabIndex = 282
        Me.btnObjednavky.Text = ">"
        '
        'btnRezervace
        '
        Me.btnRezervace.AutoTranslate = True
        Me.btnRezervace.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnRezervace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnRezervace.Location = New System.Drawing.Point(286, 47)
        Me.btnRezervace.Name = "btnRezervace"
        Me.btnRezervace.ShowOutline = False
        Me.btnRezervace.Size = New System.Drawing.Size(30, 24)
        Me.btnRezervace.TabIndex = 281
        Me.btnRezervace.Text = ">"
        '
        'LblMJ_8
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblMJ_8.Appearance = Appearance24
        Me.LblMJ_8.AutoTranslate = True
        Me.LblMJ_8.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_8.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_8.Location = New System.Drawing.Point(700, 32)
        Me.LblMJ_8.Name = "LblMJ_8"
        Me.LblMJ_8.Size = New System.Drawing.Size(26, 20)
        Me.LblMJ_8.TabIndex = 181
        Me.LblMJ_8.Text = "---"
        '
        'LblMinimum
        '
        Appearance25.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.LblMinimum.Appearance = Appearance25
        Me.LblMinimum.AutoTranslate = True
        Me.LblMinimum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMinimum.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblMinimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblMinimum.ForeColor = System.Drawing.Color.Black
        Me.LblMinimum.Location = New System.Drawing.Point(620, 32)
        Me.LblMinimum.Name = "LblMinimum"
        Me.LblMinimum.Size = New System.Drawing.Size(76, 19)
        Me.LblMinimum.TabIndex = 180
        Me.LblMinimum.Text = "0"
        '
        'lblMJ_4
        '
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblMJ_4.Appearance = Appearance26
        Me.lblMJ_4.AutoTranslate = True
        Me.lblMJ_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_4.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_4.Location = New System.Drawing.Point(254, 47)
        Me.lblMJ_4.Name = "lblMJ_4"
        Me.lblMJ_4.Size = New System.Drawing.Size(26, 24)
        Me.lblMJ_4.TabIndex = 151
        Me.lblMJ_4.Text = "---"
        '
        'lblRezervace
        '
        Appearance27.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance27.BorderColor = System.Drawing.Color.LightGray
        Appearance27.FontData.SizeInPoints = 14.0!
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblRezervace.Appearance = Appearance27
        Me.lblRezervace.AutoTranslate = True
        Me.lblRezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRezervace.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblRezervace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRezervace.ForeColor = System.Drawing.Color.Black
        Me.lblRezervace.Location = New System.Drawing.Point(172, 47)
        Me.lblRezervace.Name = "lblRezervace"
        Me.lblRezervace.Size = New System.Drawing.Size(76, 24)
        Me.lblRezervace.TabIndex = 150
        Me.lblRezervace.Text = "0"
        '
        'lblMJ_6
        '
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblMJ_6.Appearance = Appearance28
        Me.lblMJ_6.AutoTranslate = True
        Me.lblMJ_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_6.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_6.Location = New System.Drawing.Point(254, 99)
        Me.lblMJ_6.Name = "lblMJ_6"
        Me.lblMJ_6.Size = New System.Drawing.Size(26, 24)
        Me.lblMJ_6.TabIndex = 167
        Me.lblMJ_6.Text = "---"
        '
        'UltraLabel137486
        '
        Appearance29.FontData.ItalicAsString = "False"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel137486.Appearance = Appearance29
        Me.UltraLabel137486.AutoTranslate = True
        Me.UltraLabel137486.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel137486.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel137486.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel137486.Location = New System.Drawing.Point(11, 47)
        Me.UltraLabel137486.Name = "UltraLabel137486"
        Me.UltraLabel137486.Size = New System.Drawing.Size(153, 24)
        Me.UltraLabel137486.TabIndex = 149
        Me.UltraLabel137486.Tag = ""
        Me.UltraLabel137486.Text = "Rezervace"
        '
        'lblObjednanouDodavatele
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance30.BorderColor = System.Drawing.Color.LightGray
        Appearance30.FontData.SizeInPoints = 14.0!
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblObjednanouDodavatele.Appearance = Appearance30
        Me.lblObjednanouDodavatele.AutoTranslate = True
        Me.lblObjednanouDodavatele.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObjednanouDodavatele.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblObjednanouDodavatele.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObjednanouDodavatele.ForeColor = System.Drawing.Color.Black
        Me.lblObjednanouDodavatele.Location = New System.Drawing.Point(172, 99)
        Me.lblObjednanouDodavatele.Name = "lblObjednanouDodavatele"
        Me.lblObjednanouDodavatele.Size = New System.Drawing.Size(76, 24)
        Me.lblObjednanouDodavatele.TabIndex = 166
        Me.lblObjednanouDodavatele.Text = "0"
        '
        'lblkDispozici
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance31.BorderColor = System.Drawing.Color.LightGray
        Appearance31.FontData.SizeInPoints = 14.0!
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblkDispozici.Appearance = Appearance31
        Me.lblkDispozici.AutoTranslate = True
        Me.lblkDispozici.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblkDispozici.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblkDispozici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblkDispozici.ForeColor = System.Drawing.Color.Black
        Me.lblkDispozici.Location = New System.Drawing.Point(172, 73)
        Me.lblkDispozici.Name = "lblkDispozici"
        Me.lblkDispozici.Size = New System.Drawing.Size(76, 24)
        Me.lblkDispozici.TabIndex = 153
        Me.lblkDispozici.Text = "0"
        '
        'lblMJ_5
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblMJ_5.Appearance = Appearance32
        Me.lblMJ_5.AutoTranslate = True
        Me.lblMJ_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_5.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_5.Location = New System.Drawing.Point(254, 73)
        Me.lblMJ_5.Name = "lblMJ_5"
        Me.lblMJ_5.Size = New System.Drawing.Size(26, 24)
        Me.lblMJ_5.TabIndex = 154
        Me.lblMJ_5.Text = "---"
        '
        'UltraLabel18556
        '
        Appearance33.FontData.ItalicAsString = "False"
        Appearance33.FontData.Name = "Tahoma"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel18556.Appearance = Appearance33
        Me.UltraLabel18556.AutoTranslate = True
        Me.UltraLabel18556.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18556.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel18556.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel18556.Location = New System.Drawing.Point(11, 99)
        Me.UltraLabel18556.Name = "UltraLabel18556"
        Me.UltraLabel18556.Size = New System.Drawing.Size(153, 24)
        Me.UltraLabel18556.TabIndex = 165
        Me.UltraLabel18556.Tag = ""
        Me.UltraLabel18556.Text = "Objednáno u dodavatele"
        '
        'UltraLabel19566
        '
        Appearance34.FontData.ItalicAsString = "False"
        Appearance34.FontData.Name = "Tahoma"
        Appearance34.ForeColor = System.Drawing.Color.Black
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel19566.Appearance = Appearance34
        Me.UltraLabel19566.AutoTranslate = True
        Me.UltraLabel19566.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19566.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel19566.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19566.Location = New System.Drawing.Point(11, 73)
        Me.UltraLabel19566.Name = "UltraLabel19566"
        Me.UltraLabel19566.Size = New System.Drawing.Size(153, 24)
        Me.UltraLabel19566.TabIndex = 152
        Me.UltraLabel19566.Tag = ""
        Me.UltraLabel19566.Text = "K dispozici"
        '
        'UltraLabel2264
        '
        Appearance35.FontData.ItalicAsString = "False"
        Appearance35.FontData.Name = "Tahoma"
        Appearance35.ForeColor = System.Drawing.Color.Black
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel2264.Appearance = Appearance35
        Me.UltraLabel2264.AutoTranslate = True
        Me.UltraLabel2264.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2264.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2264.Location = New System.Drawing.Point(11, 21)
        Me.UltraLabel2264.Name = "UltraLabel2264"
        Me.UltraLabel2264.Size = New System.Drawing.Size(153, 24)
        Me.UltraLabel2264.TabIndex = 146
        Me.UltraLabel2264.Tag = ""
        Me.UltraLabel2264.Text = "Skladem"
        '
        'lblMJ_3
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMJ_3.Appearance = Appearance36
        Me.lblMJ_3.AutoTranslate = True
        Me.lblMJ_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ_3.ForeColor = System.Drawing.Color.Black
        Me.lblMJ_3.Location = New System.Drawing.Point(254, 21)
        Me.lblMJ_3.Name = "lblMJ_3"
        Me.lblMJ_3.Size = New System.Drawing.Size(26, 24)
        Me.lblMJ_3.TabIndex = 148
        Me.lblMJ_3.Text = "---"
        '
        'lblSkladem
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(250, 250, 250)
        Appearance37.BorderColor = System.Drawing.Color.LightGray
        Appearance37.FontData.SizeInPoints = 14.0!
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblSkladem.Appearance = Appearance37
        Me.lblSkladem.AutoTranslate = True
        Me.lblSkladem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladem.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblSkladem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladem.ForeColor = System.Drawing.Color.Black
        Me.lblSkladem.Location = New System.Drawing.Point(172, 21)
        Me.lblSkladem.Name = "lblSkladem"
        Me.lblSkladem.Size = New System.Drawing.Size(76, 24)
        Me.lblSkladem.TabIndex = 147
        Me.lblSkladem.Text = "0"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Synaptic_Sklad_Podkarty1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(753, 195)
        '
        'Synaptic_Sklad_Podkarty1
        '
        Me.Synaptic_Sklad_Podkarty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Sklad_Podkarty1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Sklad_Podkarty1.Name = "Synaptic_Sklad_Podkarty1"
        Me.Synaptic_Sklad_Podkarty1.Size = New System.Drawing.Size(753, 195)
        Me.Synaptic_Sklad_Podkarty1.TabIndex = 257
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlSeasonMinMax1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(753, 195)
        '
        'CtlSeasonMinMax1
        '
        Me.CtlSeasonMinMax1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSeasonMinMax1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSeasonMinMax1.Name = "CtlSeasonMinMax1"
        Me.CtlSeasonMinMax1.Size = New System.Drawing.Size(753, 195)
        Me.CtlSeasonMinMax1.TabIndex = 324
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Skladova_Karta_Top_Fill_Panel
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool4.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:438#>"
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Appearance38.Image = My.Resources.Zastupce
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool3.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:439#>"
        PopupMenuTool5.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool5.SharedPropsInternal.Tag = "<LS:440#>"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
        ButtonTool5.SharedPropsInternal.Caption = "Přepočet zůstatku"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:441#>"
        ButtonTool6.SharedPropsInternal.Caption = "Tisk"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:442#>"
        PopupMenuTool6.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool6.SharedPropsInternal.Visible = False
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        Appearance39.Image = My.Resources.Reports_Pie_Chart
        PopupMenuTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        PopupMenuTool7.SharedPropsInternal.Caption = "Informace"
        PopupMenuTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool7.SharedPropsInternal.Tag = "<LS:443#>"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8})
        Appearance40.Image = My.Resources.Reports_Pie_Chart_Information
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool9.SharedPropsInternal.Caption = "Vývoj nákupních cen"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:444#>"
        Appearance41.Image = My.Resources.Zastupce
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        PopupMenuTool8.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool8.SharedPropsInternal.Tag = "<LS:445#>"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
        ButtonTool11.SharedPropsInternal.Caption = "Kontrola a oprava pohybů"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool3, PopupMenuTool5, ButtonTool5, ButtonTool6, PopupMenuTool6, PopupMenuTool7, ButtonTool9, PopupMenuTool8, ButtonTool11})
        '
        'Skladova_Karta_Top_Fill_Panel
        '
        Me.Skladova_Karta_Top_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me.CtlPohyb_Skupina1)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.Skladova_Karta_Top_Fill_Panel.Controls.Add(Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.Skladova_Karta_Top_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Skladova_Karta_Top_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Skladova_Karta_Top_Fill_Panel.Location = New System.Drawing.Point(0, 72)
        Me.Skladova_Karta_Top_Fill_Panel.Name = "Skladova_Karta_Top_Fill_Panel"
        Me.Skladova_Karta_Top_Fill_Panel.Size = New System.Drawing.Size(1098, 566)
        Me.Skladova_Karta_Top_Fill_Panel.TabIndex = 0
        '
        'CtlPohyb_Skupina1
        '
        Me.CtlPohyb_Skupina1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPohyb_Skupina1.Location = New System.Drawing.Point(0, 262)
        Me.CtlPohyb_Skupina1.Name = "CtlPohyb_Skupina1"
        Me.CtlPohyb_Skupina1.Size = New System.Drawing.Size(1098, 304)
        Me.CtlPohyb_Skupina1.TabIndex = 339
        '
        'UltraLabel2
        '
        Appearance42.BackColor = System.Drawing.Color.Silver
        Appearance42.BackColor2 = System.Drawing.Color.Silver
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance42
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 261)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(1098, 1)
        Me.UltraLabel2.TabIndex = 419
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.MenuSplitterV1)
        Me.Panel2.Controls.Add(Me.pnPositions)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1098, 240)
        Me.Panel2.TabIndex = 418
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.tbDefaults)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(765, 240)
        Me.Panel4.TabIndex = 420
        '
        'tbDefaults
        '
        Me.tbDefaults.AccessibleName = ""
        Appearance43.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance43.BorderColor = System.Drawing.Color.DarkGray
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Tahoma"
        Me.tbDefaults.ActiveTabAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.tbDefaults.Appearance = Appearance44
        Me.tbDefaults.AutoTranslate = True
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance45.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefaults.ClientAreaAppearance = Appearance45
        Me.tbDefaults.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefaults.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefaults.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDefaults.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefaults.ImageSize = New System.Drawing.Size(32, 32)
        Me.tbDefaults.Location = New System.Drawing.Point(5, 5)
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefaults.Size = New System.Drawing.Size(755, 230)
        Me.tbDefaults.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefaults.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefaults.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbDefaults.TabHeaderAreaAppearance = Appearance46
        Me.tbDefaults.TabIndex = 417
        Me.tbDefaults.TabPadding = New System.Drawing.Size(2, 0)
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "Manager"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "Skladové karty dodavatelů"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Sezónní Min & Max"
        Me.tbDefaults.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbDefaults.UseAppStyling = False
        Me.tbDefaults.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefaults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefaults.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(753, 195)
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(765, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 240)
        Me.MenuSplitterV1.TabIndex = 419
        '
        'pnPositions
        '
        Me.pnPositions.Controls.Add(Me.UmisteniSkupina1)
        Me.pnPositions.Controls.Add(Me.ILabel1)
        Me.pnPositions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPositions.Location = New System.Drawing.Point(767, 0)
        Me.pnPositions.Name = "pnPositions"
        Me.pnPositions.Size = New System.Drawing.Size(331, 240)
        Me.pnPositions.TabIndex = 418
        '
        'UmisteniSkupina1
        '
        Me.UmisteniSkupina1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UmisteniSkupina1.Location = New System.Drawing.Point(0, 38)
        Me.UmisteniSkupina1.Name = "UmisteniSkupina1"
        Me.UmisteniSkupina1.ShowTools = True
        Me.UmisteniSkupina1.Size = New System.Drawing.Size(331, 202)
        Me.UmisteniSkupina1.TabIndex = 0
        '
        'ILabel1
        '
        Appearance47.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.FontData.SizeInPoints = 12.0!
        Appearance47.Image = My.Resources.location_32
        Appearance47.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance47
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(331, 38)
        Me.ILabel1.TabIndex = 1
        Me.ILabel1.Text = "Poziční systém"
        '
        '_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 21)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 545)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1098, 21)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 545)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 566)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1098, 0)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1098, 21)
        Me._Skladova_Karta_Top_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPrint.Location = New System.Drawing.Point(858, 11)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 278
        Me.BtnPrint.Tag = "<LS:104#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1015, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:105#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'btnVazby
        '
        Me.btnVazby.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.Image = My.Resources.Zastupce
        Me.btnVazby.Appearance = Appearance48
        Me.btnVazby.AutoTranslate = True
        Me.btnVazby.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnVazby.Location = New System.Drawing.Point(757, 11)
        Me.btnVazby.Name = "btnVazby"
        Me.btnVazby.PopupItemKey = "mn_Vazby"
        Me.btnVazby.PopupItemProvider = Me.UltraToolbarsManager1
        Me.btnVazby.ShowFocusRect = False
        Me.btnVazby.ShowOutline = False
        Me.btnVazby.Size = New System.Drawing.Size(95, 25)
        Me.btnVazby.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.btnVazby.TabIndex = 309
        Me.btnVazby.Tag = "<LS:103#>"
        Me.btnVazby.Text = "Vazby"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.btnVazby)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 638)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1098, 44)
        Me.Panel6.TabIndex = 428
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(936, 11)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 310
        Me.BtnOK.Tag = "<LS:211#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel7
        '
        Appearance49.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance49.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance49
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1098, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(128, 0, 0)
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 500
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(894, 218)
        Me.TextBox1.TabIndex = 198
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 42)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1098, 30)
        Me.IxlezaInfoPanel1.TabIndex = 433
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.ICaptionEditForm1.Text = "Skladová karta (skupina)"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.DatasourceS_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1098, 42)
        Me.ICaptionEditForm1.TabIndex = 435
        '
        'frmSkladovaSkupina
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1098, 682)
        Me.Controls.Add(Me.Skladova_Karta_Top_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MinimumSize = New System.Drawing.Size(926, 662)
        Me.Name = "frmSkladovaSkupina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Skladová karta (skupina)"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nm_Minimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Maximum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Skladova_Karta_Top_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbDefaults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefaults.ResumeLayout(False)
        Me.pnPositions.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
