<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNavrhar_VolbaDodavatele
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

    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmNavrhar_VolbaDodavatele_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNavrhar_VolbaDodavatele))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(450, 177)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(450, 177)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(372, 215)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 349
        Me.BtnStorno.Tag = "<LS:28#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(290, 215)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 348
        Me.BtnOK.Tag = "<LS:27#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(452, 198)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 350
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Dodavatel"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:26#>"
        Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(450, 177)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmNavrhar_VolbaDodavatele_Fill_Panel
        '
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Name = "FrmNavrhar_VolbaDodavatele_Fill_Panel"
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.Size = New System.Drawing.Size(460, 249)
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.TabIndex = 0
        '
        '_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left
        '
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.Name = "_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left"
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 249)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right
        '
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(464, 24)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.Name = "_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right"
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 249)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top
        '
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.Name = "_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top"
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(468, 24)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom
        '
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 273)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.Name = "_FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom"
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(468, 4)
        Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmNavrhar_VolbaDodavatele
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(468, 277)
        Me.Controls.Add(Me.FrmNavrhar_VolbaDodavatele_Fill_Panel)
        Me.Controls.Add(Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmNavrhar_VolbaDodavatele_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmNavrhar_VolbaDodavatele"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:25#>"
        Me.Text = "Návrh zásilky - volba dodavatele"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmNavrhar_VolbaDodavatele_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
