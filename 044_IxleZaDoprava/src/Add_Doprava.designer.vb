<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Doprava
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

    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblInfoName As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Doprava_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Doprava_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Doprava_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Doprava_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Doprava_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Doprava_Automat1 As IxleZa.Doprava.Synaptic_Doprava_Automat

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Doprava))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.LblInfoName = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Doprava_Automat1 = New IxleZa.Doprava.Synaptic_Doprava_Automat
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Add_Doprava_Fill_Panel = New System.Windows.Forms.Panel
        Me._Add_Doprava_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Doprava_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Doprava_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Doprava_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CboSkupina)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPopis)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtNazev)
        Me.UltraTabPageControl1.Controls.Add(Me.LblInfoName)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(518, 235)
        '
        'CboSkupina
        '
        Me.CboSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSkupina.Location = New System.Drawing.Point(118, 6)
        Me.CboSkupina.Name = "CboSkupina"
        Me.CboSkupina.Size = New System.Drawing.Size(404, 19)
        Me.CboSkupina.TabIndex = 246
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 18)
        Me.Label2.TabIndex = 34
        Me.Label2.Tag = "<LS:122#>"
        Me.Label2.Text = "Skupina doprav :"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(8, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 18)
        Me.Label1.TabIndex = 33
        Me.Label1.Tag = "<LS:124#>"
        Me.Label1.Text = "Popis :"
        '
        'TxtPopis
        '
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.Location = New System.Drawing.Point(118, 50)
        Me.TxtPopis.Multiline = True
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(404, 72)
        Me.TxtPopis.TabIndex = 32
        '
        'TxtNazev
        '
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazev.Location = New System.Drawing.Point(118, 28)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(404, 19)
        Me.TxtNazev.TabIndex = 31
        '
        'LblInfoName
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.LblInfoName.Appearance = Appearance3
        Me.LblInfoName.AutoTranslate = True
        Me.LblInfoName.Location = New System.Drawing.Point(8, 28)
        Me.LblInfoName.Name = "LblInfoName"
        Me.LblInfoName.Size = New System.Drawing.Size(108, 18)
        Me.LblInfoName.TabIndex = 30
        Me.LblInfoName.Tag = "<LS:123#>"
        Me.LblInfoName.Text = "Název dopravy :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(518, 238)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(518, 238)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Synaptic_Doprava_Automat1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(518, 238)
        '
        'Synaptic_Doprava_Automat1
        '
        Me.Synaptic_Doprava_Automat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Doprava_Automat1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Doprava_Automat1.Name = "Synaptic_Doprava_Automat1"
        Me.Synaptic_Doprava_Automat1.Size = New System.Drawing.Size(518, 238)
        Me.Synaptic_Doprava_Automat1.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(344, 272)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 28
        Me.BtnOK.Tag = "<LS:125#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(440, 272)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 29
        Me.BtnStorno.Tag = "<LS:126#>"
        Me.BtnStorno.Text = "Storno"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 6)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(522, 261)
        Me.UltraTabControl1.TabIndex = 32
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Základní informace"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Nastavení dopravy"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Nastavení tisku"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Automatické položky dokladů"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(518, 235)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_Doprava_Fill_Panel
        '
        Me.Add_Doprava_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_Doprava_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Doprava_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Doprava_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Doprava_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Doprava_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Add_Doprava_Fill_Panel.Name = "Add_Doprava_Fill_Panel"
        Me.Add_Doprava_Fill_Panel.Size = New System.Drawing.Size(536, 307)
        Me.Add_Doprava_Fill_Panel.TabIndex = 0
        '
        '_Add_Doprava_Toolbars_Dock_Area_Left
        '
        Me._Add_Doprava_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Doprava_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Doprava_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Doprava_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Doprava_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Doprava_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Add_Doprava_Toolbars_Dock_Area_Left.Name = "_Add_Doprava_Toolbars_Dock_Area_Left"
        Me._Add_Doprava_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 307)
        Me._Add_Doprava_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Doprava_Toolbars_Dock_Area_Right
        '
        Me._Add_Doprava_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Doprava_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Doprava_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Doprava_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Doprava_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Doprava_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(540, 27)
        Me._Add_Doprava_Toolbars_Dock_Area_Right.Name = "_Add_Doprava_Toolbars_Dock_Area_Right"
        Me._Add_Doprava_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 307)
        Me._Add_Doprava_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Doprava_Toolbars_Dock_Area_Top
        '
        Me._Add_Doprava_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Doprava_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Doprava_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Doprava_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Doprava_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Doprava_Toolbars_Dock_Area_Top.Name = "_Add_Doprava_Toolbars_Dock_Area_Top"
        Me._Add_Doprava_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(544, 27)
        Me._Add_Doprava_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Doprava_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 334)
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.Name = "_Add_Doprava_Toolbars_Dock_Area_Bottom"
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(544, 4)
        Me._Add_Doprava_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Doprava
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(544, 338)
        Me.Controls.Add(Me.Add_Doprava_Fill_Panel)
        Me.Controls.Add(Me._Add_Doprava_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Doprava_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Doprava_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Add_Doprava_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Doprava"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:121#>"
        Me.Text = "Doprava"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Doprava_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
