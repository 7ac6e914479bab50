Namespace PracovniVykazy
Partial Class frm_UkoloveListy
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AX_UkoloveListy1 As AX_UkoloveListy
    Friend WithEvents AX_UkoloveListyDatum1 As AX_UkoloveListyDatum
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_UkoloveListy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_UkoloveListy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AX_UkoloveListy1 = New AX_UkoloveListy()
        Me.AX_UkoloveListyDatum1 = New AX_UkoloveListyDatum()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.LblCaption = New Ixleza.Controls.ILabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_UkoloveListy_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_UkoloveListy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_UkoloveListy1
        '
        Me.AX_UkoloveListy1.AllowLock = True
        Me.AX_UkoloveListy1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AX_UkoloveListy1.Location = New System.Drawing.Point(4, 103)
        Me.AX_UkoloveListy1.Name = "AX_UkoloveListy1"
        Me.AX_UkoloveListy1.Size = New System.Drawing.Size(742, 390)
        Me.AX_UkoloveListy1.TabIndex = 0
        '
        'AX_UkoloveListyDatum1
        '
        Me.AX_UkoloveListyDatum1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_UkoloveListyDatum1.Location = New System.Drawing.Point(0, 69)
        Me.AX_UkoloveListyDatum1.Name = "AX_UkoloveListyDatum1"
        Me.AX_UkoloveListyDatum1.Size = New System.Drawing.Size(754, 28)
        Me.AX_UkoloveListyDatum1.TabIndex = 1
        Me.AX_UkoloveListyDatum1.ValueMonth = -1
        Me.AX_UkoloveListyDatum1.ValueUser = -1
        Me.AX_UkoloveListyDatum1.ValueYear = 2000
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoTranslate = True
        Me.Button1.Location = New System.Drawing.Point(4, 499)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(112, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Tag = "<LS:120#>"
        Me.Button1.Text = "Svatky"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.LblCaption)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(754, 69)
        Me.Panel1.TabIndex = 348
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(74, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(672, 38)
        Me.UltraLabel1.TabIndex = 346
        Me.UltraLabel1.Tag = "<LS:119#>"
        Me.UltraLabel1.Text = "Zde najdete formulář pro vyplnění docházky"
        '
        'LblCaption
        '
        Me.LblCaption.AutoTranslate = True
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Location = New System.Drawing.Point(74, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(680, 33)
        Me.LblCaption.TabIndex = 343
        Me.LblCaption.Tag = "<LS:118#>"
        Me.LblCaption.Text = "Docházka zaměstnance"
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Image = My.Resources.CalendarVista_48
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(74, 67)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 344
        Me.PictureBox2.TabStop = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(754, 2)
        Me.UltraLabel4.TabIndex = 342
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
        'frm_UkoloveListy_Fill_Panel
        '
        Me.frm_UkoloveListy_Fill_Panel.Controls.Add(Me.AX_UkoloveListyDatum1)
        Me.frm_UkoloveListy_Fill_Panel.Controls.Add(Me.Panel1)
        Me.frm_UkoloveListy_Fill_Panel.Controls.Add(Me.Button1)
        Me.frm_UkoloveListy_Fill_Panel.Controls.Add(Me.AX_UkoloveListy1)
        Me.frm_UkoloveListy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_UkoloveListy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_UkoloveListy_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_UkoloveListy_Fill_Panel.Name = "frm_UkoloveListy_Fill_Panel"
        Me.frm_UkoloveListy_Fill_Panel.Size = New System.Drawing.Size(754, 530)
        Me.frm_UkoloveListy_Fill_Panel.TabIndex = 0
        '
        '_frm_UkoloveListy_Toolbars_Dock_Area_Left
        '
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.Name = "_frm_UkoloveListy_Toolbars_Dock_Area_Left"
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 530)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Toolbars_Dock_Area_Right
        '
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(758, 24)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.Name = "_frm_UkoloveListy_Toolbars_Dock_Area_Right"
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 530)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Toolbars_Dock_Area_Top
        '
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.Name = "_frm_UkoloveListy_Toolbars_Dock_Area_Top"
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(762, 24)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Toolbars_Dock_Area_Bottom
        '
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 554)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.Name = "_frm_UkoloveListy_Toolbars_Dock_Area_Bottom"
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(762, 4)
        Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_UkoloveListy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(762, 558)
        Me.Controls.Add(Me.frm_UkoloveListy_Fill_Panel)
        Me.Controls.Add(Me._frm_UkoloveListy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_UkoloveListy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_UkoloveListy_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frm_UkoloveListy_Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "frm_UkoloveListy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:117#>"
        Me.Text = "Pracovní výkaz"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_UkoloveListy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
