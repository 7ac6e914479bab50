<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class G_ObratyFirem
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
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart1 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Rok1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart2 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Rok2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart3 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Tyden3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokDo3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokOd3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart4 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Mesic4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokDo4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokOd4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart5 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_RokDo5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokOd5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnStart6 As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_RokDo6 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents nm_RokOd6 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents Synaptic_Grafy1 As Synaptic_Grafy
    Friend WithEvents Synaptic_Grafy2 As Synaptic_Grafy
    Friend WithEvents Synaptic_Grafy3 As Synaptic_Grafy
    Friend WithEvents Synaptic_Grafy4 As Synaptic_Grafy
    Friend WithEvents Synaptic_Grafy5 As Synaptic_Grafy
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _G_ObratyFirem_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyFirem_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyFirem_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _G_ObratyFirem_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Grafy6 As Synaptic_Grafy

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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(G_ObratyFirem))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy1 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnStart1 = New Ixleza.Controls.IStandardButton()
        Me.nm_Rok1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy2 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnStart2 = New Ixleza.Controls.IStandardButton()
        Me.nm_Rok2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy3 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnStart3 = New Ixleza.Controls.IStandardButton()
        Me.nm_Tyden3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.nm_RokDo3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nm_RokOd3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy4 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnStart4 = New Ixleza.Controls.IStandardButton()
        Me.nm_Mesic4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.nm_RokDo4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.nm_RokOd4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy5 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnStart5 = New Ixleza.Controls.IStandardButton()
        Me.nm_RokDo5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.nm_RokOd5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Grafy6 = New IxleZa.Statistiky.Synaptic_Grafy()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnStart6 = New Ixleza.Controls.IStandardButton()
        Me.nm_RokDo6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.nm_RokOd6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Rok1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nm_Rok2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nm_Tyden3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokDo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokOd3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nm_Mesic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokDo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokOd4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.nm_RokDo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokOd5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nm_RokDo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_RokOd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Grafy1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 39)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(898, 473)
        '
        'Synaptic_Grafy1
        '
        Me.Synaptic_Grafy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy1.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy1.Name = "Synaptic_Grafy1"
        Me.Synaptic_Grafy1.Size = New System.Drawing.Size(898, 449)
        Me.Synaptic_Grafy1.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.BtnStart1)
        Me.Panel1.Controls.Add(Me.nm_Rok1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 24)
        Me.Panel1.TabIndex = 28
        '
        'BtnStart1
        '
        Me.BtnStart1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart1.Location = New System.Drawing.Point(146, 0)
        Me.BtnStart1.Name = "BtnStart1"
        Me.BtnStart1.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart1.TabIndex = 15
        Me.BtnStart1.Text = "Vytvořit"
        '
        'nm_Rok1
        '
        Me.nm_Rok1.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_Rok1.Location = New System.Drawing.Point(60, 0)
        Me.nm_Rok1.MaxValue = 2050
        Me.nm_Rok1.MinValue = 1950
        Me.nm_Rok1.Name = "nm_Rok1"
        Me.nm_Rok1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok1.Size = New System.Drawing.Size(86, 21)
        Me.nm_Rok1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Rok1.TabIndex = 14
        Me.nm_Rok1.Value = 2000
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance1
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 24)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Rok :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Synaptic_Grafy2)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(906, 484)
        '
        'Synaptic_Grafy2
        '
        Me.Synaptic_Grafy2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy2.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy2.Name = "Synaptic_Grafy2"
        Me.Synaptic_Grafy2.Size = New System.Drawing.Size(906, 460)
        Me.Synaptic_Grafy2.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.BtnStart2)
        Me.Panel2.Controls.Add(Me.nm_Rok2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(906, 24)
        Me.Panel2.TabIndex = 29
        '
        'BtnStart2
        '
        Me.BtnStart2.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart2.Location = New System.Drawing.Point(146, 0)
        Me.BtnStart2.Name = "BtnStart2"
        Me.BtnStart2.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart2.TabIndex = 15
        Me.BtnStart2.Text = "Vytvořit"
        '
        'nm_Rok2
        '
        Me.nm_Rok2.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_Rok2.Location = New System.Drawing.Point(60, 0)
        Me.nm_Rok2.MaxValue = 2050
        Me.nm_Rok2.MinValue = 1950
        Me.nm_Rok2.Name = "nm_Rok2"
        Me.nm_Rok2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok2.Size = New System.Drawing.Size(86, 21)
        Me.nm_Rok2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Rok2.TabIndex = 14
        Me.nm_Rok2.Value = 2000
        '
        'Label7
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.Label7.Appearance = Appearance2
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 24)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Rok :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Synaptic_Grafy3)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(906, 484)
        '
        'Synaptic_Grafy3
        '
        Me.Synaptic_Grafy3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy3.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy3.Name = "Synaptic_Grafy3"
        Me.Synaptic_Grafy3.Size = New System.Drawing.Size(906, 460)
        Me.Synaptic_Grafy3.TabIndex = 32
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.BtnStart3)
        Me.Panel3.Controls.Add(Me.nm_Tyden3)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.nm_RokDo3)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.nm_RokOd3)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(906, 24)
        Me.Panel3.TabIndex = 31
        '
        'BtnStart3
        '
        Me.BtnStart3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart3.Location = New System.Drawing.Point(438, 0)
        Me.BtnStart3.Name = "BtnStart3"
        Me.BtnStart3.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart3.TabIndex = 15
        Me.BtnStart3.Text = "Vytvořit"
        '
        'nm_Tyden3
        '
        Me.nm_Tyden3.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_Tyden3.Location = New System.Drawing.Point(352, 0)
        Me.nm_Tyden3.MaxValue = 54
        Me.nm_Tyden3.MinValue = 1
        Me.nm_Tyden3.Name = "nm_Tyden3"
        Me.nm_Tyden3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Tyden3.Size = New System.Drawing.Size(86, 21)
        Me.nm_Tyden3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Tyden3.TabIndex = 19
        Me.nm_Tyden3.Value = 1
        '
        'Label10
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.Label10.Appearance = Appearance3
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(292, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Týden :"
        '
        'nm_RokDo3
        '
        Me.nm_RokDo3.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokDo3.Location = New System.Drawing.Point(206, 0)
        Me.nm_RokDo3.MaxValue = 2050
        Me.nm_RokDo3.MinValue = 1950
        Me.nm_RokDo3.Name = "nm_RokDo3"
        Me.nm_RokDo3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokDo3.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokDo3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokDo3.TabIndex = 17
        Me.nm_RokDo3.Value = 2000
        '
        'Label9
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label9.Appearance = Appearance4
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(146, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 24)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Do roku :"
        '
        'nm_RokOd3
        '
        Me.nm_RokOd3.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokOd3.Location = New System.Drawing.Point(60, 0)
        Me.nm_RokOd3.MaxValue = 2050
        Me.nm_RokOd3.MinValue = 1950
        Me.nm_RokOd3.Name = "nm_RokOd3"
        Me.nm_RokOd3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokOd3.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokOd3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokOd3.TabIndex = 14
        Me.nm_RokOd3.Value = 2000
        '
        'Label8
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance5
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Od roku :"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Synaptic_Grafy4)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(906, 484)
        '
        'Synaptic_Grafy4
        '
        Me.Synaptic_Grafy4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy4.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy4.Name = "Synaptic_Grafy4"
        Me.Synaptic_Grafy4.Size = New System.Drawing.Size(906, 460)
        Me.Synaptic_Grafy4.TabIndex = 34
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.BtnStart4)
        Me.Panel4.Controls.Add(Me.nm_Mesic4)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.nm_RokDo4)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.nm_RokOd4)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(906, 24)
        Me.Panel4.TabIndex = 33
        '
        'BtnStart4
        '
        Me.BtnStart4.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart4.Location = New System.Drawing.Point(438, 0)
        Me.BtnStart4.Name = "BtnStart4"
        Me.BtnStart4.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart4.TabIndex = 15
        Me.BtnStart4.Text = "Vytvořit"
        '
        'nm_Mesic4
        '
        Me.nm_Mesic4.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_Mesic4.Location = New System.Drawing.Point(352, 0)
        Me.nm_Mesic4.MaxValue = 12
        Me.nm_Mesic4.MinValue = 1
        Me.nm_Mesic4.Name = "nm_Mesic4"
        Me.nm_Mesic4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Mesic4.Size = New System.Drawing.Size(86, 21)
        Me.nm_Mesic4.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Mesic4.TabIndex = 19
        Me.nm_Mesic4.Value = 1
        '
        'Label11
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label11.Appearance = Appearance6
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(292, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 24)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Týden :"
        '
        'nm_RokDo4
        '
        Me.nm_RokDo4.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokDo4.Location = New System.Drawing.Point(206, 0)
        Me.nm_RokDo4.MaxValue = 2050
        Me.nm_RokDo4.MinValue = 1950
        Me.nm_RokDo4.Name = "nm_RokDo4"
        Me.nm_RokDo4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokDo4.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokDo4.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokDo4.TabIndex = 17
        Me.nm_RokDo4.Value = 2000
        '
        'Label12
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.Label12.Appearance = Appearance7
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(146, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 24)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Do roku :"
        '
        'nm_RokOd4
        '
        Me.nm_RokOd4.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokOd4.Location = New System.Drawing.Point(60, 0)
        Me.nm_RokOd4.MaxValue = 2050
        Me.nm_RokOd4.MinValue = 1950
        Me.nm_RokOd4.Name = "nm_RokOd4"
        Me.nm_RokOd4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokOd4.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokOd4.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokOd4.TabIndex = 14
        Me.nm_RokOd4.Value = 2000
        '
        'Label13
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label13.Appearance = Appearance8
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 24)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Od roku :"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Synaptic_Grafy5)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(906, 484)
        '
        'Synaptic_Grafy5
        '
        Me.Synaptic_Grafy5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy5.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy5.Name = "Synaptic_Grafy5"
        Me.Synaptic_Grafy5.Size = New System.Drawing.Size(906, 460)
        Me.Synaptic_Grafy5.TabIndex = 34
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.BtnStart5)
        Me.Panel5.Controls.Add(Me.nm_RokDo5)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.nm_RokOd5)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(906, 24)
        Me.Panel5.TabIndex = 33
        '
        'BtnStart5
        '
        Me.BtnStart5.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart5.Location = New System.Drawing.Point(292, 0)
        Me.BtnStart5.Name = "BtnStart5"
        Me.BtnStart5.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart5.TabIndex = 15
        Me.BtnStart5.Text = "Vytvořit"
        '
        'nm_RokDo5
        '
        Me.nm_RokDo5.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokDo5.Location = New System.Drawing.Point(206, 0)
        Me.nm_RokDo5.MaxValue = 2050
        Me.nm_RokDo5.MinValue = 1950
        Me.nm_RokDo5.Name = "nm_RokDo5"
        Me.nm_RokDo5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokDo5.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokDo5.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokDo5.TabIndex = 17
        Me.nm_RokDo5.Value = 2000
        '
        'Label15
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance9
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Location = New System.Drawing.Point(146, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 24)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Do roku :"
        '
        'nm_RokOd5
        '
        Me.nm_RokOd5.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokOd5.Location = New System.Drawing.Point(60, 0)
        Me.nm_RokOd5.MaxValue = 2050
        Me.nm_RokOd5.MinValue = 1950
        Me.nm_RokOd5.Name = "nm_RokOd5"
        Me.nm_RokOd5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokOd5.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokOd5.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokOd5.TabIndex = 14
        Me.nm_RokOd5.Value = 2000
        '
        'Label16
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label16.Appearance = Appearance10
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 24)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Od roku :"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Grafy6)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(906, 484)
        '
        'Synaptic_Grafy6
        '
        Me.Synaptic_Grafy6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Grafy6.Location = New System.Drawing.Point(0, 24)
        Me.Synaptic_Grafy6.Name = "Synaptic_Grafy6"
        Me.Synaptic_Grafy6.Size = New System.Drawing.Size(906, 460)
        Me.Synaptic_Grafy6.TabIndex = 34
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.BtnStart6)
        Me.Panel6.Controls.Add(Me.nm_RokDo6)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.nm_RokOd6)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(906, 24)
        Me.Panel6.TabIndex = 33
        '
        'BtnStart6
        '
        Me.BtnStart6.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnStart6.Location = New System.Drawing.Point(292, 0)
        Me.BtnStart6.Name = "BtnStart6"
        Me.BtnStart6.Size = New System.Drawing.Size(76, 24)
        Me.BtnStart6.TabIndex = 15
        Me.BtnStart6.Text = "Vytvořit"
        '
        'nm_RokDo6
        '
        Me.nm_RokDo6.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokDo6.Location = New System.Drawing.Point(206, 0)
        Me.nm_RokDo6.MaxValue = 2050
        Me.nm_RokDo6.MinValue = 1950
        Me.nm_RokDo6.Name = "nm_RokDo6"
        Me.nm_RokDo6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokDo6.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokDo6.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokDo6.TabIndex = 17
        Me.nm_RokDo6.Value = 2000
        '
        'Label18
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.Label18.Appearance = Appearance11
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Location = New System.Drawing.Point(146, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 24)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Do roku :"
        '
        'nm_RokOd6
        '
        Me.nm_RokOd6.Dock = System.Windows.Forms.DockStyle.Left
        Me.nm_RokOd6.Location = New System.Drawing.Point(60, 0)
        Me.nm_RokOd6.MaxValue = 2050
        Me.nm_RokOd6.MinValue = 1950
        Me.nm_RokOd6.Name = "nm_RokOd6"
        Me.nm_RokOd6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_RokOd6.Size = New System.Drawing.Size(86, 21)
        Me.nm_RokOd6.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_RokOd6.TabIndex = 14
        Me.nm_RokOd6.Value = 2000
        '
        'Label19
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.Label19.Appearance = Appearance12
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 24)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Od roku :"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 31)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(900, 513)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 24
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Obraty za kraje po týdnech v jednom roce "
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Obraty za kraje po měsících v jednom roce "
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Obraty za kraje v jednom týdnu po rocích"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Obraty za kraje v jednom měsíci po rocích"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Obraty za firmu v týdnech po rocích"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Obraty za firmu v měsících po rocích"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(898, 473)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_G_ObratyFirem_Toolbars_Dock_Area_Left
        '
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.Name = "_G_ObratyFirem_Toolbars_Dock_Area_Left"
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 513)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyFirem_Toolbars_Dock_Area_Right
        '
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(908, 31)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.Name = "_G_ObratyFirem_Toolbars_Dock_Area_Right"
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 513)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyFirem_Toolbars_Dock_Area_Top
        '
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.Name = "_G_ObratyFirem_Toolbars_Dock_Area_Top"
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(916, 31)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_G_ObratyFirem_Toolbars_Dock_Area_Bottom
        '
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 544)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.Name = "_G_ObratyFirem_Toolbars_Dock_Area_Bottom"
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(916, 8)
        Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'G_ObratyFirem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(916, 552)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me._G_ObratyFirem_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._G_ObratyFirem_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._G_ObratyFirem_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._G_ObratyFirem_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "G_ObratyFirem"
        Me.Text = "Grafy"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nm_Rok1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nm_Rok2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nm_Tyden3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokDo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokOd3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nm_Mesic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokDo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokOd4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.nm_RokDo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokOd5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nm_RokDo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_RokOd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
