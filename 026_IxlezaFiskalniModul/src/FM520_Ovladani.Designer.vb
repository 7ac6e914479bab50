Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM520_Ovladani
    Inherits Controls.IForm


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
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim OstatníTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSmena")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UzavDen")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UzavMes")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VypisGrand")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ostatní")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSmena")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UzavDen")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UzavMes")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VypisGrand")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ostatní")
        Dim InitModulTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InitModul")
        Dim ButtonTool208 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KontrolaDenSum")
        Dim ButtonTool215 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KontrolaMesSum")
        Dim ButtonTool219 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KopieDenniUzav")
        Dim ButtonTool220 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KopieMesUzav")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InitModul")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KontrolaDenSum")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KontrolaMesSum")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KopieDenniUzav")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KopieMesUzav")
        Me.FiskalniModul_Fill_Panel = New System.Windows.Forms.Panel
        Me.lblPosledniMesicniUzaverka = New Controls.ILabel
        Me.lblPosledniDenniUzaverka = New Controls.ILabel
        Me.lblPosledniSmena = New Controls.ILabel
        Me.UltraLabel3 = New Controls.ILabel
        Me.UltraLabel2 = New Controls.ILabel
        Me.UltraLabel1 = New Controls.ILabel
        Me.btnClose = New System.Windows.Forms.Button
        Me._FiskalniModul_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Controls.IToolbar
        Me._FiskalniModul_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FiskalniModul_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.FiskalniModul_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FiskalniModul_Fill_Panel
        '
        Me.FiskalniModul_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.lblPosledniMesicniUzaverka)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.lblPosledniDenniUzaverka)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.lblPosledniSmena)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.FiskalniModul_Fill_Panel.Controls.Add(Me.btnClose)
        Me.FiskalniModul_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FiskalniModul_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiskalniModul_Fill_Panel.Location = New System.Drawing.Point(8, 58)
        Me.FiskalniModul_Fill_Panel.Name = "FiskalniModul_Fill_Panel"
        Me.FiskalniModul_Fill_Panel.Size = New System.Drawing.Size(501, 184)
        Me.FiskalniModul_Fill_Panel.TabIndex = 0
        '
        'lblPosledniMesicniUzaverka
        '
        Me.lblPosledniMesicniUzaverka.Location = New System.Drawing.Point(169, 82)
        Me.lblPosledniMesicniUzaverka.Name = "lblPosledniMesicniUzaverka"
        Me.lblPosledniMesicniUzaverka.Size = New System.Drawing.Size(138, 23)
        Me.lblPosledniMesicniUzaverka.TabIndex = 6
        Me.lblPosledniMesicniUzaverka.Text = "13.11.2009"
        '
        'lblPosledniDenniUzaverka
        '
        Me.lblPosledniDenniUzaverka.Location = New System.Drawing.Point(169, 53)
        Me.lblPosledniDenniUzaverka.Name = "lblPosledniDenniUzaverka"
        Me.lblPosledniDenniUzaverka.Size = New System.Drawing.Size(138, 23)
        Me.lblPosledniDenniUzaverka.TabIndex = 5
        Me.lblPosledniDenniUzaverka.Text = "13.11.2009"
        '
        'lblPosledniSmena
        '
        Me.lblPosledniSmena.Location = New System.Drawing.Point(169, 24)
        Me.lblPosledniSmena.Name = "lblPosledniSmena"
        Me.lblPosledniSmena.Size = New System.Drawing.Size(138, 23)
        Me.lblPosledniSmena.TabIndex = 4
        Me.lblPosledniSmena.Text = "13.11.2009"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.Location = New System.Drawing.Point(19, 82)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Poslední měsíční uzávěrka :"
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.Location = New System.Drawing.Point(19, 53)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Poslední denní uzávěrka :"
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.Location = New System.Drawing.Point(19, 24)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Aktuálně otevřená směna :"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(400, 148)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Zavřít"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        '_FiskalniModul_Toolbars_Dock_Area_Left
        '
        Me._FiskalniModul_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FiskalniModul_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FiskalniModul_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FiskalniModul_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FiskalniModul_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FiskalniModul_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 58)
        Me._FiskalniModul_Toolbars_Dock_Area_Left.Name = "_FiskalniModul_Toolbars_Dock_Area_Left"
        Me._FiskalniModul_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 184)
        Me._FiskalniModul_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {OstatníTool, ButtonTool3, ButtonTool5, ButtonTool7, PopupMenuTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1.SharedPropsInternal.Caption = "Otevřít novou směnu"
        ButtonTool4.SharedPropsInternal.Caption = "Denní uzávěrka"
        ButtonTool6.SharedPropsInternal.Caption = "Měsíční uzávěrka"
        ButtonTool8.SharedPropsInternal.Caption = "Výpis Grand Totálů"
        PopupMenuTool2.SharedPropsInternal.Caption = "Ostatní"
        ButtonTool208.InstanceProps.IsFirstInGroup = True
        ButtonTool219.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {InitModulTool, ButtonTool208, ButtonTool215, ButtonTool219, ButtonTool220})
        ButtonTool2.SharedPropsInternal.Caption = "Inicializace modulu"
        ButtonTool9.SharedPropsInternal.Caption = "Kontrola denních sum"
        ButtonTool10.SharedPropsInternal.Caption = "Kontrola měsíčních sum"
        ButtonTool11.SharedPropsInternal.Caption = "Kopie poslední denní uzávěrky"
        ButtonTool12.SharedPropsInternal.Caption = "Kopie poslední měsíční uzávěrky"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool4, ButtonTool6, ButtonTool8, PopupMenuTool2, ButtonTool2, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        '
        '_FiskalniModul_Toolbars_Dock_Area_Right
        '
        Me._FiskalniModul_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FiskalniModul_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FiskalniModul_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FiskalniModul_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FiskalniModul_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FiskalniModul_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(509, 58)
        Me._FiskalniModul_Toolbars_Dock_Area_Right.Name = "_FiskalniModul_Toolbars_Dock_Area_Right"
        Me._FiskalniModul_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 184)
        Me._FiskalniModul_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FiskalniModul_Toolbars_Dock_Area_Top
        '
        Me._FiskalniModul_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FiskalniModul_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FiskalniModul_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FiskalniModul_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FiskalniModul_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FiskalniModul_Toolbars_Dock_Area_Top.Name = "_FiskalniModul_Toolbars_Dock_Area_Top"
        Me._FiskalniModul_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(517, 58)
        Me._FiskalniModul_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FiskalniModul_Toolbars_Dock_Area_Bottom
        '
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 242)
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.Name = "_FiskalniModul_Toolbars_Dock_Area_Bottom"
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(517, 8)
        Me._FiskalniModul_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FM520_Ovladani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 250)
        Me.Controls.Add(Me.FiskalniModul_Fill_Panel)
        Me.Controls.Add(Me._FiskalniModul_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FiskalniModul_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FiskalniModul_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FiskalniModul_Toolbars_Dock_Area_Bottom)
        Me.Name = "FiskalniModul"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fiskální Modul FM520"
        Me.FiskalniModul_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Controls.IToolbar
    Friend WithEvents FiskalniModul_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents _FiskalniModul_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FiskalniModul_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FiskalniModul_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FiskalniModul_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lblPosledniMesicniUzaverka As Controls.ILabel
    Friend WithEvents lblPosledniDenniUzaverka As Controls.ILabel
    Friend WithEvents lblPosledniSmena As Controls.ILabel
    Friend WithEvents UltraLabel3 As Controls.ILabel
    Friend WithEvents UltraLabel2 As Controls.ILabel
    Friend WithEvents UltraLabel1 As Controls.ILabel
End Class
