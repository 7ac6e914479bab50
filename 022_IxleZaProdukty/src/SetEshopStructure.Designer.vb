<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetEshopStructure
    Inherits Ixleza.Controls.IForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.txtFolderName = New Ixleza.Controls.ITextEditor
        Me.chkOnlyOnStock = New Ixleza.Controls.IStandardCheckBox
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.nmSortIndex = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ImageViewEshopCategory1 = New Core.ImageViewEshopCategory
        Me.cboShowBB = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.txtFolderName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnlyOnStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.nmSortIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowBB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(779, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(701, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "OK"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 13)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(77, 14)
        Me.UltraLabel1.TabIndex = 16
        Me.UltraLabel1.Text = "Název složky :"
        '
        'txtFolderName
        '
        Me.txtFolderName.AutoTranslate = True
        Me.txtFolderName.Location = New System.Drawing.Point(97, 9)
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtFolderName.Size = New System.Drawing.Size(436, 21)
        Me.txtFolderName.TabIndex = 0
        '
        'chkOnlyOnStock
        '
        Me.chkOnlyOnStock.AutoTranslate = True
        Me.chkOnlyOnStock.Location = New System.Drawing.Point(97, 266)
        Me.chkOnlyOnStock.Name = "chkOnlyOnStock"
        Me.chkOnlyOnStock.Size = New System.Drawing.Size(260, 20)
        Me.chkOnlyOnStock.TabIndex = 2
        Me.chkOnlyOnStock.Text = "Na tuto složku nastavit filtr ""Jen skladem"""
        '
        'txtPopis
        '
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.Location = New System.Drawing.Point(97, 36)
        Me.txtPopis.MaxLength = 800
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(436, 179)
        Me.txtPopis.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(14, 39)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel2.TabIndex = 20
        Me.UltraLabel2.Text = "Popis :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 347)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(862, 44)
        Me.Panel6.TabIndex = 3
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(862, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmSortIndex
        '
        Me.nmSortIndex.AutoSize = False
        Me.nmSortIndex.Location = New System.Drawing.Point(97, 231)
        Me.nmSortIndex.MaskDisplayMode = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmSortIndex.MaskInput = "-nnnnnnnnnn"
        Me.nmSortIndex.Name = "nmSortIndex"
        Me.nmSortIndex.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSortIndex.Size = New System.Drawing.Size(58, 21)
        Me.nmSortIndex.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmSortIndex.TabIndex = 21
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(160, 234)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(231, 21)
        Me.UltraLabel3.TabIndex = 22
        Me.UltraLabel3.Text = "Index pořadí zobrazení - (řazeno vzestupně)"
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(539, 16)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(53, 14)
        Me.ILabel1.TabIndex = 23
        Me.ILabel1.Text = "Obrázky :"
        '
        'ImageViewEshopCategory1
        '
        Me.ImageViewEshopCategory1.Location = New System.Drawing.Point(598, 27)
        Me.ImageViewEshopCategory1.Name = "ImageViewEshopCategory1"
        Me.ImageViewEshopCategory1.Size = New System.Drawing.Size(239, 188)
        Me.ImageViewEshopCategory1.TabIndex = 24
        '
        'cboShowBB
        '
        Me.cboShowBB.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboShowBB.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboShowBB.Location = New System.Drawing.Point(96, 296)
        Me.cboShowBB.Name = "cboShowBB"
        Me.cboShowBB.ShowOverflowIndicator = True
        Me.cboShowBB.Size = New System.Drawing.Size(328, 21)
        Me.cboShowBB.TabIndex = 25
        '
        'SetEshopStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(862, 391)
        Me.Controls.Add(Me.cboShowBB)
        Me.Controls.Add(Me.ImageViewEshopCategory1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nmSortIndex)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txtPopis)
        Me.Controls.Add(Me.chkOnlyOnStock)
        Me.Controls.Add(Me.txtFolderName)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SetEshopStructure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detailní nastavení složky"
        CType(Me.txtFolderName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnlyOnStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.nmSortIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowBB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtFolderName As Ixleza.Controls.ITextEditor
    Friend WithEvents chkOnlyOnStock As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents nmSortIndex As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ImageViewEshopCategory1 As Core.ImageViewEshopCategory
    Friend WithEvents cboShowBB As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
