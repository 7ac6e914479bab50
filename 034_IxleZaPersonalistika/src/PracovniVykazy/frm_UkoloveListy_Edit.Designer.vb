Namespace PracovniVykazy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_UkoloveListy_Edit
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_UkoloveListy_Edit))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.cboDruh = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chckPreruseni = New Ixleza.Controls.IStandardCheckBox()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.btnCisDruh = New Ixleza.Controls.IStandardButton()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.tPraceOd = New Ixleza.Controls.ITextEditor()
        Me.tPraceDo = New Ixleza.Controls.ITextEditor()
        Me.tPrestavkaDo = New Ixleza.Controls.ITextEditor()
        Me.tPrestavkaOd = New Ixleza.Controls.ITextEditor()
        Me.tPreruseniDo = New Ixleza.Controls.ITextEditor()
        Me.tPreruseniOd = New Ixleza.Controls.ITextEditor()
        Me.cboDuvodPreruseni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisPreruseni = New Ixleza.Controls.IStandardButton()
        Me.tPraceSpec = New Ixleza.Controls.ITextEditor()
        Me.tOpusteniSpec = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_UkoloveListy_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.cboDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckPreruseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPraceOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPraceDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPrestavkaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPrestavkaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPreruseniDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPreruseniOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDuvodPreruseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPraceSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOpusteniSpec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_UkoloveListy_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(8, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 280
        Me.Label1.Tag = "<LS:129#>"
        Me.Label1.Text = "Důvod přerušení :"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.TabIndex = 287
        Me.Label3.Tag = "<LS:122#>"
        Me.Label3.Text = "Druh :"
        '
        'cboDruh
        '
        Me.cboDruh.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboDruh.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboDruh.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboDruh.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDruh.Location = New System.Drawing.Point(112, 8)
        Me.cboDruh.MaxDropDownItems = 15
        Me.cboDruh.Name = "cboDruh"
        Me.cboDruh.Size = New System.Drawing.Size(272, 20)
        Me.cboDruh.TabIndex = 1
        '
        'chckPreruseni
        '
        Me.chckPreruseni.Location = New System.Drawing.Point(48, 112)
        Me.chckPreruseni.Name = "chckPreruseni"
        Me.chckPreruseni.Size = New System.Drawing.Size(244, 32)
        Me.chckPreruseni.TabIndex = 6
        Me.chckPreruseni.Tag = "<LS:128#>"
        Me.chckPreruseni.Text = "Přerušení práce mimo zákonnou přestávku"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(316, 236)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Tag = "<LS:134#>"
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance3
        Me.btnOK.Location = New System.Drawing.Point(220, 236)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Tag = "<LS:133#>"
        Me.btnOK.Text = "Uložit"
        '
        'btnCisDruh
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.btnCisDruh.Appearance = Appearance4
        Me.btnCisDruh.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruh.Location = New System.Drawing.Point(388, 8)
        Me.btnCisDruh.Name = "btnCisDruh"
        Me.btnCisDruh.ShowOutline = False
        Me.btnCisDruh.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDruh.TabIndex = 386
        Me.btnCisDruh.TabStop = False
        '
        'Label5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.TabIndex = 387
        Me.Label5.Tag = "<LS:123#>"
        Me.Label5.Text = "Upřesnění :"
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance6
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.TabIndex = 390
        Me.Label6.Tag = "<LS:124#>"
        Me.Label6.Text = "Práce od :"
        '
        'Label7
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance7
        Me.Label7.Location = New System.Drawing.Point(8, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 18)
        Me.Label7.TabIndex = 391
        Me.Label7.Tag = "<LS:125#>"
        Me.Label7.Text = "Práce do :"
        '
        'Label9
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance8
        Me.Label9.Location = New System.Drawing.Point(216, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 18)
        Me.Label9.TabIndex = 392
        Me.Label9.Tag = "<LS:126#>"
        Me.Label9.Text = "Přestávka od :"
        '
        'Label10
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance9
        Me.Label10.Location = New System.Drawing.Point(216, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 18)
        Me.Label10.TabIndex = 393
        Me.Label10.Tag = "<LS:127#>"
        Me.Label10.Text = "Přestávka do :"
        '
        'Label11
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance10
        Me.Label11.Location = New System.Drawing.Point(8, 220)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 18)
        Me.Label11.TabIndex = 395
        Me.Label11.Tag = "<LS:132#>"
        Me.Label11.Text = "Přerušení do :"
        '
        'Label12
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance11
        Me.Label12.Location = New System.Drawing.Point(8, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 18)
        Me.Label12.TabIndex = 394
        Me.Label12.Tag = "<LS:131#>"
        Me.Label12.Text = "Přerušení od :"
        '
        'tPraceOd
        '
        Me.tPraceOd.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPraceOd.Location = New System.Drawing.Point(112, 56)
        Me.tPraceOd.MaxLength = 80
        Me.tPraceOd.Name = "tPraceOd"
        Me.tPraceOd.Size = New System.Drawing.Size(64, 20)
        Me.tPraceOd.TabIndex = 396
        '
        'tPraceDo
        '
        Me.tPraceDo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPraceDo.Location = New System.Drawing.Point(112, 80)
        Me.tPraceDo.MaxLength = 80
        Me.tPraceDo.Name = "tPraceDo"
        Me.tPraceDo.Size = New System.Drawing.Size(64, 20)
        Me.tPraceDo.TabIndex = 397
        '
        'tPrestavkaDo
        '
        Me.tPrestavkaDo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPrestavkaDo.Location = New System.Drawing.Point(320, 80)
        Me.tPrestavkaDo.MaxLength = 80
        Me.tPrestavkaDo.Name = "tPrestavkaDo"
        Me.tPrestavkaDo.Size = New System.Drawing.Size(64, 20)
        Me.tPrestavkaDo.TabIndex = 399
        '
        'tPrestavkaOd
        '
        Me.tPrestavkaOd.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPrestavkaOd.Location = New System.Drawing.Point(320, 56)
        Me.tPrestavkaOd.MaxLength = 80
        Me.tPrestavkaOd.Name = "tPrestavkaOd"
        Me.tPrestavkaOd.Size = New System.Drawing.Size(64, 20)
        Me.tPrestavkaOd.TabIndex = 398
        '
        'tPreruseniDo
        '
        Me.tPreruseniDo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPreruseniDo.Enabled = False
        Me.tPreruseniDo.Location = New System.Drawing.Point(112, 220)
        Me.tPreruseniDo.MaxLength = 80
        Me.tPreruseniDo.Name = "tPreruseniDo"
        Me.tPreruseniDo.Size = New System.Drawing.Size(64, 20)
        Me.tPreruseniDo.TabIndex = 401
        '
        'tPreruseniOd
        '
        Me.tPreruseniOd.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPreruseniOd.Enabled = False
        Me.tPreruseniOd.Location = New System.Drawing.Point(112, 196)
        Me.tPreruseniOd.MaxLength = 80
        Me.tPreruseniOd.Name = "tPreruseniOd"
        Me.tPreruseniOd.Size = New System.Drawing.Size(64, 20)
        Me.tPreruseniOd.TabIndex = 400
        '
        'cboDuvodPreruseni
        '
        Me.cboDuvodPreruseni.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboDuvodPreruseni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboDuvodPreruseni.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboDuvodPreruseni.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDuvodPreruseni.Enabled = False
        Me.cboDuvodPreruseni.Location = New System.Drawing.Point(112, 148)
        Me.cboDuvodPreruseni.MaxDropDownItems = 15
        Me.cboDuvodPreruseni.Name = "cboDuvodPreruseni"
        Me.cboDuvodPreruseni.Size = New System.Drawing.Size(272, 20)
        Me.cboDuvodPreruseni.TabIndex = 402
        '
        'btnCisPreruseni
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.btnCisPreruseni.Appearance = Appearance12
        Me.btnCisPreruseni.Enabled = False
        Me.btnCisPreruseni.ForeColor = System.Drawing.Color.Black
        Me.btnCisPreruseni.Location = New System.Drawing.Point(388, 148)
        Me.btnCisPreruseni.Name = "btnCisPreruseni"
        Me.btnCisPreruseni.ShowOutline = False
        Me.btnCisPreruseni.Size = New System.Drawing.Size(21, 19)
        Me.btnCisPreruseni.TabIndex = 403
        Me.btnCisPreruseni.TabStop = False
        '
        'tPraceSpec
        '
        Me.tPraceSpec.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tPraceSpec.Location = New System.Drawing.Point(112, 32)
        Me.tPraceSpec.MaxLength = 80
        Me.tPraceSpec.Name = "tPraceSpec"
        Me.tPraceSpec.Size = New System.Drawing.Size(272, 20)
        Me.tPraceSpec.TabIndex = 404
        '
        'tOpusteniSpec
        '
        Me.tOpusteniSpec.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tOpusteniSpec.Enabled = False
        Me.tOpusteniSpec.Location = New System.Drawing.Point(112, 172)
        Me.tOpusteniSpec.MaxLength = 80
        Me.tOpusteniSpec.Name = "tOpusteniSpec"
        Me.tOpusteniSpec.Size = New System.Drawing.Size(272, 20)
        Me.tOpusteniSpec.TabIndex = 406
        '
        'Label2
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance13
        Me.Label2.Location = New System.Drawing.Point(8, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 405
        Me.Label2.Tag = "<LS:130#>"
        Me.Label2.Text = "Upřesnění :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'frm_UkoloveListy_Edit_Fill_Panel
        '
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tOpusteniSpec)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPraceSpec)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.btnCisPreruseni)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.cboDuvodPreruseni)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPreruseniDo)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPreruseniOd)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPrestavkaDo)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPrestavkaOd)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPraceDo)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.tPraceOd)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label11)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label12)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label10)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label9)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label7)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label6)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label5)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.btnCisDruh)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.chckPreruseni)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.cboDruh)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_UkoloveListy_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_UkoloveListy_Edit_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.frm_UkoloveListy_Edit_Fill_Panel.Name = "frm_UkoloveListy_Edit_Fill_Panel"
        Me.frm_UkoloveListy_Edit_Fill_Panel.Size = New System.Drawing.Size(414, 276)
        Me.frm_UkoloveListy_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.Name = "_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left"
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 276)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(422, 31)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.Name = "_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right"
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 276)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.Name = "_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top"
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(430, 31)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 307)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(430, 8)
        Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_UkoloveListy_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(430, 315)
        Me.Controls.Add(Me.frm_UkoloveListy_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_UkoloveListy_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:121#>"
        Me.Text = "Pracovní výkaz"
        CType(Me.cboDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckPreruseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPraceOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPraceDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPrestavkaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPrestavkaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPreruseniDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPreruseniOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDuvodPreruseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPraceSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOpusteniSpec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_UkoloveListy_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_UkoloveListy_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chckPreruseni As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents cboDruh As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDruh As Ixleza.Controls.IStandardButton
    Friend WithEvents tPraceOd As Ixleza.Controls.ITextEditor
    Friend WithEvents tPraceDo As Ixleza.Controls.ITextEditor
    Friend WithEvents tPrestavkaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents tPrestavkaOd As Ixleza.Controls.ITextEditor
    Friend WithEvents tPreruseniDo As Ixleza.Controls.ITextEditor
    Friend WithEvents tPreruseniOd As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDuvodPreruseni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisPreruseni As Ixleza.Controls.IStandardButton
    Friend WithEvents tPraceSpec As Ixleza.Controls.ITextEditor
    Friend WithEvents tOpusteniSpec As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_UkoloveListy_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_UkoloveListy_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_UkoloveListy_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents Label2 As Ixleza.Controls.ILabel
End Class
End Namespace
