<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEncrypt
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

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtKlic As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents CboAlgoritmus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmEncrypt_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmEncrypt_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEncrypt_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEncrypt_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmEncrypt_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TxtKlic2 As Ixleza.Controls.ITextEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEncrypt))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtKlic = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtKlic2 = New Ixleza.Controls.ITextEditor()
        Me.CboAlgoritmus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.FrmEncrypt_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmEncrypt_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEncrypt_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEncrypt_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKlic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKlic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboAlgoritmus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmEncrypt_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(266, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 15
        Me.Label2.Tag = "<LS:2#>"
        Me.Label2.Text = "Šifrovací klíč"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InboxControlStyler1.SetStyleSettings(Me.PictureBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'TxtKlic
        '
        Me.TxtKlic.Location = New System.Drawing.Point(184, 86)
        Me.TxtKlic.Name = "TxtKlic"
        Me.TxtKlic.Size = New System.Drawing.Size(162, 21)
        Me.TxtKlic.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(82, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 12
        Me.Label1.Tag = "<LS:3#>"
        Me.Label1.Text = "Zadejte klíč pro šifrování souboru"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(269, 137)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Tag = "<LS:8#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(183, 137)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:7#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(82, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label3.TabIndex = 16
        Me.Label3.Tag = "<LS:5#>"
        Me.Label3.Text = "Klíč :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(82, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label4.TabIndex = 17
        Me.Label4.Tag = "<LS:4#>"
        Me.Label4.Text = "Algoritmus :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(82, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label5.TabIndex = 19
        Me.Label5.Tag = "<LS:6#>"
        Me.Label5.Text = "Klíč (potvrzení) :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtKlic2
        '
        Me.TxtKlic2.Location = New System.Drawing.Point(184, 108)
        Me.TxtKlic2.Name = "TxtKlic2"
        Me.TxtKlic2.Size = New System.Drawing.Size(162, 21)
        Me.TxtKlic2.TabIndex = 18
        '
        'CboAlgoritmus
        '
        Me.CboAlgoritmus.AutoSize = False
        Me.CboAlgoritmus.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboAlgoritmus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboAlgoritmus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboAlgoritmus.Location = New System.Drawing.Point(184, 62)
        Me.CboAlgoritmus.Name = "CboAlgoritmus"
        Me.CboAlgoritmus.Size = New System.Drawing.Size(162, 22)
        Me.CboAlgoritmus.TabIndex = 294
        '
        'FrmEncrypt_Fill_Panel
        '
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.CboAlgoritmus)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.Label5)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.TxtKlic2)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.PictureBox1)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.TxtKlic)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmEncrypt_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmEncrypt_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEncrypt_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEncrypt_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmEncrypt_Fill_Panel.Name = "FrmEncrypt_Fill_Panel"
        Me.FrmEncrypt_Fill_Panel.Size = New System.Drawing.Size(357, 171)
        Me.InboxControlStyler1.SetStyleSettings(Me.FrmEncrypt_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FrmEncrypt_Fill_Panel.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmEncrypt_Toolbars_Dock_Area_Left
        '
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.Name = "_FrmEncrypt_Toolbars_Dock_Area_Left"
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 171)
        Me._FrmEncrypt_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEncrypt_Toolbars_Dock_Area_Right
        '
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(361, 24)
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.Name = "_FrmEncrypt_Toolbars_Dock_Area_Right"
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 171)
        Me._FrmEncrypt_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEncrypt_Toolbars_Dock_Area_Top
        '
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.Name = "_FrmEncrypt_Toolbars_Dock_Area_Top"
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(365, 24)
        Me._FrmEncrypt_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmEncrypt_Toolbars_Dock_Area_Bottom
        '
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 195)
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.Name = "_FrmEncrypt_Toolbars_Dock_Area_Bottom"
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(365, 4)
        Me._FrmEncrypt_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmEncrypt
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(365, 199)
        Me.Controls.Add(Me.FrmEncrypt_Fill_Panel)
        Me.Controls.Add(Me._FrmEncrypt_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmEncrypt_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmEncrypt_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmEncrypt_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmEncrypt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:1#>"
        Me.Text = "Šifrování souborů"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKlic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKlic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboAlgoritmus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmEncrypt_Fill_Panel.ResumeLayout(False)
        Me.FrmEncrypt_Fill_Panel.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
