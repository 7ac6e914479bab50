<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addZamestnanec_Wizard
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.AddUzivatel_Wizard_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.TxtRodneCislo = New Ixleza.Controls.ITextEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.TxtPrijmeni = New Ixleza.Controls.ITextEditor
        Me.TxtJmeno = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboTitulPred = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboTitulZa = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddUzivatel_Wizard_Fill_Panel.SuspendLayout()
        CType(Me.TxtRodneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTitulPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTitulZa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddUzivatel_Wizard_Fill_Panel
        '
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.TxtRodneCislo)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.TxtPrijmeni)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.TxtJmeno)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.Label7)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.Label3)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.CboTitulPred)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddUzivatel_Wizard_Fill_Panel.Controls.Add(Me.CboTitulZa)
        Me.AddUzivatel_Wizard_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddUzivatel_Wizard_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddUzivatel_Wizard_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.AddUzivatel_Wizard_Fill_Panel.Name = "AddUzivatel_Wizard_Fill_Panel"
        Me.AddUzivatel_Wizard_Fill_Panel.Size = New System.Drawing.Size(352, 172)
        Me.InboxControlStyler1.SetStyleSettings(Me.AddUzivatel_Wizard_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.AddUzivatel_Wizard_Fill_Panel.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(209, 7)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(135, 18)
        Me.UltraLabel2.TabIndex = 263
        Me.UltraLabel2.Text = "(pouze čísla bez lomítka)"
        '
        'TxtRodneCislo
        '
        Me.TxtRodneCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.TxtRodneCislo.Location = New System.Drawing.Point(99, 6)
        Me.TxtRodneCislo.MaxLength = 16
        Me.TxtRodneCislo.Name = "TxtRodneCislo"
        Me.TxtRodneCislo.Size = New System.Drawing.Size(104, 19)
        Me.TxtRodneCislo.TabIndex = 0
        Me.TxtRodneCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(262, 136)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 6
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(19, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(78, 18)
        Me.UltraLabel1.TabIndex = 262
        Me.UltraLabel1.Text = "Rodné číslo :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(174, 136)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Text = "Uložit"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance2
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(19, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 18)
        Me.Label6.TabIndex = 259
        Me.Label6.Text = "Titul :"
        '
        'TxtPrijmeni
        '
        Me.TxtPrijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.TxtPrijmeni.Location = New System.Drawing.Point(99, 75)
        Me.TxtPrijmeni.Name = "TxtPrijmeni"
        Me.TxtPrijmeni.Size = New System.Drawing.Size(246, 19)
        Me.TxtPrijmeni.TabIndex = 3
        Me.TxtPrijmeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtJmeno
        '
        Me.TxtJmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.TxtJmeno.Location = New System.Drawing.Point(99, 53)
        Me.TxtJmeno.Name = "TxtJmeno"
        Me.TxtJmeno.Size = New System.Drawing.Size(246, 19)
        Me.TxtJmeno.TabIndex = 2
        Me.TxtJmeno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance5
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(19, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 18)
        Me.Label7.TabIndex = 260
        Me.Label7.Text = "Titul za :"
        '
        'Label3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance6
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(19, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 18)
        Me.Label3.TabIndex = 238
        Me.Label3.Text = "Příjmení :"
        '
        'CboTitulPred
        '
        Me.CboTitulPred.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboTitulPred.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.CboTitulPred.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ComboBox
        Me.CboTitulPred.Location = New System.Drawing.Point(99, 31)
        Me.CboTitulPred.MaxDropDownItems = 15
        Me.CboTitulPred.Name = "CboTitulPred"
        Me.CboTitulPred.Size = New System.Drawing.Size(70, 19)
        Me.CboTitulPred.SyncWithCurrencyManager = False
        Me.CboTitulPred.TabIndex = 1
        Me.CboTitulPred.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(19, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 234
        Me.Label2.Text = "Jméno :"
        '
        'CboTitulZa
        '
        Me.CboTitulZa.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboTitulZa.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.CboTitulZa.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ComboBox
        Me.CboTitulZa.Location = New System.Drawing.Point(99, 97)
        Me.CboTitulZa.MaxDropDownItems = 15
        Me.CboTitulZa.Name = "CboTitulZa"
        Me.CboTitulZa.Size = New System.Drawing.Size(70, 19)
        Me.CboTitulZa.SyncWithCurrencyManager = False
        Me.CboTitulZa.TabIndex = 4
        Me.CboTitulZa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_AddUzivatel_Wizard_Toolbars_Dock_Area_Left
        '
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.Name = "_AddUzivatel_Wizard_Toolbars_Dock_Area_Left"
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 172)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_AddUzivatel_Wizard_Toolbars_Dock_Area_Right
        '
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(356, 24)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.Name = "_AddUzivatel_Wizard_Toolbars_Dock_Area_Right"
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 172)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddUzivatel_Wizard_Toolbars_Dock_Area_Top
        '
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.Name = "_AddUzivatel_Wizard_Toolbars_Dock_Area_Top"
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(360, 24)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom
        '
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 196)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.Name = "_AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom"
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(360, 4)
        Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'addZamestnanec_Wizard
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.Controls.Add(Me.AddUzivatel_Wizard_Fill_Panel)
        Me.Controls.Add(Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addZamestnanec_Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Průvodce přidáním zaměstnance"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddUzivatel_Wizard_Fill_Panel.ResumeLayout(False)
        Me.AddUzivatel_Wizard_Fill_Panel.PerformLayout()
        CType(Me.TxtRodneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTitulPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTitulZa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddUzivatel_Wizard_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddUzivatel_Wizard_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddUzivatel_Wizard_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddUzivatel_Wizard_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddUzivatel_Wizard_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TxtRodneCislo As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPrijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtJmeno As Ixleza.Controls.ITextEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboTitulZa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboTitulPred As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
End Class
