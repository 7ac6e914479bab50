<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadsEdit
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
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Appearance4 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDownloadsEdit))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        Me.chbDatumDo = New Ixleza.Controls.IStandardCheckBox
        Me.chbDatumOd = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.datumDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.datumOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.btnExportFile = New Ixleza.Controls.IStandardButton
        Me.ILabelFileName = New Ixleza.Controls.ILabel
        Me.btnImportFile = New Ixleza.Controls.IStandardButton
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cmbGroup = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Size = New System.Drawing.Size(473, 331)
        Me.Panel1.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.cmbGroup)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtPopis)
        Me.UltraGroupBox1.Controls.Add(Me.chbDatumDo)
        Me.UltraGroupBox1.Controls.Add(Me.chbDatumOd)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel5)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel4)
        Me.UltraGroupBox1.Controls.Add(Me.datumDo)
        Me.UltraGroupBox1.Controls.Add(Me.datumOd)
        Me.UltraGroupBox1.Controls.Add(Me.btnExportFile)
        Me.UltraGroupBox1.Controls.Add(Me.ILabelFileName)
        Me.UltraGroupBox1.Controls.Add(Me.btnImportFile)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel1)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel2)
        Me.UltraGroupBox1.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtNazev)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 48)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(452, 232)
        Me.UltraGroupBox1.TabIndex = 455
        Me.UltraGroupBox1.Text = "Soubor"
        '
        'ILabel6
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance1
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(16, 72)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(72, 23)
        Me.ILabel6.TabIndex = 15
        Me.ILabel6.Text = "Popis :"
        '
        'txtPopis
        '
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.Location = New System.Drawing.Point(96, 72)
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(336, 69)
        Me.txtPopis.TabIndex = 14
        '
        'chbDatumDo
        '
        Me.chbDatumDo.AutoTranslate = True
        Me.chbDatumDo.Location = New System.Drawing.Point(320, 144)
        Me.chbDatumDo.Name = "chbDatumDo"
        Me.chbDatumDo.Size = New System.Drawing.Size(16, 20)
        Me.chbDatumDo.TabIndex = 13
        '
        'chbDatumOd
        '
        Me.chbDatumOd.AutoTranslate = True
        Me.chbDatumOd.Location = New System.Drawing.Point(96, 144)
        Me.chbDatumOd.Name = "chbDatumOd"
        Me.chbDatumOd.Size = New System.Drawing.Size(16, 20)
        Me.chbDatumOd.TabIndex = 12
        '
        'ILabel5
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance2
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(16, 144)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(72, 23)
        Me.ILabel5.TabIndex = 11
        Me.ILabel5.Text = "Platnost od :"
        '
        'ILabel4
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance3
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(240, 144)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(72, 23)
        Me.ILabel4.TabIndex = 10
        Me.ILabel4.Text = "Platnost do :"
        '
        'datumDo
        '
        Me.datumDo.DateButtons.Add(DateButton1)
        Me.datumDo.Location = New System.Drawing.Point(336, 144)
        Me.datumDo.Name = "datumDo"
        Me.datumDo.NonAutoSizeHeight = 21
        Me.datumDo.Size = New System.Drawing.Size(96, 21)
        Me.datumDo.TabIndex = 9
        '
        'datumOd
        '
        Me.datumOd.DateButtons.Add(DateButton2)
        Me.datumOd.Location = New System.Drawing.Point(112, 144)
        Me.datumOd.Name = "datumOd"
        Me.datumOd.NonAutoSizeHeight = 21
        Me.datumOd.Size = New System.Drawing.Size(96, 21)
        Me.datumOd.TabIndex = 8
        '
        'btnExportFile
        '
        Me.btnExportFile.AutoTranslate = True
        Me.btnExportFile.Location = New System.Drawing.Point(216, 200)
        Me.btnExportFile.Name = "btnExportFile"
        Me.btnExportFile.Size = New System.Drawing.Size(112, 23)
        Me.btnExportFile.TabIndex = 7
        Me.btnExportFile.Text = "Exportovat soubor"
        '
        'ILabelFileName
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabelFileName.Appearance = Appearance4
        Me.ILabelFileName.AutoTranslate = True
        Me.ILabelFileName.Location = New System.Drawing.Point(96, 168)
        Me.ILabelFileName.Name = "ILabelFileName"
        Me.ILabelFileName.Size = New System.Drawing.Size(336, 23)
        Me.ILabelFileName.TabIndex = 6
        Me.ILabelFileName.Text = "ILabel4"
        '
        'btnImportFile
        '
        Me.btnImportFile.AutoTranslate = True
        Me.btnImportFile.Location = New System.Drawing.Point(96, 200)
        Me.btnImportFile.Name = "btnImportFile"
        Me.btnImportFile.Size = New System.Drawing.Size(112, 23)
        Me.btnImportFile.TabIndex = 5
        Me.btnImportFile.Text = "Importovat soubor"
        '
        'ILabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance5
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(16, 24)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(72, 23)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Název :"
        '
        'ILabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance6
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(16, 48)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(72, 23)
        Me.ILabel2.TabIndex = 1
        Me.ILabel2.Text = "Skupina :"
        '
        'ILabel3
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance7
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(16, 168)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(72, 23)
        Me.ILabel3.TabIndex = 2
        Me.ILabel3.Text = "Soubor :"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(96, 24)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(336, 21)
        Me.txtNazev.TabIndex = 3
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Přidání souboru"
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
        Me.Panel6.Location = New System.Drawing.Point(0, 287)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(473, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel7.Appearance = Appearance8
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
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(313, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:13#>"
        Me.BtnOK.Text = "Uložit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmbGroup
        '
        Me.cmbGroup.Location = New System.Drawing.Point(96, 48)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(336, 21)
        Me.cmbGroup.TabIndex = 16
        '
        'frmDownloadsEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 331)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDownloadsEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Přidání souboru"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.cmbGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents btnImportFile As Ixleza.Controls.IStandardButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ILabelFileName As Ixleza.Controls.ILabel
    Friend WithEvents btnExportFile As Ixleza.Controls.IStandardButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents datumDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents datumOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chbDatumDo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chbDatumOd As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents cmbGroup As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
