<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Seznam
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Seznam))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboKvalita = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboZdrojPapiru = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Tisk_Seznam_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_Seznam_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kopie)
        Me.UltraTabPageControl1.Controls.Add(Me.CboTiskarna)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(416, 52)
        '
        'BtnSeting
        '
        Me.BtnSeting.Location = New System.Drawing.Point(346, 4)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 334
        Me.BtnSeting.Tag = "<LS:114#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:113#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.Location = New System.Drawing.Point(300, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:115#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboDokument.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokument.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDokument.Location = New System.Drawing.Point(86, 4)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(258, 19)
        Me.CboDokument.TabIndex = 251
        '
        'Label2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance5
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:112#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(346, 26)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboTiskarna.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTiskarna.Location = New System.Drawing.Point(86, 26)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(210, 19)
        Me.CboTiskarna.TabIndex = 250
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Label5)
        Me.UltraTabPageControl2.Controls.Add(Me.CboKvalita)
        Me.UltraTabPageControl2.Controls.Add(Me.Label4)
        Me.UltraTabPageControl2.Controls.Add(Me.CboZdrojPapiru)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(416, 52)
        '
        'Label5
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance6
        Me.Label5.Location = New System.Drawing.Point(8, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "<LS:117#>"
        Me.Label5.Text = "Zdroj papíru :"
        '
        'CboKvalita
        '
        Me.CboKvalita.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboKvalita.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboKvalita.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboKvalita.Location = New System.Drawing.Point(142, 4)
        Me.CboKvalita.Name = "CboKvalita"
        Me.CboKvalita.Size = New System.Drawing.Size(270, 19)
        Me.CboKvalita.TabIndex = 252
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance7
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:116#>"
        Me.Label4.Text = "Kvalita :"
        '
        'CboZdrojPapiru
        '
        Me.CboZdrojPapiru.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboZdrojPapiru.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboZdrojPapiru.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZdrojPapiru.Location = New System.Drawing.Point(142, 26)
        Me.CboZdrojPapiru.Name = "CboZdrojPapiru"
        Me.CboZdrojPapiru.Size = New System.Drawing.Size(268, 19)
        Me.CboZdrojPapiru.TabIndex = 253
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(342, 96)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:120#>"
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
        Me.BtnTisk.Location = New System.Drawing.Point(156, 96)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:118#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance2
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(250, 96)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 28)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:119#>"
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
        Me.UltraTabControl1.Size = New System.Drawing.Size(420, 78)
        Me.UltraTabControl1.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Možnosti"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Nastavení"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(416, 52)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        'Tisk_Seznam_Fill_Panel
        '
        Me.Tisk_Seznam_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Tisk_Seznam_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_Seznam_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_Seznam_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Seznam_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Seznam_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Seznam_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Tisk_Seznam_Fill_Panel.Name = "Tisk_Seznam_Fill_Panel"
        Me.Tisk_Seznam_Fill_Panel.Size = New System.Drawing.Size(438, 133)
        Me.Tisk_Seznam_Fill_Panel.TabIndex = 0
        '
        '_Tisk_Seznam_Toolbars_Dock_Area_Left
        '
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.Name = "_Tisk_Seznam_Toolbars_Dock_Area_Left"
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 133)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_Seznam_Toolbars_Dock_Area_Right
        '
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(442, 24)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.Name = "_Tisk_Seznam_Toolbars_Dock_Area_Right"
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 133)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_Seznam_Toolbars_Dock_Area_Top
        '
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.Name = "_Tisk_Seznam_Toolbars_Dock_Area_Top"
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(446, 24)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_Seznam_Toolbars_Dock_Area_Bottom
        '
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 157)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.Name = "_Tisk_Seznam_Toolbars_Dock_Area_Bottom"
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(446, 4)
        Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Tisk_Seznam
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(446, 161)
        Me.Controls.Add(Me.Tisk_Seznam_Fill_Panel)
        Me.Controls.Add(Me._Tisk_Seznam_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Tisk_Seznam_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Tisk_Seznam_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Tisk_Seznam_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_Seznam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:111#>"
        Me.Text = "Tisk"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_Seznam_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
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
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Tisk_Seznam_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Tisk_Seznam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Seznam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Seznam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_Seznam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
End Class
