Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTiskPokladnichDokladu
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
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTiskPokladnichDokladu))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.cboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_KopieProUcetnictvi = New Ixleza.Controls.INumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cboPrijmovyDoklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboVydajovyDoklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblPrijmove = New Ixleza.Controls.ILabel
        Me.lblVydajove = New Ixleza.Controls.ILabel
        Me.Panel6.SuspendLayout()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrijmovyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVydajovyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel10)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 203)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(528, 44)
        Me.Panel6.TabIndex = 432
        '
        'UltraLabel10
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel10.Appearance = Appearance12
        Me.UltraLabel10.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(528, 1)
        Me.UltraLabel10.TabIndex = 8
        Me.UltraLabel10.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance11
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.SystemButtonStyle
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(369, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:65#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.SystemButtonStyle
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(447, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:66#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'cboTiskarna
        '
        Me.cboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboTiskarna.DisplayMember = "default"
        Me.cboTiskarna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarna.Location = New System.Drawing.Point(196, 134)
        Me.cboTiskarna.Name = "cboTiskarna"
        Me.cboTiskarna.Size = New System.Drawing.Size(307, 19)
        Me.cboTiskarna.TabIndex = 435
        Me.cboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_KopieProUcetnictvi
        '
        Me.nm_KopieProUcetnictvi.AutoSize = False
        Me.nm_KopieProUcetnictvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_KopieProUcetnictvi.FormatString = "#0"
        Me.nm_KopieProUcetnictvi.Location = New System.Drawing.Point(196, 155)
        Me.nm_KopieProUcetnictvi.MaskInput = "nnnn"
        Me.nm_KopieProUcetnictvi.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_KopieProUcetnictvi.Name = "nm_KopieProUcetnictvi"
        Me.nm_KopieProUcetnictvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KopieProUcetnictvi.Size = New System.Drawing.Size(64, 20)
        Me.nm_KopieProUcetnictvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_KopieProUcetnictvi.TabIndex = 436
        Me.nm_KopieProUcetnictvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 134)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel1.TabIndex = 433
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'UltraLabel3
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(27, 155)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(163, 20)
        Me.UltraLabel3.TabIndex = 434
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Kopie :"
        '
        'cboPrijmovyDoklad
        '
        Me.cboPrijmovyDoklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrijmovyDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboPrijmovyDoklad.DisplayMember = "default"
        Me.cboPrijmovyDoklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboPrijmovyDoklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPrijmovyDoklad.Location = New System.Drawing.Point(196, 92)
        Me.cboPrijmovyDoklad.Name = "cboPrijmovyDoklad"
        Me.cboPrijmovyDoklad.Size = New System.Drawing.Size(307, 19)
        Me.cboPrijmovyDoklad.TabIndex = 438
        Me.cboPrijmovyDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 92)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel2.TabIndex = 437
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Tiskopis příjmového dokladu"
        '
        'cboVydajovyDoklad
        '
        Me.cboVydajovyDoklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVydajovyDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboVydajovyDoklad.DisplayMember = "default"
        Me.cboVydajovyDoklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboVydajovyDoklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboVydajovyDoklad.Location = New System.Drawing.Point(196, 113)
        Me.cboVydajovyDoklad.Name = "cboVydajovyDoklad"
        Me.cboVydajovyDoklad.Size = New System.Drawing.Size(307, 19)
        Me.cboVydajovyDoklad.TabIndex = 440
        Me.cboVydajovyDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 113)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel4.TabIndex = 439
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Tiskopis výdajového dokladu"
        '
        'UltraLabel5
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance4
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(181, 18)
        Me.UltraLabel5.TabIndex = 442
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Výdajové doklady:"
        '
        'UltraLabel6
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(181, 18)
        Me.UltraLabel6.TabIndex = 441
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Příjmové doklady:"
        '
        'lblPrijmove
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblPrijmove.Appearance = Appearance7
        Me.lblPrijmove.Location = New System.Drawing.Point(196, 26)
        Me.lblPrijmove.Name = "lblPrijmove"
        Me.lblPrijmove.Size = New System.Drawing.Size(307, 20)
        Me.lblPrijmove.TabIndex = 443
        Me.lblPrijmove.Tag = ""
        Me.lblPrijmove.Text = "0"
        '
        'lblVydajove
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblVydajove.Appearance = Appearance8
        Me.lblVydajove.Location = New System.Drawing.Point(196, 49)
        Me.lblVydajove.Name = "lblVydajove"
        Me.lblVydajove.Size = New System.Drawing.Size(307, 20)
        Me.lblVydajove.TabIndex = 444
        Me.lblVydajove.Tag = ""
        Me.lblVydajove.Text = "0"
        '
        'frmTiskPokladnichDokladu
        '
        Me.AcceptButton = Me.BtnTisk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(528, 247)
        Me.Controls.Add(Me.lblVydajove)
        Me.Controls.Add(Me.lblPrijmove)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.cboVydajovyDoklad)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.cboPrijmovyDoklad)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.cboTiskarna)
        Me.Controls.Add(Me.nm_KopieProUcetnictvi)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTiskPokladnichDokladu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tisk pokladních dokladů"
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KopieProUcetnictvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrijmovyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVydajovyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents cboTiskarna As UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_KopieProUcetnictvi As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrijmovyDoklad As UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboVydajovyDoklad As UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblPrijmove As Ixleza.Controls.ILabel
    Friend WithEvents lblVydajove As Ixleza.Controls.ILabel
End Class
