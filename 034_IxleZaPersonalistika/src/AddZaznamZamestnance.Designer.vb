<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddZaznamZamestnance
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.txtZaznam = New Ixleza.Controls.ITextEditor()
        Me.cboTypZaznamu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.AddZaznamZamestnance_Fill_Panel = New System.Windows.Forms.Panel()
        Me.btnCisTypy = New Ixleza.Controls.IStandardButton()
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.txtZaznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypZaznamu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddZaznamZamestnance_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(445, 290)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 276
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(357, 290)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 275
        Me.BtnOK.Text = "Uložit"
        '
        'txtZaznam
        '
        Me.txtZaznam.AcceptsReturn = True
        Me.txtZaznam.AcceptsTab = True
        Me.txtZaznam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZaznam.Location = New System.Drawing.Point(12, 37)
        Me.txtZaznam.MaxLength = 4000
        Me.txtZaznam.Multiline = True
        Me.txtZaznam.Name = "txtZaznam"
        Me.txtZaznam.NullText = "Sem vepište text záznamu. (max. 4000 znaků)"
        Appearance1.FontData.ItalicAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.DarkGray
        Appearance1.TextHAlignAsString = "Center"
        Me.txtZaznam.NullTextAppearance = Appearance1
        Me.txtZaznam.Size = New System.Drawing.Size(514, 247)
        Me.txtZaznam.TabIndex = 277
        '
        'cboTypZaznamu
        '
        Me.cboTypZaznamu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboTypZaznamu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypZaznamu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypZaznamu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboTypZaznamu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypZaznamu.Location = New System.Drawing.Point(12, 12)
        Me.cboTypZaznamu.MaxDropDownItems = 15
        Me.cboTypZaznamu.Name = "cboTypZaznamu"
        Me.cboTypZaznamu.Size = New System.Drawing.Size(488, 19)
        Me.cboTypZaznamu.SyncWithCurrencyManager = False
        Me.cboTypZaznamu.TabIndex = 278
        Me.cboTypZaznamu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AddZaznamZamestnance_Fill_Panel
        '
        Me.AddZaznamZamestnance_Fill_Panel.Controls.Add(Me.btnCisTypy)
        Me.AddZaznamZamestnance_Fill_Panel.Controls.Add(Me.cboTypZaznamu)
        Me.AddZaznamZamestnance_Fill_Panel.Controls.Add(Me.txtZaznam)
        Me.AddZaznamZamestnance_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddZaznamZamestnance_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddZaznamZamestnance_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddZaznamZamestnance_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddZaznamZamestnance_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.AddZaznamZamestnance_Fill_Panel.Name = "AddZaznamZamestnance_Fill_Panel"
        Me.AddZaznamZamestnance_Fill_Panel.Size = New System.Drawing.Size(534, 325)
        Me.InboxControlStyler1.SetStyleSettings(Me.AddZaznamZamestnance_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.AddZaznamZamestnance_Fill_Panel.TabIndex = 0
        '
        'btnCisTypy
        '
        Me.btnCisTypy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.Ciselnik_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCisTypy.Appearance = Appearance2
        Me.btnCisTypy.Location = New System.Drawing.Point(504, 12)
        Me.btnCisTypy.Name = "btnCisTypy"
        Me.btnCisTypy.Size = New System.Drawing.Size(21, 19)
        Me.btnCisTypy.TabIndex = 279
        '
        '_AddZaznamZamestnance_Toolbars_Dock_Area_Left
        '
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.Name = "_AddZaznamZamestnance_Toolbars_Dock_Area_Left"
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 325)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_AddZaznamZamestnance_Toolbars_Dock_Area_Right
        '
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(538, 24)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.Name = "_AddZaznamZamestnance_Toolbars_Dock_Area_Right"
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 325)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddZaznamZamestnance_Toolbars_Dock_Area_Top
        '
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.Name = "_AddZaznamZamestnance_Toolbars_Dock_Area_Top"
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(542, 24)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddZaznamZamestnance_Toolbars_Dock_Area_Bottom
        '
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 349)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.Name = "_AddZaznamZamestnance_Toolbars_Dock_Area_Bottom"
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(542, 4)
        Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AddZaznamZamestnance
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(542, 353)
        Me.Controls.Add(Me.AddZaznamZamestnance_Fill_Panel)
        Me.Controls.Add(Me._AddZaznamZamestnance_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddZaznamZamestnance_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddZaznamZamestnance_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AddZaznamZamestnance_Toolbars_Dock_Area_Bottom)
        Me.Name = "AddZaznamZamestnance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Záznam zaměstnance"
        CType(Me.txtZaznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypZaznamu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddZaznamZamestnance_Fill_Panel.ResumeLayout(False)
        Me.AddZaznamZamestnance_Fill_Panel.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtZaznam As Ixleza.Controls.ITextEditor
    Friend WithEvents cboTypZaznamu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddZaznamZamestnance_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddZaznamZamestnance_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddZaznamZamestnance_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddZaznamZamestnance_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddZaznamZamestnance_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnCisTypy As Ixleza.Controls.IStandardButton
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler

End Class
