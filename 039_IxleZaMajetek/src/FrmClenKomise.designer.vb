Partial Class FrmClenKomise
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim _Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.CboOsoba = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmClenKomise_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmClenKomise_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmClenKomise_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmClenKomise_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.CboOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmClenKomise_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(331, 43)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:112#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(249, 43)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:111#>"
        Me.BtnOK.Text = "Uložit"
        '
        'CboOsoba
        '
        Me.CboOsoba.AutoSize = False
        Me.CboOsoba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.CboOsoba.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.CboOsoba.Location = New System.Drawing.Point(126, 12)
        Me.CboOsoba.Name = "CboOsoba"
        Me.CboOsoba.Size = New System.Drawing.Size(286, 20)
        Me.CboOsoba.TabIndex = 273
        '
        'Label7
        '
        _Appearance10.TextHAlignAsString = "Right"
        Me.Label7.Appearance = _Appearance10
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.TabIndex = 276
        Me.Label7.Tag = "<LS:110#>"
        Me.Label7.Text = "Jméno člena komise :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmClenKomise_Fill_Panel
        '
        Me.FrmClenKomise_Fill_Panel.Controls.Add(Me.CboOsoba)
        Me.FrmClenKomise_Fill_Panel.Controls.Add(Me.Label7)
        Me.FrmClenKomise_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmClenKomise_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmClenKomise_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmClenKomise_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmClenKomise_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmClenKomise_Fill_Panel.Name = "FrmClenKomise_Fill_Panel"
        Me.FrmClenKomise_Fill_Panel.Size = New System.Drawing.Size(419, 77)
        Me.FrmClenKomise_Fill_Panel.TabIndex = 0
        '
        '_FrmClenKomise_Toolbars_Dock_Area_Left
        '
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.Name = "_FrmClenKomise_Toolbars_Dock_Area_Left"
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 77)
        Me._FrmClenKomise_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmClenKomise_Toolbars_Dock_Area_Right
        '
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(423, 24)
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.Name = "_FrmClenKomise_Toolbars_Dock_Area_Right"
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 77)
        Me._FrmClenKomise_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmClenKomise_Toolbars_Dock_Area_Top
        '
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.Name = "_FrmClenKomise_Toolbars_Dock_Area_Top"
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(427, 24)
        Me._FrmClenKomise_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmClenKomise_Toolbars_Dock_Area_Bottom
        '
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 101)
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.Name = "_FrmClenKomise_Toolbars_Dock_Area_Bottom"
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(427, 4)
        Me._FrmClenKomise_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmClenKomise
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(427, 105)
        Me.Controls.Add(Me.FrmClenKomise_Fill_Panel)
        Me.Controls.Add(Me._FrmClenKomise_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmClenKomise_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmClenKomise_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmClenKomise_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmClenKomise"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:109#>"
        Me.Text = "Člen likvidační komise"
        CType(Me.CboOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmClenKomise_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents CboOsoba As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmClenKomise_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmClenKomise_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmClenKomise_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmClenKomise_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmClenKomise_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
