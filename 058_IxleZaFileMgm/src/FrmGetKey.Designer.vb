<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGetKey
    Inherits  Ixleza.Controls.IForm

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

    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmGetKey_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmGetKey_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGetKey_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGetKey_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGetKey_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TxtKlic As Ixleza.Controls.ITextEditor
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGetKey))
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.TxtKlic = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.FrmGetKey_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmGetKey_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGetKey_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGetKey_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.TxtKlic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGetKey_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(241, 87)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:13#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(155, 87)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:12#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtKlic
        '
        Me.TxtKlic.Location = New System.Drawing.Point(74, 60)
        Me.TxtKlic.Name = "TxtKlic"
        Me.TxtKlic.Size = New System.Drawing.Size(250, 21)
        Me.TxtKlic.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(74, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 6
        Me.Label1.Tag = "<LS:11#>"
        Me.Label1.Text = "Zadejte klíč pro dešifrování souboru"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InboxControlStyler1.SetStyleSettings(Me.PictureBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(74, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 9
        Me.Label2.Tag = "<LS:10#>"
        Me.Label2.Text = "Šifrovací klíč"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmGetKey_Fill_Panel
        '
        Me.FrmGetKey_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.PictureBox1)
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.TxtKlic)
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmGetKey_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmGetKey_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGetKey_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGetKey_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmGetKey_Fill_Panel.Name = "FrmGetKey_Fill_Panel"
        Me.FrmGetKey_Fill_Panel.Size = New System.Drawing.Size(331, 123)
        Me.InboxControlStyler1.SetStyleSettings(Me.FrmGetKey_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FrmGetKey_Fill_Panel.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmGetKey_Toolbars_Dock_Area_Left
        '
        Me._FrmGetKey_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGetKey_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmGetKey_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmGetKey_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGetKey_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmGetKey_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmGetKey_Toolbars_Dock_Area_Left.Name = "_FrmGetKey_Toolbars_Dock_Area_Left"
        Me._FrmGetKey_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 123)
        Me._FrmGetKey_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGetKey_Toolbars_Dock_Area_Right
        '
        Me._FrmGetKey_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGetKey_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmGetKey_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmGetKey_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGetKey_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmGetKey_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(335, 24)
        Me._FrmGetKey_Toolbars_Dock_Area_Right.Name = "_FrmGetKey_Toolbars_Dock_Area_Right"
        Me._FrmGetKey_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 123)
        Me._FrmGetKey_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGetKey_Toolbars_Dock_Area_Top
        '
        Me._FrmGetKey_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGetKey_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmGetKey_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGetKey_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGetKey_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGetKey_Toolbars_Dock_Area_Top.Name = "_FrmGetKey_Toolbars_Dock_Area_Top"
        Me._FrmGetKey_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(339, 24)
        Me._FrmGetKey_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGetKey_Toolbars_Dock_Area_Bottom
        '
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 147)
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.Name = "_FrmGetKey_Toolbars_Dock_Area_Bottom"
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(339, 4)
        Me._FrmGetKey_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmGetKey
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(339, 151)
        Me.Controls.Add(Me.FrmGetKey_Fill_Panel)
        Me.Controls.Add(Me._FrmGetKey_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmGetKey_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmGetKey_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmGetKey_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGetKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:9#>"
        Me.Text = "Klíč pro dešifrování souboru"
        CType(Me.TxtKlic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGetKey_Fill_Panel.ResumeLayout(False)
        Me.FrmGetKey_Fill_Panel.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
