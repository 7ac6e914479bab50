<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTecDocCC_NumberAdd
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
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.txtTecDocBrandID = New Ixleza.Controls.ITextEditor()
        Me.txtTecDocBrand = New Ixleza.Controls.ITextEditor()
        Me.txtTecDocNumber = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel945456 = New Ixleza.Controls.ILabel()
        Me.UltraLabel44455 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3455 = New Ixleza.Controls.ILabel()
        Me.txtKodSkupiny = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtZnacka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.cboType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel6.SuspendLayout()
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTecDocNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 175)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(419, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Appearance58.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance58.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance58
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(419, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.BtnOK.Location = New System.Drawing.Point(259, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:490#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(337, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:491#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'txtTecDocBrandID
        '
        Me.txtTecDocBrandID.AccessibleDescription = "Editors"
        Me.txtTecDocBrandID.AccessibleName = "Editors"
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.txtTecDocBrandID.Appearance = Appearance1
        Me.txtTecDocBrandID.AutoTranslate = True
        Me.txtTecDocBrandID.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrandID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance21
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.txtTecDocBrandID.ButtonsRight.Add(EditorButton1)
        Me.txtTecDocBrandID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTecDocBrandID.Location = New System.Drawing.Point(187, 124)
        Me.txtTecDocBrandID.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtTecDocBrandID.MaxLength = 80
        Me.txtTecDocBrandID.Name = "txtTecDocBrandID"
        Me.txtTecDocBrandID.Size = New System.Drawing.Size(58, 19)
        Me.txtTecDocBrandID.TabIndex = 2
        Me.txtTecDocBrandID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTecDocBrand
        '
        Me.txtTecDocBrand.AccessibleDescription = "Editors"
        Me.txtTecDocBrand.AccessibleName = "Editors"
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        Me.txtTecDocBrand.Appearance = Appearance3
        Me.txtTecDocBrand.AutoTranslate = True
        Me.txtTecDocBrand.BackColor = System.Drawing.Color.White
        Me.txtTecDocBrand.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance5
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.txtTecDocBrand.ButtonsRight.Add(EditorButton2)
        Me.txtTecDocBrand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTecDocBrand.Location = New System.Drawing.Point(187, 103)
        Me.txtTecDocBrand.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtTecDocBrand.MaxLength = 80
        Me.txtTecDocBrand.Name = "txtTecDocBrand"
        Me.txtTecDocBrand.Size = New System.Drawing.Size(196, 19)
        Me.txtTecDocBrand.TabIndex = 1
        Me.txtTecDocBrand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtTecDocNumber
        '
        Me.txtTecDocNumber.AccessibleDescription = "Editors"
        Me.txtTecDocNumber.AccessibleName = "Editors"
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Me.txtTecDocNumber.Appearance = Appearance6
        Me.txtTecDocNumber.AutoTranslate = True
        Me.txtTecDocNumber.BackColor = System.Drawing.Color.White
        Me.txtTecDocNumber.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtTecDocNumber.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtTecDocNumber.Location = New System.Drawing.Point(187, 81)
        Me.txtTecDocNumber.MaxLength = 35
        Me.txtTecDocNumber.Name = "txtTecDocNumber"
        Me.txtTecDocNumber.Size = New System.Drawing.Size(196, 20)
        Me.txtTecDocNumber.TabIndex = 0
        Me.txtTecDocNumber.Text = "000000"
        Me.txtTecDocNumber.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel945456
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel945456.Appearance = Appearance7
        Me.UltraLabel945456.AutoTranslate = True
        Me.UltraLabel945456.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel945456.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel945456.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel945456.Location = New System.Drawing.Point(18, 124)
        Me.UltraLabel945456.Name = "UltraLabel945456"
        Me.UltraLabel945456.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel945456.TabIndex = 435
        Me.UltraLabel945456.Tag = ""
        Me.UltraLabel945456.Text = "ID výrobce:"
        '
        'UltraLabel44455
        '
        Appearance26.ForeColor = System.Drawing.Color.Black
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel44455.Appearance = Appearance26
        Me.UltraLabel44455.AutoTranslate = True
        Me.UltraLabel44455.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44455.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel44455.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel44455.Location = New System.Drawing.Point(18, 103)
        Me.UltraLabel44455.Name = "UltraLabel44455"
        Me.UltraLabel44455.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel44455.TabIndex = 432
        Me.UltraLabel44455.Tag = ""
        Me.UltraLabel44455.Text = "Výrobce/značka:"
        '
        'UltraLabel3455
        '
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel3455.Appearance = Appearance27
        Me.UltraLabel3455.AutoTranslate = True
        Me.UltraLabel3455.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3455.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3455.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3455.Location = New System.Drawing.Point(18, 81)
        Me.UltraLabel3455.Name = "UltraLabel3455"
        Me.UltraLabel3455.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel3455.TabIndex = 431
        Me.UltraLabel3455.Tag = ""
        Me.UltraLabel3455.Text = "Číslo:"
        '
        'txtKodSkupiny
        '
        Me.txtKodSkupiny.AccessibleDescription = "Editors"
        Me.txtKodSkupiny.AccessibleName = "Editors"
        Appearance28.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.FontData.Name = "Tahoma"
        Me.txtKodSkupiny.Appearance = Appearance28
        Me.txtKodSkupiny.AutoTranslate = True
        Me.txtKodSkupiny.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtKodSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtKodSkupiny.Location = New System.Drawing.Point(187, 28)
        Me.txtKodSkupiny.MaxLength = 35
        Me.txtKodSkupiny.Name = "txtKodSkupiny"
        Me.txtKodSkupiny.ReadOnly = True
        Me.txtKodSkupiny.Size = New System.Drawing.Size(196, 20)
        Me.txtKodSkupiny.TabIndex = 436
        Me.txtKodSkupiny.TabStop = False
        Me.txtKodSkupiny.Text = "000000"
        Me.txtKodSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance29
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel1.TabIndex = 437
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Číslo skupiny:"
        '
        'txtZnacka
        '
        Me.txtZnacka.AccessibleDescription = "Editors"
        Me.txtZnacka.AccessibleName = "Editors"
        Appearance30.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.FontData.Name = "Tahoma"
        Me.txtZnacka.Appearance = Appearance30
        Me.txtZnacka.AutoTranslate = True
        Me.txtZnacka.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnacka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtZnacka.Location = New System.Drawing.Point(187, 50)
        Me.txtZnacka.MaxLength = 35
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.ReadOnly = True
        Me.txtZnacka.Size = New System.Drawing.Size(196, 20)
        Me.txtZnacka.TabIndex = 438
        Me.txtZnacka.TabStop = False
        Me.txtZnacka.Text = "000000"
        Me.txtZnacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance52.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance52
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 50)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel2.TabIndex = 439
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Značka:"
        '
        'cboType
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BorderColor = System.Drawing.Color.LightGray
        Me.cboType.Appearance = Appearance31
        Me.cboType.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.cboType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboType.Location = New System.Drawing.Point(251, 124)
        Me.cboType.Name = "cboType"
        Me.cboType.NullText = "Zvolte katalog..."
        Appearance54.ForeColor = System.Drawing.Color.Silver
        Me.cboType.NullTextAppearance = Appearance54
        Me.cboType.Size = New System.Drawing.Size(132, 19)
        Me.cboType.TabIndex = 3
        Me.cboType.UseAppStyling = False
        Me.cboType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmTecDocCC_NumberAdd
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(419, 219)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txtKodSkupiny)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtTecDocBrandID)
        Me.Controls.Add(Me.txtTecDocBrand)
        Me.Controls.Add(Me.txtTecDocNumber)
        Me.Controls.Add(Me.UltraLabel945456)
        Me.Controls.Add(Me.UltraLabel44455)
        Me.Controls.Add(Me.UltraLabel3455)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTecDocCC_NumberAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cross item"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents txtTecDocBrandID As Ixleza.Controls.ITextEditor
    Friend WithEvents txtTecDocBrand As Ixleza.Controls.ITextEditor
    Friend WithEvents txtTecDocNumber As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel945456 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel44455 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3455 As Ixleza.Controls.ILabel
    Friend WithEvents txtKodSkupiny As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboType As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
