<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Cross_Vlastnosti_Hledani
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Cross_Vlastnosti_Hledani))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblMJ_5 = New Ixleza.Controls.ILabel()
        Me.LblMJ_4 = New Ixleza.Controls.ILabel()
        Me.LblMJ_3 = New Ixleza.Controls.ILabel()
        Me.LblMJ_2 = New Ixleza.Controls.ILabel()
        Me.LblMJ_1 = New Ixleza.Controls.ILabel()
        Me.nmTolerance_5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.TxtHodnota_5 = New Ixleza.Controls.ITextEditor()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.CboVlastnost_5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmTolerance_4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.TxtHodnota_4 = New Ixleza.Controls.ITextEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.CboVlastnost_4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmTolerance_3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtHodnota_3 = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.CboVlastnost_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmTolerance_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.TxtHodnota_2 = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboVlastnost_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nmTolerance_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.TxtHodnota_1 = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.CboVlastnost_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboPodskupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnHledat = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nmTolerance_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVlastnost_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmTolerance_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVlastnost_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmTolerance_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVlastnost_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmTolerance_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVlastnost_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmTolerance_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVlastnost_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPodskupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblMJ_5)
        Me.UltraTabPageControl1.Controls.Add(Me.LblMJ_4)
        Me.UltraTabPageControl1.Controls.Add(Me.LblMJ_3)
        Me.UltraTabPageControl1.Controls.Add(Me.LblMJ_2)
        Me.UltraTabPageControl1.Controls.Add(Me.LblMJ_1)
        Me.UltraTabPageControl1.Controls.Add(Me.nmTolerance_5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtHodnota_5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label10)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVlastnost_5)
        Me.UltraTabPageControl1.Controls.Add(Me.nmTolerance_4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtHodnota_4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVlastnost_4)
        Me.UltraTabPageControl1.Controls.Add(Me.nmTolerance_3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtHodnota_3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVlastnost_3)
        Me.UltraTabPageControl1.Controls.Add(Me.nmTolerance_2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtHodnota_2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVlastnost_2)
        Me.UltraTabPageControl1.Controls.Add(Me.nmTolerance_1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtHodnota_1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.CboVlastnost_1)
        Me.UltraTabPageControl1.Controls.Add(Me.CboPodskupiny)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(512, 139)
        '
        'LblMJ_5
        '
        Me.LblMJ_5.BackColor = System.Drawing.Color.Transparent
        Me.LblMJ_5.Location = New System.Drawing.Point(348, 114)
        Me.LblMJ_5.Name = "LblMJ_5"
        Me.LblMJ_5.Size = New System.Drawing.Size(28, 20)
        Me.LblMJ_5.TabIndex = 67
        Me.LblMJ_5.Text = "---"
        Me.LblMJ_5.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'LblMJ_4
        '
        Me.LblMJ_4.BackColor = System.Drawing.Color.Transparent
        Me.LblMJ_4.Location = New System.Drawing.Point(348, 92)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(28, 20)
        Me.LblMJ_4.TabIndex = 66
        Me.LblMJ_4.Text = "---"
        Me.LblMJ_4.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'LblMJ_3
        '
        Me.LblMJ_3.BackColor = System.Drawing.Color.Transparent
        Me.LblMJ_3.Location = New System.Drawing.Point(348, 70)
        Me.LblMJ_3.Name = "LblMJ_3"
        Me.LblMJ_3.Size = New System.Drawing.Size(28, 20)
        Me.LblMJ_3.TabIndex = 65
        Me.LblMJ_3.Text = "---"
        Me.LblMJ_3.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'LblMJ_2
        '
        Me.LblMJ_2.BackColor = System.Drawing.Color.Transparent
        Me.LblMJ_2.Location = New System.Drawing.Point(348, 48)
        Me.LblMJ_2.Name = "LblMJ_2"
        Me.LblMJ_2.Size = New System.Drawing.Size(28, 20)
        Me.LblMJ_2.TabIndex = 64
        Me.LblMJ_2.Text = "---"
        Me.LblMJ_2.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'LblMJ_1
        '
        Me.LblMJ_1.BackColor = System.Drawing.Color.Transparent
        Me.LblMJ_1.Location = New System.Drawing.Point(348, 26)
        Me.LblMJ_1.Name = "LblMJ_1"
        Me.LblMJ_1.Size = New System.Drawing.Size(28, 20)
        Me.LblMJ_1.TabIndex = 63
        Me.LblMJ_1.Text = "---"
        Me.LblMJ_1.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'nmTolerance_5
        '
        Me.nmTolerance_5.FormatString = "##0.0"
        Me.nmTolerance_5.Location = New System.Drawing.Point(444, 114)
        Me.nmTolerance_5.MaskInput = "nnn.n"
        Me.nmTolerance_5.Name = "nmTolerance_5"
        Me.nmTolerance_5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmTolerance_5.PromptChar = " "c
        Me.nmTolerance_5.Size = New System.Drawing.Size(64, 21)
        Me.nmTolerance_5.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmTolerance_5.TabIndex = 62
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(378, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 20)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Tolerance :"
        Me.Label9.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'TxtHodnota_5
        '
        Me.TxtHodnota_5.AutoSize = True
        Me.TxtHodnota_5.Location = New System.Drawing.Point(264, 114)
        Me.TxtHodnota_5.Name = "TxtHodnota_5"
        Me.TxtHodnota_5.Size = New System.Drawing.Size(82, 21)
        Me.TxtHodnota_5.TabIndex = 60
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(244, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 20)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "="
        Me.Label10.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'CboVlastnost_5
        '
        Me.CboVlastnost_5.AutoSize = True
        Me.CboVlastnost_5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboVlastnost_5.Location = New System.Drawing.Point(4, 114)
        Me.CboVlastnost_5.MaxDropDownItems = 20
        Me.CboVlastnost_5.Name = "CboVlastnost_5"
        Me.CboVlastnost_5.Size = New System.Drawing.Size(238, 21)
        Me.CboVlastnost_5.TabIndex = 58
        '
        'nmTolerance_4
        '
        Me.nmTolerance_4.FormatString = "##0.0"
        Me.nmTolerance_4.Location = New System.Drawing.Point(444, 92)
        Me.nmTolerance_4.MaskInput = "nnn.n"
        Me.nmTolerance_4.Name = "nmTolerance_4"
        Me.nmTolerance_4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmTolerance_4.PromptChar = " "c
        Me.nmTolerance_4.Size = New System.Drawing.Size(64, 21)
        Me.nmTolerance_4.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmTolerance_4.TabIndex = 57
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(378, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 20)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Tolerance :"
        Me.Label7.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'TxtHodnota_4
        '
        Me.TxtHodnota_4.AutoSize = True
        Me.TxtHodnota_4.Location = New System.Drawing.Point(264, 92)
        Me.TxtHodnota_4.Name = "TxtHodnota_4"
        Me.TxtHodnota_4.Size = New System.Drawing.Size(82, 21)
        Me.TxtHodnota_4.TabIndex = 55
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(244, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 20)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "="
        Me.Label8.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'CboVlastnost_4
        '
        Me.CboVlastnost_4.AutoSize = True
        Me.CboVlastnost_4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboVlastnost_4.Location = New System.Drawing.Point(4, 92)
        Me.CboVlastnost_4.MaxDropDownItems = 20
        Me.CboVlastnost_4.Name = "CboVlastnost_4"
        Me.CboVlastnost_4.Size = New System.Drawing.Size(238, 21)
        Me.CboVlastnost_4.TabIndex = 53
        '
        'nmTolerance_3
        '
        Me.nmTolerance_3.FormatString = "##0.0"
        Me.nmTolerance_3.Location = New System.Drawing.Point(444, 70)
        Me.nmTolerance_3.MaskInput = "nnn.n"
        Me.nmTolerance_3.Name = "nmTolerance_3"
        Me.nmTolerance_3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmTolerance_3.PromptChar = " "c
        Me.nmTolerance_3.Size = New System.Drawing.Size(64, 21)
        Me.nmTolerance_3.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmTolerance_3.TabIndex = 52
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(378, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 20)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Tolerance :"
        Me.Label5.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'TxtHodnota_3
        '
        Me.TxtHodnota_3.AutoSize = True
        Me.TxtHodnota_3.Location = New System.Drawing.Point(264, 70)
        Me.TxtHodnota_3.Name = "TxtHodnota_3"
        Me.TxtHodnota_3.Size = New System.Drawing.Size(82, 21)
        Me.TxtHodnota_3.TabIndex = 50
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(244, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 20)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "="
        Me.Label6.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'CboVlastnost_3
        '
        Me.CboVlastnost_3.AutoSize = True
        Me.CboVlastnost_3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboVlastnost_3.Location = New System.Drawing.Point(4, 70)
        Me.CboVlastnost_3.MaxDropDownItems = 20
        Me.CboVlastnost_3.Name = "CboVlastnost_3"
        Me.CboVlastnost_3.Size = New System.Drawing.Size(238, 21)
        Me.CboVlastnost_3.TabIndex = 48
        '
        'nmTolerance_2
        '
        Me.nmTolerance_2.FormatString = "##0.0"
        Me.nmTolerance_2.Location = New System.Drawing.Point(444, 48)
        Me.nmTolerance_2.MaskInput = "nnn.n"
        Me.nmTolerance_2.Name = "nmTolerance_2"
        Me.nmTolerance_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmTolerance_2.PromptChar = " "c
        Me.nmTolerance_2.Size = New System.Drawing.Size(64, 21)
        Me.nmTolerance_2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmTolerance_2.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(378, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Tolerance :"
        Me.Label3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'TxtHodnota_2
        '
        Me.TxtHodnota_2.AutoSize = True
        Me.TxtHodnota_2.Location = New System.Drawing.Point(264, 48)
        Me.TxtHodnota_2.Name = "TxtHodnota_2"
        Me.TxtHodnota_2.Size = New System.Drawing.Size(82, 21)
        Me.TxtHodnota_2.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(244, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 20)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "="
        Me.Label4.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'CboVlastnost_2
        '
        Me.CboVlastnost_2.AutoSize = True
        Me.CboVlastnost_2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboVlastnost_2.Location = New System.Drawing.Point(4, 48)
        Me.CboVlastnost_2.MaxDropDownItems = 20
        Me.CboVlastnost_2.Name = "CboVlastnost_2"
        Me.CboVlastnost_2.Size = New System.Drawing.Size(238, 21)
        Me.CboVlastnost_2.TabIndex = 43
        '
        'nmTolerance_1
        '
        Me.nmTolerance_1.FormatString = "##0.0"
        Me.nmTolerance_1.Location = New System.Drawing.Point(444, 26)
        Me.nmTolerance_1.MaskInput = "nnn.n"
        Me.nmTolerance_1.Name = "nmTolerance_1"
        Me.nmTolerance_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmTolerance_1.PromptChar = " "c
        Me.nmTolerance_1.Size = New System.Drawing.Size(64, 21)
        Me.nmTolerance_1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmTolerance_1.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(378, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Tolerance :"
        Me.Label2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'TxtHodnota_1
        '
        Me.TxtHodnota_1.AutoSize = True
        Me.TxtHodnota_1.Location = New System.Drawing.Point(264, 26)
        Me.TxtHodnota_1.Name = "TxtHodnota_1"
        Me.TxtHodnota_1.Size = New System.Drawing.Size(82, 21)
        Me.TxtHodnota_1.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(244, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 20)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "="
        Me.Label1.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        '
        'CboVlastnost_1
        '
        Me.CboVlastnost_1.AutoSize = True
        Me.CboVlastnost_1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboVlastnost_1.Location = New System.Drawing.Point(4, 26)
        Me.CboVlastnost_1.MaxDropDownItems = 20
        Me.CboVlastnost_1.Name = "CboVlastnost_1"
        Me.CboVlastnost_1.Size = New System.Drawing.Size(238, 21)
        Me.CboVlastnost_1.TabIndex = 38
        '
        'CboPodskupiny
        '
        Me.CboPodskupiny.AutoSize = True
        Me.CboPodskupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPodskupiny.Location = New System.Drawing.Point(4, 4)
        Me.CboPodskupiny.MaxDropDownItems = 25
        Me.CboPodskupiny.Name = "CboPodskupiny"
        Me.CboPodskupiny.Size = New System.Drawing.Size(504, 21)
        Me.CboPodskupiny.TabIndex = 37
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnHledat)
        Me.Panel1.Controls.Add(Me.UltraTabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(674, 174)
        Me.Panel1.TabIndex = 0
        '
        'BtnHledat
        '
        Me.BtnHledat.Location = New System.Drawing.Point(528, 138)
        Me.BtnHledat.Name = "BtnHledat"
        Me.BtnHledat.Size = New System.Drawing.Size(84, 28)
        Me.BtnHledat.TabIndex = 1
        Me.BtnHledat.Text = "Hledat"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 6)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(514, 160)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Nastavení hledání"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(512, 139)
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 199)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(674, 222)
        Me.Grd.TabIndex = 1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Text = "Tools"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool2.SharedProps.Caption = "Otevřít"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        '
        '_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.Name = "_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left"
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 396)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(674, 25)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.Name = "_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right"
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 396)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.Name = "_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top"
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(674, 25)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 421)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(674, 27)
        Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Synaptic_Cross_Vlastnosti_Hledani
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Cross_Vlastnosti_Hledani"
        Me.Size = New System.Drawing.Size(674, 448)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.nmTolerance_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVlastnost_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmTolerance_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVlastnost_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmTolerance_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVlastnost_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmTolerance_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVlastnost_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmTolerance_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVlastnost_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPodskupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblMJ_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_1 As Ixleza.Controls.ILabel
    Friend WithEvents nmTolerance_5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota_5 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost_5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmTolerance_4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota_4 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost_4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmTolerance_3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmTolerance_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmTolerance_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtHodnota_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboPodskupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnHledat As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Vlastnosti_Hledani_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
