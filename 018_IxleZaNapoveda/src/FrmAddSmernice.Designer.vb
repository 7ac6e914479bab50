<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddSmernice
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance1 = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddSmernice))
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance16 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CboTrida = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.TxtKod = New Ixleza.Controls.ITextEditor
        Me.BtnCis_DPH = New Ixleza.Controls.IStandardButton
        Me.ChkZruseno = New Ixleza.Controls.IStandardCheckBox
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmAddSmernice_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTrida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmAddSmernice_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNazev
        '
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtNazev.Location = New System.Drawing.Point(326, 50)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(336, 19)
        Me.TxtNazev.TabIndex = 277
        '
        'Label9
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance2
        Me.Label9.Location = New System.Drawing.Point(232, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 276
        Me.Label9.Text = "Název směrnice :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(574, 383)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 275
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(480, 383)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Text = "Uložit"
        '
        'TxtPopis
        '
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPopis.Location = New System.Drawing.Point(154, 74)
        Me.TxtPopis.Multiline = True
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(508, 298)
        Me.TxtPopis.TabIndex = 279
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.Location = New System.Drawing.Point(6, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 18)
        Me.Label1.TabIndex = 278
        Me.Label1.Text = "Text směrnice :"
        '
        'CboTrida
        '
        Me.CboTrida.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTrida.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboTrida.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTrida.Location = New System.Drawing.Point(154, 28)
        Me.CboTrida.MaxDropDownItems = 25
        Me.CboTrida.Name = "CboTrida"
        Me.CboTrida.Size = New System.Drawing.Size(484, 19)
        Me.CboTrida.TabIndex = 280
        Me.CboTrida.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(6, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 18)
        Me.Label2.TabIndex = 281
        Me.Label2.Text = "Nadřazená třída / směrnice :"
        '
        'Label3
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance5
        Me.Label3.Location = New System.Drawing.Point(6, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 20)
        Me.Label3.TabIndex = 282
        Me.Label3.Text = "Kód směrnice :"
        '
        'TxtKod
        '
        Me.TxtKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtKod.Location = New System.Drawing.Point(154, 50)
        Me.TxtKod.Name = "TxtKod"
        Me.TxtKod.Size = New System.Drawing.Size(74, 19)
        Me.TxtKod.TabIndex = 283
        '
        'BtnCis_DPH
        '
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        Me.BtnCis_DPH.Appearance = Appearance16
        Me.BtnCis_DPH.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_DPH.Location = New System.Drawing.Point(640, 28)
        Me.BtnCis_DPH.Name = "BtnCis_DPH"
        Me.BtnCis_DPH.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_DPH.TabIndex = 284
        Me.BtnCis_DPH.TabStop = False
        '
        'ChkZruseno
        '
        Me.ChkZruseno.Location = New System.Drawing.Point(154, 384)
        Me.ChkZruseno.Name = "ChkZruseno"
        Me.ChkZruseno.Size = New System.Drawing.Size(236, 16)
        Me.ChkZruseno.TabIndex = 285
        Me.ChkZruseno.Text = "Zrušená směrnice"
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance6
        Me.Label4.Location = New System.Drawing.Point(6, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 20)
        Me.Label4.TabIndex = 286
        Me.Label4.Text = "Vrstva :"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(154, 4)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDown1.TabIndex = 287
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'FrmAddSmernice_Fill_Panel
        '
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.NumericUpDown1)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.ChkZruseno)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.BtnCis_DPH)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.TxtKod)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.CboTrida)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.TxtPopis)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.Label9)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmAddSmernice_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmAddSmernice_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmAddSmernice_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmAddSmernice_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmAddSmernice_Fill_Panel.Name = "FrmAddSmernice_Fill_Panel"
        Me.FrmAddSmernice_Fill_Panel.Size = New System.Drawing.Size(668, 417)
        Me.FrmAddSmernice_Fill_Panel.TabIndex = 0
        '
        '_FrmAddSmernice_Toolbars_Dock_Area_Left
        '
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.Name = "_FrmAddSmernice_Toolbars_Dock_Area_Left"
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 417)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmAddSmernice_Toolbars_Dock_Area_Right
        '
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(672, 24)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.Name = "_FrmAddSmernice_Toolbars_Dock_Area_Right"
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 417)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmAddSmernice_Toolbars_Dock_Area_Top
        '
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.Name = "_FrmAddSmernice_Toolbars_Dock_Area_Top"
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(676, 24)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmAddSmernice_Toolbars_Dock_Area_Bottom
        '
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 441)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.Name = "_FrmAddSmernice_Toolbars_Dock_Area_Bottom"
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(676, 4)
        Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmAddSmernice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(676, 445)
        Me.Controls.Add(Me.FrmAddSmernice_Fill_Panel)
        Me.Controls.Add(Me._FrmAddSmernice_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmAddSmernice_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmAddSmernice_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmAddSmernice_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAddSmernice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firemní směrnice"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTrida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmAddSmernice_Fill_Panel.ResumeLayout(False)
        Me.FrmAddSmernice_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboTrida As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtKod As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnCis_DPH As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkZruseno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmAddSmernice_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmAddSmernice_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAddSmernice_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAddSmernice_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAddSmernice_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
End Class
