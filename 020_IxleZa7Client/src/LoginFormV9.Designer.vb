<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginFormV9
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtJmeno = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CboZpusobPrihlaseni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnOK = New Ixleza.Controls.IFormButton()
        Me.btnCancel = New Ixleza.Controls.IFormButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.lblHeslo = New Ixleza.Controls.ILabel()
        Me.txtHeslo = New Ixleza.Controls.ITextEditor()
        Me.ILabelEmboss1 = New Ixleza.Controls.ILabelEmboss(Me.components)
        Me.lblJmeno = New Ixleza.Controls.ILabel()
        Me.LblPrihlaseniKartou = New Ixleza.Controls.ILabel()
        CType(Me.txtJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.CboZpusobPrihlaseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtJmeno
        '
        Me.txtJmeno.AutoTranslate = True
        Me.txtJmeno.Location = New System.Drawing.Point(193, 175)
        Me.txtJmeno.Name = "txtJmeno"
        Me.txtJmeno.Size = New System.Drawing.Size(204, 21)
        Me.txtJmeno.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.CboZpusobPrihlaseni)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Controls.Add(Me.lblHeslo)
        Me.Panel1.Controls.Add(Me.txtHeslo)
        Me.Panel1.Controls.Add(Me.ILabelEmboss1)
        Me.Panel1.Controls.Add(Me.lblJmeno)
        Me.Panel1.Controls.Add(Me.txtJmeno)
        Me.Panel1.Controls.Add(Me.LblPrihlaseniKartou)
        Me.Panel1.Location = New System.Drawing.Point(187, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(499, 304)
        Me.Panel1.TabIndex = 1
        '
        'CboZpusobPrihlaseni
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.CboZpusobPrihlaseni.Appearance = Appearance32
        Me.CboZpusobPrihlaseni.AutoSize = False
        Me.CboZpusobPrihlaseni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZpusobPrihlaseni.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboZpusobPrihlaseni.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboZpusobPrihlaseni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboZpusobPrihlaseni.Location = New System.Drawing.Point(193, 150)
        Me.CboZpusobPrihlaseni.Name = "CboZpusobPrihlaseni"
        Me.CboZpusobPrihlaseni.Size = New System.Drawing.Size(204, 21)
        Me.CboZpusobPrihlaseni.TabIndex = 11
        Me.CboZpusobPrihlaseni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOK
        '
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(241, 227)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(322, 227)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Storno"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.IxleZa._7.Client.My.Resources.Resources.Keys_48
        Me.PictureBox1.Location = New System.Drawing.Point(13, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'ILabel4
        '
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 12.0!
        Me.ILabel4.Appearance = Appearance2
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(83, 48)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel4.Size = New System.Drawing.Size(400, 37)
        Me.ILabel4.TabIndex = 7
        Me.ILabel4.Text = "Zvolte způsob přihlášení a zadejte přihlašovací údaje"
        '
        'ILabel3
        '
        Appearance31.FontData.Name = "Calibri"
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance31
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(35, 150)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(152, 21)
        Me.ILabel3.TabIndex = 6
        Me.ILabel3.Text = "Způsob přihlášení"
        '
        'lblHeslo
        '
        Appearance3.FontData.Name = "Calibri"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblHeslo.Appearance = Appearance3
        Me.lblHeslo.AutoTranslate = True
        Me.lblHeslo.Location = New System.Drawing.Point(35, 200)
        Me.lblHeslo.Name = "lblHeslo"
        Me.lblHeslo.Size = New System.Drawing.Size(152, 21)
        Me.lblHeslo.TabIndex = 4
        Me.lblHeslo.Text = "Heslo"
        '
        'txtHeslo
        '
        Me.txtHeslo.AutoTranslate = True
        Me.txtHeslo.Location = New System.Drawing.Point(193, 200)
        Me.txtHeslo.Name = "txtHeslo"
        Me.txtHeslo.Size = New System.Drawing.Size(204, 21)
        Me.txtHeslo.TabIndex = 3
        '
        'ILabelEmboss1
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 20.0!
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlignAsString = "Left"
        Me.ILabelEmboss1.Appearance = Appearance4
        Me.ILabelEmboss1.Caption = "Přihlášení uživatele"
        Me.ILabelEmboss1.EmbossColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ILabelEmboss1.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.Emboss
        Me.ILabelEmboss1.Location = New System.Drawing.Point(83, 11)
        Me.ILabelEmboss1.Name = "ILabelEmboss1"
        Me.ILabelEmboss1.Size = New System.Drawing.Size(400, 35)
        Me.ILabelEmboss1.TabIndex = 2
        Me.ILabelEmboss1.XOffset = 1.2!
        Me.ILabelEmboss1.YOffset = 1.2!
        '
        'lblJmeno
        '
        Appearance5.FontData.Name = "Calibri"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblJmeno.Appearance = Appearance5
        Me.lblJmeno.AutoTranslate = True
        Me.lblJmeno.Location = New System.Drawing.Point(35, 175)
        Me.lblJmeno.Name = "lblJmeno"
        Me.lblJmeno.Size = New System.Drawing.Size(152, 21)
        Me.lblJmeno.TabIndex = 1
        Me.lblJmeno.Text = "Jméno"
        '
        'LblPrihlaseniKartou
        '
        Me.LblPrihlaseniKartou.AutoTranslate = True
        Me.LblPrihlaseniKartou.Location = New System.Drawing.Point(193, 175)
        Me.LblPrihlaseniKartou.Name = "LblPrihlaseniKartou"
        Me.LblPrihlaseniKartou.Size = New System.Drawing.Size(204, 46)
        Me.LblPrihlaseniKartou.TabIndex = 360
        Me.LblPrihlaseniKartou.Tag = "<LS:6#>"
        Me.LblPrihlaseniKartou.Text = "Přiložte vaši kartu ke čtecímu zařízení a vyčkejte na přihlášení."
        Me.LblPrihlaseniKartou.Visible = False
        '
        'LoginFormV9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(873, 470)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Exclusive = Ixleza.Controls.IForm.ExclusivityLevel.Level2
        Me.Name = "LoginFormV9"
        Me.Text = "LoginFormV9"
        Me.TopMost = True
        CType(Me.txtJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.CboZpusobPrihlaseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtJmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblHeslo As Ixleza.Controls.ILabel
    Friend WithEvents txtHeslo As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabelEmboss1 As Ixleza.Controls.ILabelEmboss
    Friend WithEvents lblJmeno As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
    Friend WithEvents CboZpusobPrihlaseni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblPrihlaseniKartou As Ixleza.Controls.ILabel
End Class
