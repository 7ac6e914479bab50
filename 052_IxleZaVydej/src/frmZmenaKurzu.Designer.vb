<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZmenaKurzu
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nm_Kurz_Ucetni2 = New Ixleza.Controls.INumericEditor()
        Me.nm_Kurz2 = New Ixleza.Controls.INumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.Label34 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboMenaNova = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optPonechatCizi = New Ixleza.Controls.IStandardOption()
        Me.optPonechatZakladni = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblKurzPuvodni = New Ixleza.Controls.ILabel()
        Me.lblMenaPuvodni = New Ixleza.Controls.ILabel()
        Me.lblKurzUctoPuvodni = New Ixleza.Controls.ILabel()
        Me.Panel6.SuspendLayout()
        CType(Me.nm_Kurz_Ucetni2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMenaNova, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 163)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(422, 44)
        Me.Panel6.TabIndex = 5
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(340, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = Global.IxleZa.Vydej.My.Resources.Resources.Warning_16
        Me.BtnOK.Appearance = Appearance6
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(262, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Provést"
        '
        'UltraLabel3
        '
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel3.TabIndex = 435
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Měna původní:"
        '
        'nm_Kurz_Ucetni2
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz_Ucetni2.Appearance = Appearance8
        Me.nm_Kurz_Ucetni2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz_Ucetni2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Kurz_Ucetni2.FormatString = "#0.0000"
        Me.nm_Kurz_Ucetni2.Location = New System.Drawing.Point(328, 57)
        Me.nm_Kurz_Ucetni2.MaskInput = "nnn.nnnn"
        Me.nm_Kurz_Ucetni2.Name = "nm_Kurz_Ucetni2"
        Me.nm_Kurz_Ucetni2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz_Ucetni2.Size = New System.Drawing.Size(77, 19)
        Me.nm_Kurz_Ucetni2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz_Ucetni2.TabIndex = 2
        Me.nm_Kurz_Ucetni2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kurz2
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz2.Appearance = Appearance2
        Me.nm_Kurz2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.nm_Kurz2.FormatString = "#0.0000"
        Me.nm_Kurz2.Location = New System.Drawing.Point(328, 34)
        Me.nm_Kurz2.MaskInput = "nnn.nnnn"
        Me.nm_Kurz2.Name = "nm_Kurz2"
        Me.nm_Kurz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz2.Size = New System.Drawing.Size(77, 19)
        Me.nm_Kurz2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz2.TabIndex = 1
        Me.nm_Kurz2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance3
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(215, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 19)
        Me.Label33.TabIndex = 431
        Me.Label33.Tag = ""
        Me.Label33.Text = "Kurz prodejní:"
        '
        'Label34
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label34.Appearance = Appearance4
        Me.Label34.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(215, 57)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(108, 19)
        Me.Label34.TabIndex = 432
        Me.Label34.Tag = ""
        Me.Label34.Text = "Kurz účetní:"
        '
        'UltraLabel1
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(215, 11)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(107, 19)
        Me.UltraLabel1.TabIndex = 437
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Měna nová:"
        '
        'cboMenaNova
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboMenaNova.Appearance = Appearance10
        Me.cboMenaNova.AutoSize = False
        Me.cboMenaNova.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMenaNova.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMenaNova.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMenaNova.Location = New System.Drawing.Point(328, 11)
        Me.cboMenaNova.Name = "cboMenaNova"
        Me.cboMenaNova.Size = New System.Drawing.Size(77, 19)
        Me.cboMenaNova.TabIndex = 0
        Me.cboMenaNova.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optPonechatCizi
        '
        Me.optPonechatCizi.Location = New System.Drawing.Point(132, 122)
        Me.optPonechatCizi.Name = "optPonechatCizi"
        Me.optPonechatCizi.Size = New System.Drawing.Size(273, 24)
        Me.optPonechatCizi.TabIndex = 3
        Me.optPonechatCizi.Text = "Ponechat částky v cizí měně"
        Me.optPonechatCizi.UseVisualStyleBackColor = True
        '
        'optPonechatZakladni
        '
        Me.optPonechatZakladni.Checked = True
        Me.optPonechatZakladni.Location = New System.Drawing.Point(132, 94)
        Me.optPonechatZakladni.Name = "optPonechatZakladni"
        Me.optPonechatZakladni.Size = New System.Drawing.Size(273, 24)
        Me.optPonechatZakladni.TabIndex = 4
        Me.optPonechatZakladni.TabStop = True
        Me.optPonechatZakladni.Text = "Ponechat částky v základní měně"
        Me.optPonechatZakladni.UseVisualStyleBackColor = True
        '
        'UltraLabel2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 34)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(108, 19)
        Me.UltraLabel2.TabIndex = 440
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Kurz prodejní:"
        '
        'UltraLabel4
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(18, 57)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(108, 19)
        Me.UltraLabel4.TabIndex = 441
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Kurz účetní:"
        '
        'lblKurzPuvodni
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKurzPuvodni.Appearance = Appearance15
        Me.lblKurzPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzPuvodni.Location = New System.Drawing.Point(132, 34)
        Me.lblKurzPuvodni.Name = "lblKurzPuvodni"
        Me.lblKurzPuvodni.Size = New System.Drawing.Size(63, 19)
        Me.lblKurzPuvodni.TabIndex = 442
        Me.lblKurzPuvodni.Tag = ""
        Me.lblKurzPuvodni.Text = "0.0"
        '
        'lblMenaPuvodni
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMenaPuvodni.Appearance = Appearance11
        Me.lblMenaPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaPuvodni.Location = New System.Drawing.Point(132, 12)
        Me.lblMenaPuvodni.Name = "lblMenaPuvodni"
        Me.lblMenaPuvodni.Size = New System.Drawing.Size(63, 19)
        Me.lblMenaPuvodni.TabIndex = 443
        Me.lblMenaPuvodni.Tag = ""
        Me.lblMenaPuvodni.Text = "CCC"
        '
        'lblKurzUctoPuvodni
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKurzUctoPuvodni.Appearance = Appearance12
        Me.lblKurzUctoPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzUctoPuvodni.Location = New System.Drawing.Point(132, 57)
        Me.lblKurzUctoPuvodni.Name = "lblKurzUctoPuvodni"
        Me.lblKurzUctoPuvodni.Size = New System.Drawing.Size(63, 19)
        Me.lblKurzUctoPuvodni.TabIndex = 444
        Me.lblKurzUctoPuvodni.Tag = ""
        Me.lblKurzUctoPuvodni.Text = "0.0"
        '
        'frmZmenaKurzu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 207)
        Me.Controls.Add(Me.lblKurzUctoPuvodni)
        Me.Controls.Add(Me.lblMenaPuvodni)
        Me.Controls.Add(Me.lblKurzPuvodni)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.optPonechatZakladni)
        Me.Controls.Add(Me.optPonechatCizi)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cboMenaNova)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nm_Kurz_Ucetni2)
        Me.Controls.Add(Me.nm_Kurz2)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmZmenaKurzu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Změna měny/kurzu"
        Me.Panel6.ResumeLayout(False)
        CType(Me.nm_Kurz_Ucetni2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMenaNova, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz_Ucetni2 As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Kurz2 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Label34 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents cboMenaNova As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optPonechatCizi As Ixleza.Controls.IStandardOption
    Friend WithEvents optPonechatZakladni As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblKurzPuvodni As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaPuvodni As Ixleza.Controls.ILabel
    Friend WithEvents lblKurzUctoPuvodni As Ixleza.Controls.ILabel
End Class
