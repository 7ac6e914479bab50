<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCRulePriceType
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim SubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MainCol")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("InternalIndex")
        Dim SubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Index")
        Dim SubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("PriceType")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.cboZpusobVypoctu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lstDodavatele = New Ixleza.Controls.IListView
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.Panel4.SuspendLayout()
        CType(Me.cboZpusobVypoctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.BtnCancel)
        Me.Panel4.Controls.Add(Me.BtnOK)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 452)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(540, 44)
        Me.Panel4.TabIndex = 386
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(540, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(458, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:331#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(380, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'cboZpusobVypoctu
        '
        Me.cboZpusobVypoctu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZpusobVypoctu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.cboZpusobVypoctu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZpusobVypoctu.Location = New System.Drawing.Point(150, 18)
        Me.cboZpusobVypoctu.Name = "cboZpusobVypoctu"
        Me.cboZpusobVypoctu.Size = New System.Drawing.Size(362, 19)
        Me.cboZpusobVypoctu.TabIndex = 392
        Me.cboZpusobVypoctu.Tag = ""
        Me.cboZpusobVypoctu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lstDodavatele
        '
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.lstDodavatele.Location = New System.Drawing.Point(0, 100)
        Me.lstDodavatele.MainColumn.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.MainColumn.Text = "Název dodavatele"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(540, 352)
        SubItemColumn2.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        SubItemColumn2.Key = "SubItemColumn 0"
        SubItemColumn2.Text = "Zkratka"
        SubItemColumn2.VisiblePositionInDetailsView = 2
        SubItemColumn2.Width = 70
        SubItemColumn3.AllowSorting = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.TextHAlignAsString = "Center"
        SubItemColumn3.HeaderAppearance = Appearance4
        SubItemColumn3.Key = "MainCol"
        SubItemColumn3.NullText = " "
        SubItemColumn3.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.TextHAlignAsString = "Right"
        SubItemColumn3.SubItemAppearance = Appearance5
        SubItemColumn3.Text = " "
        SubItemColumn3.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[True]
        SubItemColumn3.VisiblePositionInDetailsView = 0
        SubItemColumn3.Width = 25
        SubItemColumn4.Key = "InternalIndex"
        SubItemColumn4.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        SubItemColumn4.Width = 40
        SubItemColumn5.Key = "Index"
        SubItemColumn5.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        SubItemColumn1.DataType = GetType(Integer)
        SubItemColumn1.Key = "PriceType"
        SubItemColumn1.Text = "Pořadí cen"
        SubItemColumn1.Width = 160
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn2, SubItemColumn3, SubItemColumn4, SubItemColumn5, SubItemColumn1})
        Me.lstDodavatele.TabIndex = 393
        Me.lstDodavatele.Text = "lstDodavatele"
        Me.lstDodavatele.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraLabel1
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 99)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(540, 1)
        Me.UltraLabel1.TabIndex = 394
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel19
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance8
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(0, 79)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(540, 20)
        Me.UltraLabel19.TabIndex = 395
        Me.UltraLabel19.Tag = ""
        Me.UltraLabel19.Text = "Zakázaní dodavatelé (nebudou použiti v tomto pravidlu)"
        '
        'UltraLabel3
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance12
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(52, 17)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(92, 20)
        Me.UltraLabel3.TabIndex = 396
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Typ ceny:"
        '
        'ILabel1
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance14
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(21, 43)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(123, 20)
        Me.ILabel1.TabIndex = 398
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Navýšit nákupní cenu:"
        '
        'nmProcenta
        '
        Me.nmProcenta.AutoSize = False
        Me.nmProcenta.FormatString = "#0.00"
        Me.nmProcenta.Location = New System.Drawing.Point(150, 43)
        Me.nmProcenta.MaskInput = "-nnn.nn"
        Me.nmProcenta.MinValue = 0
        Me.nmProcenta.Name = "nmProcenta"
        Me.nmProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcenta.Size = New System.Drawing.Size(61, 20)
        Me.nmProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmProcenta.TabIndex = 397
        '
        'UltraLabel22
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance9
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel22.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel22.Location = New System.Drawing.Point(217, 43)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(22, 20)
        Me.UltraLabel22.TabIndex = 399
        Me.UltraLabel22.Tag = ""
        Me.UltraLabel22.Text = "%"
        '
        'frmRCRulePriceType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(540, 496)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.nmProcenta)
        Me.Controls.Add(Me.UltraLabel22)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel19)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.lstDodavatele)
        Me.Controls.Add(Me.cboZpusobVypoctu)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRCRulePriceType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pořadí ceny pravidla"
        Me.Panel4.ResumeLayout(False)
        CType(Me.cboZpusobVypoctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboZpusobVypoctu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lstDodavatele As Ixleza.Controls.IListView
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
End Class
