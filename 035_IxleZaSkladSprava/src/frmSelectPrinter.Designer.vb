<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectPrinter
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.frmPrintUmisteni_Fill_Panel = New System.Windows.Forms.Panel
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.frmPrintUmisteni_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPrintUmisteni_Fill_Panel
        '
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.Panel3)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.Panel6)
        Me.frmPrintUmisteni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmPrintUmisteni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmPrintUmisteni_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.frmPrintUmisteni_Fill_Panel.Name = "frmPrintUmisteni_Fill_Panel"
        Me.frmPrintUmisteni_Fill_Panel.Size = New System.Drawing.Size(473, 172)
        Me.frmPrintUmisteni_Fill_Panel.TabIndex = 0
        Me.frmPrintUmisteni_Fill_Panel.Tag = ""
        '
        '_frmPrintUmisteni_Toolbars_Dock_Area_Left
        '
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.Name = "_frmPrintUmisteni_Toolbars_Dock_Area_Left"
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 172)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        '_frmPrintUmisteni_Toolbars_Dock_Area_Right
        '
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(477, 27)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.Name = "_frmPrintUmisteni_Toolbars_Dock_Area_Right"
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 172)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmPrintUmisteni_Toolbars_Dock_Area_Top
        '
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.Name = "_frmPrintUmisteni_Toolbars_Dock_Area_Top"
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(481, 27)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmPrintUmisteni_Toolbars_Dock_Area_Bottom
        '
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 199)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.Name = "_frmPrintUmisteni_Toolbars_Dock_Area_Bottom"
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(481, 4)
        Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.btnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 128)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(473, 44)
        Me.Panel6.TabIndex = 351
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(473, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(391, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Tag = "<LS:30#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnPrint.Location = New System.Drawing.Point(293, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(95, 25)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Tag = ""
        Me.btnPrint.Text = "Tisk"
        Me.btnPrint.UseMnemonic = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Hromadný tisk skladových štítků"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Sklad.Sprava.My.Resources.Resources.Printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(473, 42)
        Me.ICaptionEditForm1.TabIndex = 374
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CboDokument)
        Me.Panel3.Controls.Add(Me.nm_Kopie)
        Me.Panel3.Controls.Add(Me.CboTiskarna)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(473, 86)
        Me.Panel3.TabIndex = 375
        '
        'CboDokument
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance18
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.Image = Global.IxleZa.Sklad.Sprava.My.Resources.Resources.Options_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton4.Appearance = Appearance2
        EditorButton4.Key = "Set"
        Me.CboDokument.ButtonsRight.Add(EditorButton4)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(115, 10)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(324, 19)
        Me.CboDokument.TabIndex = 1
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance19
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(115, 54)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 3
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance20
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(115, 32)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(324, 19)
        Me.CboTiskarna.TabIndex = 2
        '
        'Label2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:341#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'Label1
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance21
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:342#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance22
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:343#>"
        Me.Label3.Text = "Kopie :"
        '
        'frmSelectPrinter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(481, 203)
        Me.Controls.Add(Me.frmPrintUmisteni_Fill_Panel)
        Me.Controls.Add(Me._frmPrintUmisteni_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmPrintUmisteni_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmPrintUmisteni_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmPrintUmisteni_Toolbars_Dock_Area_Top)
        Me.Name = "frmSelectPrinter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:6#>"
        Me.Text = "Vyberte tiskárnu pro hromadný tisk"
        Me.frmPrintUmisteni_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmPrintUmisteni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmPrintUmisteni_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPrintUmisteni_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPrintUmisteni_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPrintUmisteni_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
End Class
