Partial Class FrmPrideleni_ZL
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmPrideleni_ZL_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPrideleni_ZL_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_ZL_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_ZL_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents CboUzivatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboTypUkolu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Limit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CLR_Back As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents CLR_Fore As Infragistics.Win.UltraWinEditors.UltraColorPicker

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboUzivatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.nm_Limit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.CLR_Back = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.CLR_Fore = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CboTypUkolu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmPrideleni_ZL_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.CboUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLR_Fore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypUkolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrideleni_ZL_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(319, 122)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:416#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(237, 122)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:415#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label8
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance3
        Me.Label8.Location = New System.Drawing.Point(6, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(188, 18)
        Me.Label8.TabIndex = 316
        Me.Label8.Tag = "<LS:412#>"
        Me.Label8.Text = "Pozadí řádku :"
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(6, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 18)
        Me.Label2.TabIndex = 313
        Me.Label2.Tag = "<LS:411#>"
        Me.Label2.Text = "Přidělený uživatel :"
        '
        'Label3
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance5
        Me.Label3.Location = New System.Drawing.Point(4, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 18)
        Me.Label3.TabIndex = 317
        Me.Label3.Tag = "<LS:413#>"
        Me.Label3.Text = "Barva textu v řádku :"
        '
        'CboUzivatel
        '
        Me.CboUzivatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboUzivatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboUzivatel.Location = New System.Drawing.Point(196, 28)
        Me.CboUzivatel.MaxDropDownItems = 15
        Me.CboUzivatel.Name = "CboUzivatel"
        Me.CboUzivatel.Size = New System.Drawing.Size(204, 19)
        Me.CboUzivatel.TabIndex = 312
        '
        'Label5
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance1
        Me.Label5.Location = New System.Drawing.Point(4, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 18)
        Me.Label5.TabIndex = 318
        Me.Label5.Tag = "<LS:414#>"
        Me.Label5.Text = "Limit (dny) :"
        '
        'nm_Limit
        '
        Me.nm_Limit.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Limit.FormatString = "#"
        Me.nm_Limit.Location = New System.Drawing.Point(196, 94)
        Me.nm_Limit.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Limit.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Limit.MaskInput = "nnn"
        Me.nm_Limit.MaxValue = 365
        Me.nm_Limit.MinValue = 0
        Me.nm_Limit.Name = "nm_Limit"
        Me.nm_Limit.NullText = "0"
        Me.nm_Limit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Limit.Size = New System.Drawing.Size(78, 19)
        Me.nm_Limit.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Limit.TabIndex = 319
        Me.nm_Limit.Value = 1
        '
        'CLR_Back
        '
        Me.CLR_Back.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CLR_Back.Location = New System.Drawing.Point(196, 50)
        Me.CLR_Back.Name = "CLR_Back"
        Me.CLR_Back.Size = New System.Drawing.Size(204, 19)
        Me.CLR_Back.TabIndex = 314
        Me.CLR_Back.Text = "Control"
        '
        'CLR_Fore
        '
        Me.CLR_Fore.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CLR_Fore.Location = New System.Drawing.Point(196, 72)
        Me.CLR_Fore.Name = "CLR_Fore"
        Me.CLR_Fore.Size = New System.Drawing.Size(204, 19)
        Me.CLR_Fore.TabIndex = 315
        Me.CLR_Fore.Text = "Control"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 18)
        Me.Label1.TabIndex = 321
        Me.Label1.Tag = "<LS:410#>"
        Me.Label1.Text = "Typ úkolu :"
        '
        'CboTypUkolu
        '
        Me.CboTypUkolu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTypUkolu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypUkolu.Location = New System.Drawing.Point(196, 6)
        Me.CboTypUkolu.MaxDropDownItems = 15
        Me.CboTypUkolu.Name = "CboTypUkolu"
        Me.CboTypUkolu.Size = New System.Drawing.Size(204, 19)
        Me.CboTypUkolu.TabIndex = 320
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmPrideleni_ZL_Fill_Panel
        '
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.CboTypUkolu)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.Label8)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.CboUzivatel)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.Label5)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.nm_Limit)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.CLR_Back)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.CLR_Fore)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmPrideleni_ZL_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmPrideleni_ZL_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrideleni_ZL_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrideleni_ZL_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmPrideleni_ZL_Fill_Panel.Name = "FrmPrideleni_ZL_Fill_Panel"
        Me.FrmPrideleni_ZL_Fill_Panel.Size = New System.Drawing.Size(407, 156)
        Me.FrmPrideleni_ZL_Fill_Panel.TabIndex = 0
        '
        '_FrmPrideleni_ZL_Toolbars_Dock_Area_Left
        '
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.Name = "_FrmPrideleni_ZL_Toolbars_Dock_Area_Left"
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 156)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_ZL_Toolbars_Dock_Area_Right
        '
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(411, 24)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.Name = "_FrmPrideleni_ZL_Toolbars_Dock_Area_Right"
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 156)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_ZL_Toolbars_Dock_Area_Top
        '
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.Name = "_FrmPrideleni_ZL_Toolbars_Dock_Area_Top"
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(415, 24)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 180)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.Name = "_FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom"
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(415, 4)
        Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmPrideleni_ZL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(415, 184)
        Me.Controls.Add(Me.FrmPrideleni_ZL_Fill_Panel)
        Me.Controls.Add(Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPrideleni_ZL_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPrideleni_ZL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:409#>"
        Me.Text = "Přidělení úkolu uživateli"
        CType(Me.CboUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLR_Fore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypUkolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrideleni_ZL_Fill_Panel.ResumeLayout(False)
        Me.FrmPrideleni_ZL_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
