<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZamek
    Inherits Ixleza.Controls.IForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblText As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents BtnZamk As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmZamek_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmZamek_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZamek_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZamek_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmZamek_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOdemk As Ixleza.Controls.IStandardButton
    'NOTE: Для моджификации процедуры Windows Form используйте Windows Form Designer.  
    'Не изменяйте ее с помощью редактора исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmZamek))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblText = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnZamk = New Ixleza.Controls.IStandardButton()
        Me.BtnOdemk = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmZamek_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmZamek_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZamek_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZamek_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmZamek_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmZamek_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Label1.Appearance = Appearance13
        Me.Label1.BackColorInternal = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(388, 134)
        Me.Label1.TabIndex = 0
        '
        'LblText
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.LblText.Appearance = Appearance6
        Me.LblText.BackColorInternal = System.Drawing.Color.White
        Me.LblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblText.Location = New System.Drawing.Point(68, 14)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(314, 32)
        Me.LblText.TabIndex = 1
        Me.LblText.Tag = "<LS:163#>"
        Me.LblText.Text = "Doklad je uzamčen"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(305, 149)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:168#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnZamk
        '
        Me.BtnZamk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZamk.Appearance = Appearance14
        Me.BtnZamk.Location = New System.Drawing.Point(97, 150)
        Me.BtnZamk.Name = "BtnZamk"
        Me.BtnZamk.ShowOutline = False
        Me.BtnZamk.Size = New System.Drawing.Size(86, 28)
        Me.BtnZamk.TabIndex = 6
        Me.BtnZamk.Tag = "<LS:167#>"
        Me.BtnZamk.Text = "Zamknout"
        '
        'BtnOdemk
        '
        Me.BtnOdemk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOdemk.Appearance = Appearance7
        Me.BtnOdemk.Location = New System.Drawing.Point(7, 150)
        Me.BtnOdemk.Name = "BtnOdemk"
        Me.BtnOdemk.ShowOutline = False
        Me.BtnOdemk.Size = New System.Drawing.Size(86, 28)
        Me.BtnOdemk.TabIndex = 8
        Me.BtnOdemk.Tag = "<LS:166#>"
        Me.BtnOdemk.Text = "Odemknout"
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(70, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:164#>"
        Me.Label3.Text = "Uživatel :"
        '
        'Label4
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance9
        Me.Label4.BackColorInternal = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(70, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Tag = "<LS:165#>"
        Me.Label4.Text = "Datum :"
        '
        'LblUzivatel
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance10
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.White
        Me.LblUzivatel.Location = New System.Drawing.Point(150, 66)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(228, 18)
        Me.LblUzivatel.TabIndex = 11
        Me.LblUzivatel.Text = "---"
        '
        'LblDatum
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance11
        Me.LblDatum.BackColorInternal = System.Drawing.Color.White
        Me.LblDatum.Location = New System.Drawing.Point(150, 86)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(228, 18)
        Me.LblDatum.TabIndex = 12
        Me.LblDatum.Text = "---"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmZamek_Fill_Panel
        '
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.BtnOdemk)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.BtnZamk)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.LblText)
        Me.FrmZamek_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmZamek_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmZamek_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmZamek_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmZamek_Fill_Panel.Name = "FrmZamek_Fill_Panel"
        Me.FrmZamek_Fill_Panel.Size = New System.Drawing.Size(399, 184)
        Me.FrmZamek_Fill_Panel.TabIndex = 0
        '
        '_FrmZamek_Toolbars_Dock_Area_Left
        '
        Me._FrmZamek_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZamek_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZamek_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmZamek_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZamek_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmZamek_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmZamek_Toolbars_Dock_Area_Left.Name = "_FrmZamek_Toolbars_Dock_Area_Left"
        Me._FrmZamek_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 184)
        Me._FrmZamek_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZamek_Toolbars_Dock_Area_Right
        '
        Me._FrmZamek_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZamek_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZamek_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmZamek_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZamek_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmZamek_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(403, 24)
        Me._FrmZamek_Toolbars_Dock_Area_Right.Name = "_FrmZamek_Toolbars_Dock_Area_Right"
        Me._FrmZamek_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 184)
        Me._FrmZamek_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZamek_Toolbars_Dock_Area_Top
        '
        Me._FrmZamek_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZamek_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZamek_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmZamek_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZamek_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmZamek_Toolbars_Dock_Area_Top.Name = "_FrmZamek_Toolbars_Dock_Area_Top"
        Me._FrmZamek_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(407, 24)
        Me._FrmZamek_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmZamek_Toolbars_Dock_Area_Bottom
        '
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 208)
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.Name = "_FrmZamek_Toolbars_Dock_Area_Bottom"
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(407, 4)
        Me._FrmZamek_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmZamek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(407, 212)
        Me.Controls.Add(Me.FrmZamek_Fill_Panel)
        Me.Controls.Add(Me._FrmZamek_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmZamek_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmZamek_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmZamek_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmZamek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:162#>"
        Me.Text = "Uzamčení přijetého dokladu"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmZamek_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
