<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrideleni
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmPrideleni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPrideleni_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPrideleni_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents ChkVraceno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Vraceno As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CalendarCombo_DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CalendarCombo_DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CalendarCombo_DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.DT_Vraceno = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.ChkVraceno = New Ixleza.Controls.IStandardCheckBox
        Me.CboOsoba = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmPrideleni_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmPrideleni_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.DT_Vraceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrideleni_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(330, 177)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:28#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(248, 177)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:27#>"
        Me.BtnOK.Text = "Uložit"
        '
        'DT_Vraceno
        '
        Me.DT_Vraceno.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Vraceno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vraceno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.DT_Vraceno.DateButtons.Add(CalendarCombo_DateButton1)
        Me.DT_Vraceno.Location = New System.Drawing.Point(126, 80)
        Me.DT_Vraceno.Name = "DT_Vraceno"
        Me.DT_Vraceno.NonAutoSizeHeight = 23
        Me.DT_Vraceno.Size = New System.Drawing.Size(144, 21)
        Me.DT_Vraceno.TabIndex = 278
        Me.DT_Vraceno.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(126, 104)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(286, 64)
        Me.TxtPoznamka.TabIndex = 275
        '
        'Label13
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance1
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(10, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 20)
        Me.Label13.TabIndex = 280
        Me.Label13.Tag = "<LS:26#>"
        Me.Label13.Text = "Poznámka :"
        '
        'ChkVraceno
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.ChkVraceno.Appearance = Appearance3
        Me.ChkVraceno.BackColor = System.Drawing.Color.Transparent
        Me.ChkVraceno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkVraceno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVraceno.Location = New System.Drawing.Point(10, 80)
        Me.ChkVraceno.Name = "ChkVraceno"
        Me.ChkVraceno.Size = New System.Drawing.Size(114, 20)
        Me.ChkVraceno.TabIndex = 279
        Me.ChkVraceno.Tag = "<LS:25#>"
        Me.ChkVraceno.Text = "Vráceno :"
        '
        'CboOsoba
        '
        Me.CboOsoba.AutoSize = False
        Me.CboOsoba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboOsoba.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.CboOsoba.Location = New System.Drawing.Point(126, 12)
        Me.CboOsoba.Name = "CboOsoba"
        Me.CboOsoba.Size = New System.Drawing.Size(286, 20)
        Me.CboOsoba.TabIndex = 273
        '
        'DT_Od
        '
        Me.DT_Od.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.DT_Od.DateButtons.Add(CalendarCombo_DateButton2)
        Me.DT_Od.Location = New System.Drawing.Point(126, 36)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(144, 21)
        Me.DT_Od.TabIndex = 277
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label7
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance4
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.TabIndex = 276
        Me.Label7.Tag = "<LS:22#>"
        Me.Label7.Text = "Přiděleno komu :"
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 274
        Me.Label4.Tag = "<LS:23#>"
        Me.Label4.Text = "Přiděleno od :"
        '
        'DT_Do
        '
        Me.DT_Do.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Do.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Do.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.DT_Do.DateButtons.Add(CalendarCombo_DateButton3)
        Me.DT_Do.Location = New System.Drawing.Point(126, 58)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(144, 21)
        Me.DT_Do.TabIndex = 282
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 281
        Me.Label1.Tag = "<LS:24#>"
        Me.Label1.Text = "Přiděleno do :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardSkinned
        '
        'FrmPrideleni_Fill_Panel
        '
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.DT_Do)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.DT_Vraceno)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.Label13)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.ChkVraceno)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.CboOsoba)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.Label7)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmPrideleni_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmPrideleni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrideleni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrideleni_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmPrideleni_Fill_Panel.Name = "FrmPrideleni_Fill_Panel"
        Me.FrmPrideleni_Fill_Panel.Size = New System.Drawing.Size(418, 211)
        Me.FrmPrideleni_Fill_Panel.TabIndex = 0
        '
        '_FrmPrideleni_Toolbars_Dock_Area_Left
        '
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.Name = "_FrmPrideleni_Toolbars_Dock_Area_Left"
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 211)
        Me._FrmPrideleni_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_Toolbars_Dock_Area_Right
        '
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(422, 24)
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.Name = "_FrmPrideleni_Toolbars_Dock_Area_Right"
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 211)
        Me._FrmPrideleni_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_Toolbars_Dock_Area_Top
        '
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.Name = "_FrmPrideleni_Toolbars_Dock_Area_Top"
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(426, 24)
        Me._FrmPrideleni_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPrideleni_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 235)
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.Name = "_FrmPrideleni_Toolbars_Dock_Area_Bottom"
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(426, 4)
        Me._FrmPrideleni_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmPrideleni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(426, 239)
        Me.Controls.Add(Me.FrmPrideleni_Fill_Panel)
        Me.Controls.Add(Me._FrmPrideleni_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPrideleni_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPrideleni_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPrideleni_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPrideleni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:21#>"
        Me.Text = "Přidělení majetku do užívání"
        CType(Me.DT_Vraceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrideleni_Fill_Panel.ResumeLayout(False)
        Me.FrmPrideleni_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CboOsoba As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
