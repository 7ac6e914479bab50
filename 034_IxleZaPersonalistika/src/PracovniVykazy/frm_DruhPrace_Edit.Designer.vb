Namespace PracovniVykazy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DruhPrace_Edit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents tName As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents chckPrace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tPraceOd As Ixleza.Controls.ITextEditor
    Friend WithEvents tPraceDo As Ixleza.Controls.ITextEditor
    Friend WithEvents chckPrestavka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tPrestDo As Ixleza.Controls.ITextEditor
    Friend WithEvents tPrestOd As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_DruhPrace_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_DruhPrace_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_DruhPrace_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_DruhPrace_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chckPreruseni As Ixleza.Controls.IStandardCheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DruhPrace_Edit))
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.tName = New Ixleza.Controls.ITextEditor()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.chckPrace = New Ixleza.Controls.IStandardCheckBox()
        Me.tPraceOd = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.tPraceDo = New Ixleza.Controls.ITextEditor()
        Me.chckPrestavka = New Ixleza.Controls.IStandardCheckBox()
        Me.tPrestDo = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.tPrestOd = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.chckPreruseni = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_DruhPrace_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.tName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckPrace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPraceOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPraceDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckPrestavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPrestDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPrestOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckPreruseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_DruhPrace_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:105#>"
        Me.Label1.Text = "Druh práce:"
        '
        'tName
        '
        Me.tName.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tName.Location = New System.Drawing.Point(92, 12)
        Me.tName.MaxLength = 80
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(268, 20)
        Me.tName.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(256, 174)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Tag = "<LS:114#>"
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(160, 174)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Tag = "<LS:113#>"
        Me.btnOK.Text = "Uložit"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:107#>"
        Me.Label3.Text = "Začátek:"
        '
        'chckPrace
        '
        Me.chckPrace.Checked = True
        Me.chckPrace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chckPrace.Location = New System.Drawing.Point(24, 40)
        Me.chckPrace.Name = "chckPrace"
        Me.chckPrace.Size = New System.Drawing.Size(196, 20)
        Me.chckPrace.TabIndex = 11
        Me.chckPrace.Tag = "<LS:106#>"
        Me.chckPrace.Text = "Pracovní doba"
        '
        'tPraceOd
        '
        Me.tPraceOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPraceOd.Location = New System.Drawing.Point(92, 68)
        Me.tPraceOd.MaxLength = 80
        Me.tPraceOd.Name = "tPraceOd"
        Me.tPraceOd.Size = New System.Drawing.Size(64, 20)
        Me.tPraceOd.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(184, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Tag = "<LS:108#>"
        Me.Label2.Text = "Konec:"
        '
        'tPraceDo
        '
        Me.tPraceDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPraceDo.Location = New System.Drawing.Point(228, 68)
        Me.tPraceDo.MaxLength = 80
        Me.tPraceDo.Name = "tPraceDo"
        Me.tPraceDo.Size = New System.Drawing.Size(64, 20)
        Me.tPraceDo.TabIndex = 15
        '
        'chckPrestavka
        '
        Me.chckPrestavka.Checked = True
        Me.chckPrestavka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chckPrestavka.Location = New System.Drawing.Point(24, 100)
        Me.chckPrestavka.Name = "chckPrestavka"
        Me.chckPrestavka.Size = New System.Drawing.Size(196, 20)
        Me.chckPrestavka.TabIndex = 16
        Me.chckPrestavka.Tag = "<LS:109#>"
        Me.chckPrestavka.Text = "Přestávka"
        '
        'tPrestDo
        '
        Me.tPrestDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPrestDo.Location = New System.Drawing.Point(228, 128)
        Me.tPrestDo.MaxLength = 80
        Me.tPrestDo.Name = "tPrestDo"
        Me.tPrestDo.Size = New System.Drawing.Size(64, 20)
        Me.tPrestDo.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(184, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Tag = "<LS:111#>"
        Me.Label4.Text = "Konec:"
        '
        'tPrestOd
        '
        Me.tPrestOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPrestOd.Location = New System.Drawing.Point(92, 128)
        Me.tPrestOd.MaxLength = 80
        Me.tPrestOd.Name = "tPrestOd"
        Me.tPrestOd.Size = New System.Drawing.Size(64, 20)
        Me.tPrestOd.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Tag = "<LS:110#>"
        Me.Label5.Text = "Začátek:"
        '
        'chckPreruseni
        '
        Me.chckPreruseni.Checked = True
        Me.chckPreruseni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chckPreruseni.Location = New System.Drawing.Point(24, 160)
        Me.chckPreruseni.Name = "chckPreruseni"
        Me.chckPreruseni.Size = New System.Drawing.Size(196, 20)
        Me.chckPreruseni.TabIndex = 21
        Me.chckPreruseni.Tag = "<LS:112#>"
        Me.chckPreruseni.Text = "Přerušení práce"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'frm_DruhPrace_Edit_Fill_Panel
        '
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.chckPreruseni)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.tPrestDo)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.tPrestOd)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.Label5)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.chckPrestavka)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.tPraceDo)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.tPraceOd)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.chckPrace)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.tName)
        Me.frm_DruhPrace_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_DruhPrace_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_DruhPrace_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_DruhPrace_Edit_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.frm_DruhPrace_Edit_Fill_Panel.Name = "frm_DruhPrace_Edit_Fill_Panel"
        Me.frm_DruhPrace_Edit_Fill_Panel.Size = New System.Drawing.Size(354, 214)
        Me.frm_DruhPrace_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_DruhPrace_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.Name = "_frm_DruhPrace_Edit_Toolbars_Dock_Area_Left"
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 214)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_DruhPrace_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(362, 31)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.Name = "_frm_DruhPrace_Edit_Toolbars_Dock_Area_Right"
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 214)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_DruhPrace_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.Name = "_frm_DruhPrace_Edit_Toolbars_Dock_Area_Top"
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(370, 31)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 245)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(370, 8)
        Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_DruhPrace_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(370, 253)
        Me.Controls.Add(Me.frm_DruhPrace_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frm_DruhPrace_Edit_Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_DruhPrace_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:104#>"
        Me.Text = "Druh práce"
        CType(Me.tName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckPrace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPraceOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPraceDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckPrestavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPrestDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPrestOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckPreruseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_DruhPrace_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_DruhPrace_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
