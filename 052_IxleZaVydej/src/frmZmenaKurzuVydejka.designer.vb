<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZmenaKurzuVydejka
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMenaPuvodni = New Ixleza.Controls.ILabel()
        Me.lblKurzPuvodni = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.optPonechatZakladni = New Ixleza.Controls.IStandardOption()
        Me.optPonechatCizi = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboMenaNova = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nm_Kurz2 = New Ixleza.Controls.INumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.lblZakaznikPreferuje = New Ixleza.Controls.ILabel()
        CType(Me.cboMenaNova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMenaPuvodni
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMenaPuvodni.Appearance = Appearance13
        Me.lblMenaPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaPuvodni.Location = New System.Drawing.Point(147, 88)
        Me.lblMenaPuvodni.Name = "lblMenaPuvodni"
        Me.lblMenaPuvodni.Size = New System.Drawing.Size(63, 19)
        Me.lblMenaPuvodni.TabIndex = 458
        Me.lblMenaPuvodni.Tag = ""
        Me.lblMenaPuvodni.Text = "CCC"
        '
        'lblKurzPuvodni
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKurzPuvodni.Appearance = Appearance8
        Me.lblKurzPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzPuvodni.Location = New System.Drawing.Point(147, 110)
        Me.lblKurzPuvodni.Name = "lblKurzPuvodni"
        Me.lblKurzPuvodni.Size = New System.Drawing.Size(63, 19)
        Me.lblKurzPuvodni.TabIndex = 457
        Me.lblKurzPuvodni.Tag = ""
        Me.lblKurzPuvodni.Text = "0.0"
        '
        'UltraLabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(33, 110)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(108, 19)
        Me.UltraLabel2.TabIndex = 455
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Kurz prodejní:"
        '
        'optPonechatZakladni
        '
        Me.optPonechatZakladni.Checked = True
        Me.optPonechatZakladni.Location = New System.Drawing.Point(147, 152)
        Me.optPonechatZakladni.Name = "optPonechatZakladni"
        Me.optPonechatZakladni.Size = New System.Drawing.Size(273, 24)
        Me.optPonechatZakladni.TabIndex = 449
        Me.optPonechatZakladni.TabStop = True
        Me.optPonechatZakladni.Text = "Ponechat částky v základní měně"
        Me.optPonechatZakladni.UseVisualStyleBackColor = True
        '
        'optPonechatCizi
        '
        Me.optPonechatCizi.Location = New System.Drawing.Point(147, 182)
        Me.optPonechatCizi.Name = "optPonechatCizi"
        Me.optPonechatCizi.Size = New System.Drawing.Size(273, 24)
        Me.optPonechatCizi.TabIndex = 448
        Me.optPonechatCizi.Text = "Ponechat částky v cizí měně"
        Me.optPonechatCizi.UseVisualStyleBackColor = True
        '
        'UltraLabel1
        '
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(230, 87)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(107, 19)
        Me.UltraLabel1.TabIndex = 454
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Měna nová:"
        '
        'cboMenaNova
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboMenaNova.Appearance = Appearance1
        Me.cboMenaNova.AutoSize = False
        Me.cboMenaNova.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMenaNova.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMenaNova.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMenaNova.Location = New System.Drawing.Point(343, 87)
        Me.cboMenaNova.Name = "cboMenaNova"
        Me.cboMenaNova.Size = New System.Drawing.Size(77, 19)
        Me.cboMenaNova.TabIndex = 445
        Me.cboMenaNova.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(27, 88)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel3.TabIndex = 453
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Měna původní:"
        '
        'nm_Kurz2
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz2.Appearance = Appearance10
        Me.nm_Kurz2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kurz2.FormatString = "#0.0000"
        Me.nm_Kurz2.Location = New System.Drawing.Point(343, 110)
        Me.nm_Kurz2.MaskInput = "nnn.nnnn"
        Me.nm_Kurz2.Name = "nm_Kurz2"
        Me.nm_Kurz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz2.Size = New System.Drawing.Size(77, 19)
        Me.nm_Kurz2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kurz2.TabIndex = 446
        Me.nm_Kurz2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance11
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(230, 110)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 19)
        Me.Label33.TabIndex = 451
        Me.Label33.Tag = ""
        Me.Label33.Text = "Kurz prodejní:"
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(433, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(351, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 220)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(433, 44)
        Me.Panel6.TabIndex = 450
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = My.Resources.Resources.Warning_16
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(273, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Provést"
        '
        'lblZakaznikPreferuje
        '
        Appearance5.BackColor = System.Drawing.Color.LemonChiffon
        Appearance5.BorderColor = System.Drawing.Color.Gold
        Appearance5.Image = My.Resources.Resources.Info_32
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblZakaznikPreferuje.Appearance = Appearance5
        Me.lblZakaznikPreferuje.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.lblZakaznikPreferuje.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblZakaznikPreferuje.Location = New System.Drawing.Point(12, 12)
        Me.lblZakaznikPreferuje.Name = "lblZakaznikPreferuje"
        Me.lblZakaznikPreferuje.Padding = New System.Drawing.Size(5, 0)
        Me.lblZakaznikPreferuje.Size = New System.Drawing.Size(408, 69)
        Me.lblZakaznikPreferuje.TabIndex = 459
        Me.lblZakaznikPreferuje.Text = "Kurz bude změněn pouze u položek, které ještě nejsou součástí daňového dokladu (ne" & _
    "mají vazbu na fakturu nebo paragon). Nedoporučuje se měnit kurz u výdejky, která " & _
    "je celá nebo částečně vyfakturována."
        '
        'frmZmenaKurzuVydejka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 264)
        Me.Controls.Add(Me.lblZakaznikPreferuje)
        Me.Controls.Add(Me.lblMenaPuvodni)
        Me.Controls.Add(Me.lblKurzPuvodni)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.optPonechatZakladni)
        Me.Controls.Add(Me.optPonechatCizi)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cboMenaNova)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nm_Kurz2)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmZmenaKurzuVydejka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Změna kurzu výdejky"
        CType(Me.cboMenaNova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMenaPuvodni As Ixleza.Controls.ILabel
    Friend WithEvents lblKurzPuvodni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents optPonechatZakladni As Ixleza.Controls.IStandardOption
    Friend WithEvents optPonechatCizi As Ixleza.Controls.IStandardOption
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents cboMenaNova As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz2 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lblZakaznikPreferuje As Ixleza.Controls.ILabel
End Class
