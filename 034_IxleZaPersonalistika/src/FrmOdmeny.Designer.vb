<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOdmeny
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOdmeny))
        Me.AX_Odmeny1 = New Personalistika.Zamestnanci.AX_Odmeny()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmOdmeny_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmOdmeny_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmOdmeny_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AX_Odmeny1
        '
        Me.AX_Odmeny1.ColHeaders = True
        Me.AX_Odmeny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Odmeny1.Hide_Aktivni = False
        Me.AX_Odmeny1.Hide_Castka = False
        Me.AX_Odmeny1.Hide_Datum = False
        Me.AX_Odmeny1.Hide_Druh = False
        Me.AX_Odmeny1.Hide_Jmeno = False
        Me.AX_Odmeny1.Hide_Popis = False
        Me.AX_Odmeny1.Hide_Styl = False
        Me.AX_Odmeny1.Hide_Zavedl = False
        Me.AX_Odmeny1.Hide_Zpracovano = False
        Me.AX_Odmeny1.Hide_Zrusil = False
        Me.AX_Odmeny1.Location = New System.Drawing.Point(4, 57)
        Me.AX_Odmeny1.Name = "AX_Odmeny1"
        Me.AX_Odmeny1.Show_AddButton = False
        Me.AX_Odmeny1.Size = New System.Drawing.Size(822, 445)
        Me.AX_Odmeny1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cboYear)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboMonth)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(822, 30)
        Me.Panel1.TabIndex = 2
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(212, 4)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 1900
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(84, 21)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.cboYear.TabIndex = 397
        Me.cboYear.Value = 2000
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(176, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 396
        Me.Label2.Text = "Rok:"
        '
        'cboMonth
        '
        Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboMonth.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(52, 4)
        Me.cboMonth.MaxDropDownItems = 15
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(114, 19)
        Me.cboMonth.TabIndex = 395
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "Měsíc:"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_FrmOdmeny_Toolbars_Dock_Area_Left
        '
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.Name = "_FrmOdmeny_Toolbars_Dock_Area_Left"
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 475)
        Me._FrmOdmeny_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmOdmeny_Toolbars_Dock_Area_Right
        '
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(826, 27)
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.Name = "_FrmOdmeny_Toolbars_Dock_Area_Right"
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 475)
        Me._FrmOdmeny_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmOdmeny_Toolbars_Dock_Area_Top
        '
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.Name = "_FrmOdmeny_Toolbars_Dock_Area_Top"
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(830, 27)
        Me._FrmOdmeny_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmOdmeny_Toolbars_Dock_Area_Bottom
        '
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 502)
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.Name = "_FrmOdmeny_Toolbars_Dock_Area_Bottom"
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(830, 4)
        Me._FrmOdmeny_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmOdmeny
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(830, 506)
        Me.Controls.Add(Me.AX_Odmeny1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._FrmOdmeny_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmOdmeny_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmOdmeny_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmOdmeny_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOdmeny"
        Me.Text = "Přehled odměn a pokut zaměstnanců"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AX_Odmeny1 As Personalistika.Zamestnanci.AX_Odmeny
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmOdmeny_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmeny_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmeny_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmOdmeny_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
End Class
