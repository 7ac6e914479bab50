<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zaruka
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

    Friend WithEvents nm_ZarukaRoky As Ixleza.Controls.INumericEditor

    Friend WithEvents nm_ZarukaMesice As Ixleza.Controls.INumericEditor

    Friend WithEvents nm_ZarukaDny As Ixleza.Controls.INumericEditor

    Friend WithEvents Label1 As Ixleza.Controls.ILabel

    Friend WithEvents Label2 As Ixleza.Controls.ILabel

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

    Friend WithEvents Zaruka_Fill_Panel As System.Windows.Forms.Panel

    Friend WithEvents _Zaruka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents _Zaruka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents _Zaruka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents _Zaruka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label3 As Ixleza.Controls.ILabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zaruka))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.nm_ZarukaRoky = New Ixleza.Controls.INumericEditor()
        Me.nm_ZarukaMesice = New Ixleza.Controls.INumericEditor()
        Me.nm_ZarukaDny = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Zaruka_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Zaruka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Zaruka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Zaruka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Zaruka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.nm_ZarukaRoky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ZarukaMesice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ZarukaDny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Zaruka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(68, 83)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 107
        Me.BtnOK.Tag = "<LS:549#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(164, 83)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 108
        Me.BtnStorno.Tag = "<LS:550#>"
        Me.BtnStorno.Text = "Storno"
        '
        'nm_ZarukaRoky
        '
        Me.nm_ZarukaRoky.AutoSize = False
        Me.nm_ZarukaRoky.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaRoky.FormatString = "0"
        Me.nm_ZarukaRoky.Location = New System.Drawing.Point(184, 54)
        Me.nm_ZarukaRoky.MaskInput = "nnn"
        Me.nm_ZarukaRoky.Name = "nm_ZarukaRoky"
        Me.nm_ZarukaRoky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaRoky.Size = New System.Drawing.Size(66, 20)
        Me.nm_ZarukaRoky.TabIndex = 133
        '
        'nm_ZarukaMesice
        '
        Me.nm_ZarukaMesice.AutoSize = False
        Me.nm_ZarukaMesice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaMesice.FormatString = "0"
        Me.nm_ZarukaMesice.Location = New System.Drawing.Point(184, 32)
        Me.nm_ZarukaMesice.MaskInput = "nnn"
        Me.nm_ZarukaMesice.Name = "nm_ZarukaMesice"
        Me.nm_ZarukaMesice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaMesice.Size = New System.Drawing.Size(66, 18)
        Me.nm_ZarukaMesice.TabIndex = 132
        '
        'nm_ZarukaDny
        '
        Me.nm_ZarukaDny.AutoSize = False
        Me.nm_ZarukaDny.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaDny.FormatString = "0"
        Me.nm_ZarukaDny.Location = New System.Drawing.Point(184, 10)
        Me.nm_ZarukaDny.MaskInput = "nnn"
        Me.nm_ZarukaDny.Name = "nm_ZarukaDny"
        Me.nm_ZarukaDny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaDny.Size = New System.Drawing.Size(66, 18)
        Me.nm_ZarukaDny.TabIndex = 131
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 16)
        Me.Label1.TabIndex = 134
        Me.Label1.Tag = "<LS:546#>"
        Me.Label1.Text = "Záruka na položku - dny :"
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.Location = New System.Drawing.Point(6, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 16)
        Me.Label2.TabIndex = 135
        Me.Label2.Tag = "<LS:547#>"
        Me.Label2.Text = "Záruka na položku - měsíce :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 16)
        Me.Label3.TabIndex = 136
        Me.Label3.Tag = "<LS:548#>"
        Me.Label3.Text = "Záruka na položku - roky :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Zaruka_Fill_Panel
        '
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label3)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label2)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaDny)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaMesice)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaRoky)
        Me.Zaruka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Zaruka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zaruka_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Zaruka_Fill_Panel.Name = "Zaruka_Fill_Panel"
        Me.Zaruka_Fill_Panel.Size = New System.Drawing.Size(262, 122)
        Me.Zaruka_Fill_Panel.TabIndex = 0
        '
        '_Zaruka_Toolbars_Dock_Area_Left
        '
        Me._Zaruka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zaruka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Zaruka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Zaruka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._Zaruka_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Zaruka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Zaruka_Toolbars_Dock_Area_Left.Name = "_Zaruka_Toolbars_Dock_Area_Left"
        Me._Zaruka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 122)
        Me._Zaruka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zaruka_Toolbars_Dock_Area_Right
        '
        Me._Zaruka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zaruka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Zaruka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Zaruka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._Zaruka_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Zaruka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(266, 24)
        Me._Zaruka_Toolbars_Dock_Area_Right.Name = "_Zaruka_Toolbars_Dock_Area_Right"
        Me._Zaruka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 122)
        Me._Zaruka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zaruka_Toolbars_Dock_Area_Top
        '
        Me._Zaruka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zaruka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Zaruka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Zaruka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._Zaruka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Zaruka_Toolbars_Dock_Area_Top.Name = "_Zaruka_Toolbars_Dock_Area_Top"
        Me._Zaruka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(270, 24)
        Me._Zaruka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zaruka_Toolbars_Dock_Area_Bottom
        '
        Me._Zaruka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zaruka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Zaruka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Zaruka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._Zaruka_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Zaruka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 146)
        Me._Zaruka_Toolbars_Dock_Area_Bottom.Name = "_Zaruka_Toolbars_Dock_Area_Bottom"
        Me._Zaruka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(270, 4)
        Me._Zaruka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Zaruka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(270, 150)
        Me.Controls.Add(Me.Zaruka_Fill_Panel)
        Me.Controls.Add(Me._Zaruka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Zaruka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Zaruka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Zaruka_Toolbars_Dock_Area_Bottom)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zaruka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:545#>"
        Me.Text = "Zaruka"
        CType(Me.nm_ZarukaRoky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ZarukaMesice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ZarukaDny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Zaruka_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
