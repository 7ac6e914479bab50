<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reklamace_CenaPrijmu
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nmCenaSkladova = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmCenaZakaznika = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.Panel6.SuspendLayout()
        CType(Me.nmCenaSkladova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaZakaznika, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 192)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(535, 44)
        Me.Panel6.TabIndex = 2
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
        Me.UltraLabel7.Size = New System.Drawing.Size(535, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(453, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(375, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nmCenaSkladova
        '
        Appearance2.FontData.SizeInPoints = 14.0!
        Me.nmCenaSkladova.Appearance = Appearance2
        Me.nmCenaSkladova.FormatString = "# ### ##0.00"
        Me.nmCenaSkladova.Location = New System.Drawing.Point(280, 12)
        Me.nmCenaSkladova.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaSkladova.Name = "nmCenaSkladova"
        Me.nmCenaSkladova.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaSkladova.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaSkladova.Size = New System.Drawing.Size(135, 31)
        Me.nmCenaSkladova.TabIndex = 0
        '
        'nmCenaZakaznika
        '
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.nmCenaZakaznika.Appearance = Appearance3
        Me.nmCenaZakaznika.FormatString = "# ### ##0.00"
        Me.nmCenaZakaznika.Location = New System.Drawing.Point(280, 104)
        Me.nmCenaZakaznika.MaskInput = "nnnnnnnn.nn"
        Me.nmCenaZakaznika.Name = "nmCenaZakaznika"
        Me.nmCenaZakaznika.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaZakaznika.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaZakaznika.Size = New System.Drawing.Size(135, 31)
        Me.nmCenaZakaznika.TabIndex = 1
        '
        'Label8
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance4
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(262, 31)
        Me.Label8.TabIndex = 314
        Me.Label8.Tag = ""
        Me.Label8.Text = "Nákupní/skladová cena za MJ bez DPH:"
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 104)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(262, 31)
        Me.UltraLabel1.TabIndex = 315
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Prodejní cena zákazníka za MJ bez DPH:"
        '
        'UltraLabel2
        '
        Appearance6.Image = My.Resources.Resources.Info_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(280, 49)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(208, 49)
        Me.UltraLabel2.TabIndex = 316
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Nákupní nebo též skladová cena, která byla na tuto položku v okamžiku kdy zákazní" & _
            "k zboží koupil."
        '
        'UltraLabel3
        '
        Appearance7.Image = My.Resources.Resources.Info_16
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Top"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(280, 141)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(208, 42)
        Me.UltraLabel3.TabIndex = 317
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Prodejní cena po slevě, za kterou tuto položku zákazník koupil."
        '
        'lblMena2
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance8
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(421, 104)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(67, 31)
        Me.lblMena2.TabIndex = 318
        Me.lblMena2.Tag = ""
        Me.lblMena2.Text = "CZK"
        '
        'lblMena1
        '
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance9
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(421, 12)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(67, 31)
        Me.lblMena1.TabIndex = 319
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "CZK"
        '
        'Reklamace_CenaPrijmu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(535, 236)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.nmCenaZakaznika)
        Me.Controls.Add(Me.nmCenaSkladova)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Reklamace_CenaPrijmu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reklamace_CenaPrijmu"
        Me.Panel6.ResumeLayout(False)
        CType(Me.nmCenaSkladova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaZakaznika, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCenaSkladova As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmCenaZakaznika As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
End Class
