Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skoleni_Edit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skoleni_Edit))
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.tSpecifikace = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.cboTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chckNeomezenaPlatnost = New Ixleza.Controls.IStandardCheckBox()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.cboPlatnostOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.btnCisDruh = New Ixleza.Controls.IStandardButton()
        Me.rbZkouska = New Ixleza.Controls.IStandardOption()
        Me.rbSkoleni = New Ixleza.Controls.IStandardOption()
        Me.cboPlatnostDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_Skoleni_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.tSpecifikace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPlatnostOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPlatnostDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Skoleni_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance3
        Me.Label8.Location = New System.Drawing.Point(8, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 18)
        Me.Label8.TabIndex = 284
        Me.Label8.Text = "Platnost od :"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "Specifikace :"
        '
        'tSpecifikace
        '
        Me.tSpecifikace.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tSpecifikace.Location = New System.Drawing.Point(84, 64)
        Me.tSpecifikace.Multiline = True
        Me.tSpecifikace.Name = "tSpecifikace"
        Me.tSpecifikace.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tSpecifikace.Size = New System.Drawing.Size(292, 52)
        Me.tSpecifikace.TabIndex = 4
        '
        'Label1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance5
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 18)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Druh :"
        '
        'cboTyp
        '
        Me.cboTyp.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboTyp.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboTyp.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboTyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTyp.Location = New System.Drawing.Point(84, 40)
        Me.cboTyp.MaxDropDownItems = 15
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(268, 20)
        Me.cboTyp.TabIndex = 3
        '
        'chckNeomezenaPlatnost
        '
        Me.chckNeomezenaPlatnost.Checked = True
        Me.chckNeomezenaPlatnost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chckNeomezenaPlatnost.Location = New System.Drawing.Point(84, 148)
        Me.chckNeomezenaPlatnost.Name = "chckNeomezenaPlatnost"
        Me.chckNeomezenaPlatnost.Size = New System.Drawing.Size(152, 20)
        Me.chckNeomezenaPlatnost.TabIndex = 6
        Me.chckNeomezenaPlatnost.Text = "Neomezená platnost"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(285, 204)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(193, 204)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "Uložit"
        '
        'cboPlatnostOd
        '
        Me.cboPlatnostOd.BackColor = System.Drawing.SystemColors.Window
        Me.cboPlatnostOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboPlatnostOd.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboPlatnostOd.DateButtons.Add(DateButton1)
        Me.cboPlatnostOd.Format = "dd.MM.yyyy"
        Me.cboPlatnostOd.Location = New System.Drawing.Point(84, 120)
        Me.cboPlatnostOd.Name = "cboPlatnostOd"
        Me.cboPlatnostOd.NonAutoSizeHeight = 23
        Me.cboPlatnostOd.NullDateLabel = ""
        Me.cboPlatnostOd.Size = New System.Drawing.Size(138, 21)
        Me.cboPlatnostOd.TabIndex = 5
        Me.cboPlatnostOd.Value = resources.GetObject("cboPlatnostOd.Value")
        '
        'btnCisDruh
        '
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Me.btnCisDruh.Appearance = Appearance2
        Me.btnCisDruh.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruh.Location = New System.Drawing.Point(356, 40)
        Me.btnCisDruh.Name = "btnCisDruh"
        Me.btnCisDruh.ShowOutline = False
        Me.btnCisDruh.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDruh.TabIndex = 386
        Me.btnCisDruh.TabStop = False
        '
        'rbZkouska
        '
        Me.rbZkouska.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbZkouska.Location = New System.Drawing.Point(84, 12)
        Me.rbZkouska.Name = "rbZkouska"
        Me.rbZkouska.Size = New System.Drawing.Size(68, 20)
        Me.rbZkouska.TabIndex = 1
        Me.rbZkouska.Text = "Zkouška"
        '
        'rbSkoleni
        '
        Me.rbSkoleni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbSkoleni.Location = New System.Drawing.Point(160, 12)
        Me.rbSkoleni.Name = "rbSkoleni"
        Me.rbSkoleni.Size = New System.Drawing.Size(68, 20)
        Me.rbSkoleni.TabIndex = 2
        Me.rbSkoleni.Text = "Školení"
        '
        'cboPlatnostDo
        '
        Me.cboPlatnostDo.BackColor = System.Drawing.SystemColors.Window
        Me.cboPlatnostDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboPlatnostDo.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboPlatnostDo.DateButtons.Add(DateButton2)
        Me.cboPlatnostDo.Enabled = False
        Me.cboPlatnostDo.Format = "dd.MM.yyyy"
        Me.cboPlatnostDo.Location = New System.Drawing.Point(84, 172)
        Me.cboPlatnostDo.Name = "cboPlatnostDo"
        Me.cboPlatnostDo.NonAutoSizeHeight = 23
        Me.cboPlatnostDo.NullDateLabel = ""
        Me.cboPlatnostDo.Size = New System.Drawing.Size(138, 21)
        Me.cboPlatnostDo.TabIndex = 7
        Me.cboPlatnostDo.Value = resources.GetObject("cboPlatnostDo.Value")
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance6
        Me.Label2.Location = New System.Drawing.Point(8, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 18)
        Me.Label2.TabIndex = 390
        Me.Label2.Text = "Platnost do :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'frm_Skoleni_Edit_Fill_Panel
        '
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.cboPlatnostDo)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.rbSkoleni)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.rbZkouska)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.btnCisDruh)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.cboPlatnostOd)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.chckNeomezenaPlatnost)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.cboTyp)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.Label8)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.tSpecifikace)
        Me.frm_Skoleni_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Skoleni_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Skoleni_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Skoleni_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Skoleni_Edit_Fill_Panel.Name = "frm_Skoleni_Edit_Fill_Panel"
        Me.frm_Skoleni_Edit_Fill_Panel.Size = New System.Drawing.Size(383, 243)
        Me.frm_Skoleni_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_Skoleni_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Skoleni_Edit_Toolbars_Dock_Area_Left"
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 243)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Skoleni_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(387, 24)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Skoleni_Edit_Toolbars_Dock_Area_Right"
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 243)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Skoleni_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Skoleni_Edit_Toolbars_Dock_Area_Top"
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(391, 24)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 267)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(391, 4)
        Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Skoleni_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(391, 271)
        Me.Controls.Add(Me.frm_Skoleni_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Skoleni_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zkouška / školení spojené s výkonem povolání"
        CType(Me.tSpecifikace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPlatnostOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPlatnostDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Skoleni_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Skoleni_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents cboTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chckNeomezenaPlatnost As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents rbZkouska As Ixleza.Controls.IStandardOption
    Friend WithEvents rbSkoleni As Ixleza.Controls.IStandardOption
    Friend WithEvents btnCisDruh As Ixleza.Controls.IStandardButton
    Friend WithEvents cboPlatnostOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboPlatnostDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Skoleni_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Skoleni_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Skoleni_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Skoleni_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Skoleni_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tSpecifikace As Ixleza.Controls.ITextEditor
End Class
End Namespace
