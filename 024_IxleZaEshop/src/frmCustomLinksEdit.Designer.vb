<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomLinksEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomLinksEdit))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chbPouzeRegistrovani = New Ixleza.Controls.IStandardCheckBox
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        Me.chbNoveOkno = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.txtOdkaz = New Ixleza.Controls.ITextEditor
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.chkIsCatalog = New Ixleza.Controls.IStandardCheckBox
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.chbPouzeRegistrovani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbNoveOkno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdkaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkIsCatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.ICaptionEditForm1)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(473, 340)
        Me.Panel1.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkIsCatalog)
        Me.UltraGroupBox1.Controls.Add(Me.chbPouzeRegistrovani)
        Me.UltraGroupBox1.Controls.Add(Me.txtPopis)
        Me.UltraGroupBox1.Controls.Add(Me.chbNoveOkno)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel1)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel2)
        Me.UltraGroupBox1.Controls.Add(Me.txtOdkaz)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtNazev)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 48)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(452, 240)
        Me.UltraGroupBox1.TabIndex = 455
        Me.UltraGroupBox1.Text = "Odkaz"
        '
        'chbPouzeRegistrovani
        '
        Me.chbPouzeRegistrovani.AutoTranslate = True
        Me.chbPouzeRegistrovani.Location = New System.Drawing.Point(88, 184)
        Me.chbPouzeRegistrovani.Name = "chbPouzeRegistrovani"
        Me.chbPouzeRegistrovani.Size = New System.Drawing.Size(208, 20)
        Me.chbPouzeRegistrovani.TabIndex = 8
        Me.chbPouzeRegistrovani.Text = "Pouze pro registrované"
        '
        'txtPopis
        '
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.Location = New System.Drawing.Point(88, 48)
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(344, 77)
        Me.txtPopis.TabIndex = 4
        '
        'chbNoveOkno
        '
        Me.chbNoveOkno.AutoTranslate = True
        Me.chbNoveOkno.Location = New System.Drawing.Point(88, 160)
        Me.chbNoveOkno.Name = "chbNoveOkno"
        Me.chbNoveOkno.Size = New System.Drawing.Size(208, 20)
        Me.chbNoveOkno.TabIndex = 7
        Me.chbNoveOkno.Text = "Otevřít v novém okně"
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(16, 24)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(64, 23)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Název"
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(16, 48)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(64, 23)
        Me.ILabel2.TabIndex = 1
        Me.ILabel2.Text = "Popis"
        '
        'txtOdkaz
        '
        Me.txtOdkaz.AutoTranslate = True
        Me.txtOdkaz.Location = New System.Drawing.Point(88, 128)
        Me.txtOdkaz.Name = "txtOdkaz"
        Me.txtOdkaz.Size = New System.Drawing.Size(344, 21)
        Me.txtOdkaz.TabIndex = 5
        '
        'ILabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance3
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(16, 128)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(64, 23)
        Me.ILabel3.TabIndex = 2
        Me.ILabel3.Text = "Odkaz"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(88, 24)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(344, 21)
        Me.txtNazev.TabIndex = 3
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Přidání odkazu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = CType(resources.GetObject("ICaptionEditForm1.Image"), System.Drawing.Bitmap)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(473, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 296)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(473, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraLabel7.Appearance = Appearance4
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
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(391, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:14#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(313, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:13#>"
        Me.BtnOK.Text = "Uložit"
        '
        'chkIsCatalog
        '
        Me.chkIsCatalog.AutoTranslate = True
        Me.chkIsCatalog.Location = New System.Drawing.Point(88, 208)
        Me.chkIsCatalog.Name = "chkIsCatalog"
        Me.chkIsCatalog.Size = New System.Drawing.Size(208, 20)
        Me.chkIsCatalog.TabIndex = 9
        Me.chkIsCatalog.Text = "Katalogový odkaz"
        '
        'frmCustomLinksEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 340)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustomLinksEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Přidání odkazu"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.chbPouzeRegistrovani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbNoveOkno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdkaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkIsCatalog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents chbNoveOkno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtOdkaz As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents chbPouzeRegistrovani As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkIsCatalog As Ixleza.Controls.IStandardCheckBox
End Class
