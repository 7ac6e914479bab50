Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RodinniPrislusnici_Edit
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

	Public WithEvents Label8 As Ixleza.Controls.ILabel
	Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
	Public WithEvents Label2 As Ixleza.Controls.ILabel
	Public WithEvents Label3 As Ixleza.Controls.ILabel
	Friend WithEvents tWhereabout As Ixleza.Controls.ITextEditor
	Friend WithEvents tName As Ixleza.Controls.ITextEditor
	Friend WithEvents tOccupation As Ixleza.Controls.ITextEditor
	Friend WithEvents cboPerson As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chckInval As Ixleza.Controls.IStandardCheckBox
	Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
	Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
	Friend WithEvents cboBirth As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
	Friend WithEvents frm_RodinniPrislusnici_Edit_Fill_Panel As System.Windows.Forms.Panel
	Friend WithEvents _frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents btnCisPersons As Ixleza.Controls.IStandardButton
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Appearance5 As Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Appearance5 = New Infragistics.Win.Appearance
		Dim Appearance22 As Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_RodinniPrislusnici_Edit))
		Appearance16 = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Appearance22 = New Infragistics.Win.Appearance
		Me.Label8 = New Ixleza.Controls.ILabel
		Me.Label4 = New Ixleza.Controls.ILabel
		Me.tWhereabout = New Ixleza.Controls.ITextEditor
		Me.Label1 = New Ixleza.Controls.ILabel
		Me.tName = New Ixleza.Controls.ITextEditor
		Me.Label2 = New Ixleza.Controls.ILabel
		Me.tOccupation = New Ixleza.Controls.ITextEditor
		Me.Label3 = New Ixleza.Controls.ILabel
		Me.cboPerson = New Infragistics.Win.UltraWinEditors.UltraComboEditor
		Me.chckInval = New Ixleza.Controls.IStandardCheckBox
		Me.btnClose = New Ixleza.Controls.IStandardButton
		Me.btnOK = New Ixleza.Controls.IStandardButton
		Me.cboBirth = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		Me.btnCisPersons = New Ixleza.Controls.IStandardButton
		Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel = New System.Windows.Forms.Panel
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		CType(Me.tWhereabout, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tOccupation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboPerson, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboBirth, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label8
		'
		Appearance15.TextHAlignAsString = "Right"
		Me.Label8.Appearance = Appearance15
		Me.Label8.Location = New System.Drawing.Point(8, 56)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(100, 18)
		Me.Label8.TabIndex = 284
		Me.Label8.Text = "Datum narození :"
		'
		'Label4
		'
		Appearance1.TextHAlignAsString = "Right"
		Me.Label4.Appearance = Appearance1
		Me.Label4.Location = New System.Drawing.Point(8, 80)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(100, 18)
		Me.Label4.TabIndex = 282
		Me.Label4.Text = "Bydliště :"
		'
		'tWhereabout
		'
		Me.tWhereabout.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
		Me.tWhereabout.Location = New System.Drawing.Point(112, 80)
		Me.tWhereabout.Multiline = True
		Me.tWhereabout.Name = "tWhereabout"
		Me.tWhereabout.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
		Me.tWhereabout.Size = New System.Drawing.Size(292, 52)
		Me.tWhereabout.TabIndex = 4
		'
		'Label1
		'
		Appearance2.TextHAlignAsString = "Right"
		Me.Label1.Appearance = Appearance2
		Me.Label1.Location = New System.Drawing.Point(8, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 18)
		Me.Label1.TabIndex = 280
		Me.Label1.Text = "Jméno a příjmení :"
		'
		'tName
		'
		Me.tName.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
		Me.tName.Location = New System.Drawing.Point(112, 32)
		Me.tName.MaxLength = 80
		Me.tName.Name = "tName"
		Me.tName.Size = New System.Drawing.Size(292, 20)
		Me.tName.TabIndex = 2
		'
		'Label2
		'
		Appearance3.TextHAlignAsString = "Right"
		Me.Label2.Appearance = Appearance3
		Me.Label2.Location = New System.Drawing.Point(8, 136)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(100, 18)
		Me.Label2.TabIndex = 286
		Me.Label2.Text = "Zaměstnání - kde :"
		'
		'tOccupation
		'
		Me.tOccupation.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
		Me.tOccupation.Location = New System.Drawing.Point(112, 136)
		Me.tOccupation.Multiline = True
		Me.tOccupation.Name = "tOccupation"
		Me.tOccupation.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
		Me.tOccupation.Size = New System.Drawing.Size(292, 52)
		Me.tOccupation.TabIndex = 5
		'
		'Label3
		'
		Appearance4.TextHAlignAsString = "Right"
		Me.Label3.Appearance = Appearance4
		Me.Label3.Location = New System.Drawing.Point(8, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 18)
		Me.Label3.TabIndex = 287
		Me.Label3.Text = "Osoba :"
		'
		'cboPerson
		'
		Me.cboPerson.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
		Me.cboPerson.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
		Me.cboPerson.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
		Me.cboPerson.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.cboPerson.Location = New System.Drawing.Point(112, 8)
		Me.cboPerson.MaxDropDownItems = 15
		Me.cboPerson.Name = "cboPerson"
		Me.cboPerson.Size = New System.Drawing.Size(272, 20)
		Me.cboPerson.TabIndex = 1
		'
		'chckInval
		'
		Me.chckInval.Location = New System.Drawing.Point(112, 192)
		Me.chckInval.Name = "chckInval"
		Me.chckInval.Size = New System.Drawing.Size(152, 20)
		Me.chckInval.TabIndex = 6
		Me.chckInval.Text = "Invalidita"
		'
		'btnClose
		'
		Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Location = New System.Drawing.Point(317, 198)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.ShowOutline = False
		Me.btnClose.Size = New System.Drawing.Size(88, 28)
		Me.btnClose.TabIndex = 7
		Me.btnClose.Text = "Zavřít"
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Appearance5.Image = CType(resources.GetObject("Appearance1.Image"), Object)
		Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
		Me.btnOK.Appearance = Appearance5
		Me.btnOK.Location = New System.Drawing.Point(225, 198)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.ShowOutline = False
		Me.btnOK.Size = New System.Drawing.Size(88, 28)
		Me.btnOK.TabIndex = 8
		Me.btnOK.Text = "Uložit"
		'
		'cboBirth
		'
		Me.cboBirth.BackColor = System.Drawing.SystemColors.Window
		Me.cboBirth.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
		Me.cboBirth.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
		Me.cboBirth.DateButtons.Add(Appearance16)
		Me.cboBirth.Format = "dd.MM.yyyy"
		Me.cboBirth.Location = New System.Drawing.Point(112, 56)
		Me.cboBirth.Name = "cboBirth"
		Me.cboBirth.NonAutoSizeHeight = 23
		Me.cboBirth.NullDateLabel = ""
		Me.cboBirth.Size = New System.Drawing.Size(138, 21)
		Me.cboBirth.TabIndex = 3
		Me.cboBirth.Value = CType(resources.GetObject("cboBirth.Value"), Object)
		'
		'btnCisPersons
		'
		Appearance22.Image = CType(resources.GetObject("Appearance2.Image"), Object)
		Me.btnCisPersons.Appearance = Appearance22
		Me.btnCisPersons.ForeColor = System.Drawing.Color.Black
		Me.btnCisPersons.Location = New System.Drawing.Point(384, 8)
		Me.btnCisPersons.Name = "btnCisPersons"
		Me.btnCisPersons.ShowOutline = False
		Me.btnCisPersons.Size = New System.Drawing.Size(21, 19)
		Me.btnCisPersons.TabIndex = 386
		Me.btnCisPersons.TabStop = False
		'
		'UltraToolbarsManager1
		'
		Me.UltraToolbarsManager1.DesignerFlags = 1
		Me.UltraToolbarsManager1.DockWithinContainer = Me
		Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
		Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
		'
		'frm_RodinniPrislusnici_Edit_Fill_Panel
		'
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.btnCisPersons)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.cboBirth)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.btnClose)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.btnOK)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.chckInval)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.cboPerson)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.Label3)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.Label2)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.tOccupation)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.Label8)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.Label4)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.tWhereabout)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.Label1)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Controls.Add(Me.tName)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Name = "frm_RodinniPrislusnici_Edit_Fill_Panel"
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.Size = New System.Drawing.Size(415, 237)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.TabIndex = 0
		'
		'_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left
		'
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.Name = "_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left"
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 237)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right
		'
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(419, 24)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.Name = "_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right"
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 237)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top
		'
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.Name = "_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top"
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(423, 24)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom
		'
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 261)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom"
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(423, 4)
		Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'frm_RodinniPrislusnici_Edit
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.BackColor = System.Drawing.Color.WhiteSmoke
		Me.ClientSize = New System.Drawing.Size(423, 265)
		Me.Controls.Add(Me.frm_RodinniPrislusnici_Edit_Fill_Panel)
		Me.Controls.Add(Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._frm_RodinniPrislusnici_Edit_Toolbars_Dock_Area_Bottom)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "frm_RodinniPrislusnici_Edit"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Rodinní příslušníci"
		CType(Me.tWhereabout, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tOccupation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboPerson, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboBirth, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.ResumeLayout(False)
		Me.frm_RodinniPrislusnici_Edit_Fill_Panel.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
End Class
End Namespace
