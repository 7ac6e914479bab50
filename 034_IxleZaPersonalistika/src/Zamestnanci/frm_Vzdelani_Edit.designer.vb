Namespace Zamestnanci
Partial Class frm_Vzdelani_Edit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Vzdelani_Edit))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.cboState = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.tSchool = New Ixleza.Controls.ITextEditor()
        Me.tClasses = New Ixleza.Controls.ITextEditor()
        Me.tEducEnd = New Ixleza.Controls.ITextEditor()
        Me.tEducExam = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.cboType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisStav = New Ixleza.Controls.IStandardButton()
        Me.btnCisDruh = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_Education_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tSchool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tEducEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tEducExam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Education_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance4
        Me.Label8.Location = New System.Drawing.Point(8, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 284
        Me.Label8.Text = "Škola :"
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "Počet tříd :"
        '
        'Label1
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance6
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Druh studia :"
        '
        'Label2
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance7
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 286
        Me.Label2.Text = "Rok ukončení :"
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Stav :"
        '
        'cboState
        '
        Me.cboState.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboState.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboState.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboState.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboState.Location = New System.Drawing.Point(112, 8)
        Me.cboState.MaxDropDownItems = 15
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(272, 20)
        Me.cboState.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(316, 161)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(224, 161)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Uložit"
        '
        'tSchool
        '
        Me.tSchool.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tSchool.Location = New System.Drawing.Point(112, 56)
        Me.tSchool.MaxLength = 100
        Me.tSchool.Name = "tSchool"
        Me.tSchool.Size = New System.Drawing.Size(292, 20)
        Me.tSchool.TabIndex = 3
        '
        'tClasses
        '
        Me.tClasses.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tClasses.Location = New System.Drawing.Point(112, 80)
        Me.tClasses.MaxLength = 2
        Me.tClasses.Name = "tClasses"
        Me.tClasses.Size = New System.Drawing.Size(100, 20)
        Me.tClasses.TabIndex = 4
        '
        'tEducEnd
        '
        Me.tEducEnd.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tEducEnd.Location = New System.Drawing.Point(112, 104)
        Me.tEducEnd.MaxLength = 12
        Me.tEducEnd.Name = "tEducEnd"
        Me.tEducEnd.Size = New System.Drawing.Size(100, 20)
        Me.tEducEnd.TabIndex = 5
        '
        'tEducExam
        '
        Me.tEducExam.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tEducExam.Location = New System.Drawing.Point(112, 128)
        Me.tEducExam.MaxLength = 100
        Me.tEducExam.Name = "tEducExam"
        Me.tEducExam.Size = New System.Drawing.Size(292, 20)
        Me.tEducExam.TabIndex = 6
        '
        'Label5
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance9
        Me.Label5.Location = New System.Drawing.Point(8, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.TabIndex = 292
        Me.Label5.Text = "Druh zkoušky :"
        '
        'cboType
        '
        Me.cboType.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboType.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboType.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboType.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboType.Location = New System.Drawing.Point(112, 32)
        Me.cboType.MaxDropDownItems = 15
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(272, 20)
        Me.cboType.TabIndex = 2
        '
        'btnCisStav
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btnCisStav.Appearance = Appearance3
        Me.btnCisStav.ForeColor = System.Drawing.Color.Black
        Me.btnCisStav.Location = New System.Drawing.Point(384, 8)
        Me.btnCisStav.Name = "btnCisStav"
        Me.btnCisStav.ShowOutline = False
        Me.btnCisStav.Size = New System.Drawing.Size(21, 19)
        Me.btnCisStav.TabIndex = 386
        Me.btnCisStav.TabStop = False
        '
        'btnCisDruh
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.btnCisDruh.Appearance = Appearance2
        Me.btnCisDruh.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruh.Location = New System.Drawing.Point(384, 32)
        Me.btnCisDruh.Name = "btnCisDruh"
        Me.btnCisDruh.ShowOutline = False
        Me.btnCisDruh.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDruh.TabIndex = 387
        Me.btnCisDruh.TabStop = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        'frm_Education_Edit_Fill_Panel
        '
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.btnCisDruh)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.btnCisStav)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.cboType)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label5)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.tEducExam)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.tEducEnd)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.tClasses)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.tSchool)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.cboState)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label8)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_Education_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Education_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Education_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Education_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Education_Edit_Fill_Panel.Name = "frm_Education_Edit_Fill_Panel"
        Me.frm_Education_Edit_Fill_Panel.Size = New System.Drawing.Size(414, 200)
        Me.frm_Education_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_Education_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Education_Edit_Toolbars_Dock_Area_Left"
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 200)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Education_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(418, 24)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Education_Edit_Toolbars_Dock_Area_Right"
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 200)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Education_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Education_Edit_Toolbars_Dock_Area_Top"
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(422, 24)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Education_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 224)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Education_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(422, 4)
        Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Vzdelani_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(422, 228)
        Me.Controls.Add(Me.frm_Education_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_Education_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Education_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Education_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Education_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Education_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vzdělání"
        CType(Me.cboState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tSchool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tEducEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tEducExam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Education_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Education_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboState As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents tSchool As Ixleza.Controls.ITextEditor
    Friend WithEvents tClasses As Ixleza.Controls.ITextEditor
    Friend WithEvents tEducEnd As Ixleza.Controls.ITextEditor
    Friend WithEvents tEducExam As Ixleza.Controls.ITextEditor
    Friend WithEvents cboType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisStav As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Education_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Education_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Education_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Education_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Education_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnCisDruh As Ixleza.Controls.IStandardButton

End Class
End Namespace
