<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrevodMinMax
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.chkZrusitMinima = New Ixleza.Controls.IStandardCheckBox
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkJenVybranySklad = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.progress1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Panel6.SuspendLayout()
        CType(Me.chkZrusitMinima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranySklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 266)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(447, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalReverse
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(447, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(365, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 279
        Me.BtnCancel.Tag = "<LS:212#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(287, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 281
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "OK"
        '
        'chkZrusitMinima
        '
        Me.chkZrusitMinima.Checked = True
        Me.chkZrusitMinima.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZrusitMinima.Location = New System.Drawing.Point(12, 77)
        Me.chkZrusitMinima.Name = "chkZrusitMinima"
        Me.chkZrusitMinima.Size = New System.Drawing.Size(386, 20)
        Me.chkZrusitMinima.TabIndex = 432
        Me.chkZrusitMinima.Text = "Zrušit mimima a maxima karet produktů po převodu na karty skupin"
        '
        'cboSklad
        '
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(123, 46)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(293, 19)
        Me.cboSklad.TabIndex = 433
        Me.cboSklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranySklad
        '
        Me.chkJenVybranySklad.Checked = True
        Me.chkJenVybranySklad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJenVybranySklad.Location = New System.Drawing.Point(12, 15)
        Me.chkJenVybranySklad.Name = "chkJenVybranySklad"
        Me.chkJenVybranySklad.Size = New System.Drawing.Size(404, 20)
        Me.chkJenVybranySklad.TabIndex = 434
        Me.chkJenVybranySklad.Text = "Převést minima a maxima pouze vybraného skladu "
        '
        'UltraLabel8
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance7
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(12, 46)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(105, 19)
        Me.UltraLabel8.TabIndex = 435
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Vybraný sklad:"
        '
        'UltraLabel1
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.Image = Global.IxleZa.Sklad.My.Resources.Resources.Warning_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Top"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(123, 127)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(293, 75)
        Me.UltraLabel1.TabIndex = 436
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Nástroj převede minima a maxima z karet produktů (dodavatelů) na karty skupin (kat" & _
            "alogové karty). Tato operace je pouze jednosměrná a není vratná."
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance11
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(123, 201)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(293, 19)
        Me.lblImportInfo.TabIndex = 438
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "---"
        Me.lblImportInfo.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.lblImportInfo.Visible = False
        '
        'progress1
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Gray
        Me.progress1.Appearance = Appearance9
        Me.progress1.BorderStyle = Infragistics.Win.UIElementBorderStyle.SystemDefault
        Appearance12.BackColor = System.Drawing.Color.MidnightBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.WindowsVista
        Me.progress1.FillAppearance = Appearance12
        Me.progress1.Location = New System.Drawing.Point(123, 222)
        Me.progress1.Name = "progress1"
        Me.progress1.Size = New System.Drawing.Size(293, 21)
        Me.progress1.TabIndex = 437
        Me.progress1.Text = "[Formatted]"
        Me.progress1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.progress1.Value = 70
        Me.progress1.Visible = False
        '
        'frmPrevodMinMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 310)
        Me.Controls.Add(Me.lblImportInfo)
        Me.Controls.Add(Me.progress1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.chkJenVybranySklad)
        Me.Controls.Add(Me.cboSklad)
        Me.Controls.Add(Me.chkZrusitMinima)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPrevodMinMax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Převod minim a maxim"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkZrusitMinima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranySklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chkZrusitMinima As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkJenVybranySklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents progress1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
