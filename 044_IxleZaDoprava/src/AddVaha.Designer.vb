<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddVaha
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
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.lbl_cislozasilky = New Ixleza.Controls.ILabel
        Me.lbl_prijemce = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.AddVaha_Fill_Panel = New System.Windows.Forms.Panel
        Me._AddVaha_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddVaha_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddVaha_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddVaha_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.chkSobotniDoruceni = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddVaha_Fill_Panel.SuspendLayout()
        CType(Me.chkSobotniDoruceni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.AutoTranslate = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:20#>"
        Me.Label1.Text = "Zásilka číslo :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.AutoTranslate = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:21#>"
        Me.Label2.Text = "Příjemce :"
        '
        'lbl_cislozasilky
        '
        Me.lbl_cislozasilky.AutoSize = True
        Me.lbl_cislozasilky.AutoTranslate = True
        Me.lbl_cislozasilky.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_cislozasilky.Location = New System.Drawing.Point(128, 8)
        Me.lbl_cislozasilky.Name = "lbl_cislozasilky"
        Me.lbl_cislozasilky.Size = New System.Drawing.Size(47, 17)
        Me.lbl_cislozasilky.TabIndex = 2
        Me.lbl_cislozasilky.Text = "Label3"
        '
        'lbl_prijemce
        '
        Me.lbl_prijemce.AutoSize = True
        Me.lbl_prijemce.AutoTranslate = True
        Me.lbl_prijemce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_prijemce.Location = New System.Drawing.Point(128, 31)
        Me.lbl_prijemce.Name = "lbl_prijemce"
        Me.lbl_prijemce.Size = New System.Drawing.Size(47, 17)
        Me.lbl_prijemce.TabIndex = 3
        Me.lbl_prijemce.Text = "Label3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.AutoTranslate = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "<LS:22#>"
        Me.Label3.Text = "Váha zásilky v kg :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(131, 53)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(274, 20)
        Me.TextBox1.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.AutoTranslate = True
        Me.Button1.Location = New System.Drawing.Point(316, 106)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(89, 24)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "OK"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'AddVaha_Fill_Panel
        '
        Me.AddVaha_Fill_Panel.Controls.Add(Me.chkSobotniDoruceni)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.Button1)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.TextBox1)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.Label3)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.lbl_prijemce)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.lbl_cislozasilky)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddVaha_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddVaha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddVaha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddVaha_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.AddVaha_Fill_Panel.Name = "AddVaha_Fill_Panel"
        Me.AddVaha_Fill_Panel.Size = New System.Drawing.Size(415, 140)
        Me.AddVaha_Fill_Panel.TabIndex = 0
        '
        '_AddVaha_Toolbars_Dock_Area_Left
        '
        Me._AddVaha_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddVaha_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddVaha_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddVaha_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddVaha_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AddVaha_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._AddVaha_Toolbars_Dock_Area_Left.Name = "_AddVaha_Toolbars_Dock_Area_Left"
        Me._AddVaha_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 140)
        Me._AddVaha_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddVaha_Toolbars_Dock_Area_Right
        '
        Me._AddVaha_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddVaha_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddVaha_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddVaha_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddVaha_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AddVaha_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(419, 27)
        Me._AddVaha_Toolbars_Dock_Area_Right.Name = "_AddVaha_Toolbars_Dock_Area_Right"
        Me._AddVaha_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 140)
        Me._AddVaha_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddVaha_Toolbars_Dock_Area_Top
        '
        Me._AddVaha_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddVaha_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddVaha_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddVaha_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddVaha_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddVaha_Toolbars_Dock_Area_Top.Name = "_AddVaha_Toolbars_Dock_Area_Top"
        Me._AddVaha_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(423, 27)
        Me._AddVaha_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddVaha_Toolbars_Dock_Area_Bottom
        '
        Me._AddVaha_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddVaha_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddVaha_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddVaha_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddVaha_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AddVaha_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 167)
        Me._AddVaha_Toolbars_Dock_Area_Bottom.Name = "_AddVaha_Toolbars_Dock_Area_Bottom"
        Me._AddVaha_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(423, 4)
        Me._AddVaha_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'chkSobotniDoruceni
        '
        Me.chkSobotniDoruceni.Location = New System.Drawing.Point(131, 80)
        Me.chkSobotniDoruceni.Name = "chkSobotniDoruceni"
        Me.chkSobotniDoruceni.Size = New System.Drawing.Size(274, 20)
        Me.chkSobotniDoruceni.TabIndex = 7
        Me.chkSobotniDoruceni.Text = "Sobotní doručení"
        '
        'AddVaha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(423, 171)
        Me.Controls.Add(Me.AddVaha_Fill_Panel)
        Me.Controls.Add(Me._AddVaha_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddVaha_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddVaha_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AddVaha_Toolbars_Dock_Area_Top)
        Me.Name = "AddVaha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:19#>"
        Me.Text = "Zadejte k váhu zásilce"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddVaha_Fill_Panel.ResumeLayout(False)
        Me.AddVaha_Fill_Panel.PerformLayout()
        CType(Me.chkSobotniDoruceni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents lbl_cislozasilky As Ixleza.Controls.ILabel
    Friend WithEvents lbl_prijemce As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddVaha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddVaha_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddVaha_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddVaha_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddVaha_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chkSobotniDoruceni As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
