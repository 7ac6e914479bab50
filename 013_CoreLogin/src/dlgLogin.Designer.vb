<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLogin
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgLogin))
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.lblJmeno = New Ixleza.Controls.ILabel()
        Me.txtHeslo = New Ixleza.Controls.ITextEditor()
        Me.txtJmeno = New Ixleza.Controls.ITextEditor()
        Me.lblHeslo = New Ixleza.Controls.ILabel()
        Me.CboZpusobPrihlaseni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblZpusobPrihlaseni = New Ixleza.Controls.ILabel()
        Me.LblPrihlaseniKartou = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dlgLogin_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.optZakladniV9 = New Ixleza.Controls.IStandardOption()
        Me.optIZakladniV8 = New Ixleza.Controls.IStandardOption()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.txtHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZpusobPrihlaseni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.dlgLogin_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgLogin_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnOK.Location = New System.Drawing.Point(314, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:7#>"
        Me.BtnOK.Text = "OK"
        Me.BtnOK.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(396, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:8#>"
        Me.BtnCancel.Text = "Storno"
        Me.BtnCancel.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblJmeno
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblJmeno.Appearance = Appearance2
        Me.lblJmeno.AutoTranslate = True
        Me.lblJmeno.Location = New System.Drawing.Point(55, 130)
        Me.lblJmeno.Name = "lblJmeno"
        Me.lblJmeno.Size = New System.Drawing.Size(119, 21)
        Me.lblJmeno.TabIndex = 16
        Me.lblJmeno.Tag = "<LS:4#>"
        Me.lblJmeno.Text = "Uživatelské jméno :"
        '
        'txtHeslo
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.txtHeslo.Appearance = Appearance3
        Me.txtHeslo.AutoTranslate = True
        Me.txtHeslo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtHeslo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtHeslo.Location = New System.Drawing.Point(180, 151)
        Me.txtHeslo.MaxLength = 30
        Me.txtHeslo.Name = "txtHeslo"
        Me.txtHeslo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtHeslo.Size = New System.Drawing.Size(213, 19)
        Me.txtHeslo.TabIndex = 3
        Me.txtHeslo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtJmeno
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.txtJmeno.Appearance = Appearance4
        Me.txtJmeno.AutoTranslate = True
        Me.txtJmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtJmeno.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtJmeno.Location = New System.Drawing.Point(180, 130)
        Me.txtJmeno.MaxLength = 30
        Me.txtJmeno.Name = "txtJmeno"
        Me.txtJmeno.Size = New System.Drawing.Size(213, 19)
        Me.txtJmeno.TabIndex = 2
        Me.txtJmeno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblHeslo
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblHeslo.Appearance = Appearance5
        Me.lblHeslo.AutoTranslate = True
        Me.lblHeslo.Location = New System.Drawing.Point(55, 151)
        Me.lblHeslo.Name = "lblHeslo"
        Me.lblHeslo.Size = New System.Drawing.Size(119, 21)
        Me.lblHeslo.TabIndex = 18
        Me.lblHeslo.Tag = "<LS:5#>"
        Me.lblHeslo.Text = "Heslo :"
        '
        'CboZpusobPrihlaseni
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboZpusobPrihlaseni.Appearance = Appearance6
        Me.CboZpusobPrihlaseni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZpusobPrihlaseni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.CboZpusobPrihlaseni.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboZpusobPrihlaseni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZpusobPrihlaseni.Location = New System.Drawing.Point(180, 109)
        Me.CboZpusobPrihlaseni.Name = "CboZpusobPrihlaseni"
        Me.CboZpusobPrihlaseni.Size = New System.Drawing.Size(213, 19)
        Me.CboZpusobPrihlaseni.TabIndex = 0
        Me.CboZpusobPrihlaseni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblZpusobPrihlaseni
        '
        Appearance7.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblZpusobPrihlaseni.Appearance = Appearance7
        Me.lblZpusobPrihlaseni.AutoTranslate = True
        Me.lblZpusobPrihlaseni.Location = New System.Drawing.Point(55, 109)
        Me.lblZpusobPrihlaseni.Name = "lblZpusobPrihlaseni"
        Me.lblZpusobPrihlaseni.Size = New System.Drawing.Size(119, 21)
        Me.lblZpusobPrihlaseni.TabIndex = 21
        Me.lblZpusobPrihlaseni.Tag = "<LS:2#>"
        Me.lblZpusobPrihlaseni.Text = "Způsob přihlášení :"
        '
        'LblPrihlaseniKartou
        '
        Me.LblPrihlaseniKartou.AutoTranslate = True
        Me.LblPrihlaseniKartou.Location = New System.Drawing.Point(180, 173)
        Me.LblPrihlaseniKartou.Name = "LblPrihlaseniKartou"
        Me.LblPrihlaseniKartou.Size = New System.Drawing.Size(213, 46)
        Me.LblPrihlaseniKartou.TabIndex = 359
        Me.LblPrihlaseniKartou.Tag = "<LS:6#>"
        Me.LblPrihlaseniKartou.Text = "Přiložte vaši kartu ke čtecímu zařízení a vyčkejte na přihlášení."
        Me.LblPrihlaseniKartou.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 243)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 44)
        Me.Panel1.TabIndex = 361
        '
        'dlgLogin_Fill_Panel
        '
        '
        'dlgLogin_Fill_Panel.ClientArea
        '
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.optZakladniV9)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.optIZakladniV8)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.lblZpusobPrihlaseni)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.CboZpusobPrihlaseni)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.lblJmeno)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.txtHeslo)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.txtJmeno)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.lblHeslo)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.LblPrihlaseniKartou)
        Me.dlgLogin_Fill_Panel.ClientArea.Controls.Add(Me.IFormMainBar1)
        Me.dlgLogin_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgLogin_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgLogin_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.dlgLogin_Fill_Panel.Name = "dlgLogin_Fill_Panel"
        Me.dlgLogin_Fill_Panel.Size = New System.Drawing.Size(480, 287)
        Me.dlgLogin_Fill_Panel.TabIndex = 0
        '
        'optZakladniV9
        '
        Me.optZakladniV9.AutoTranslate = True
        Me.optZakladniV9.Location = New System.Drawing.Point(180, 79)
        Me.optZakladniV9.Name = "optZakladniV9"
        Me.optZakladniV9.Size = New System.Drawing.Size(213, 24)
        Me.optZakladniV9.TabIndex = 363
        Me.optZakladniV9.Text = "Interface V9 (BETA)"
        Me.optZakladniV9.UseVisualStyleBackColor = True
        '
        'optIZakladniV8
        '
        Me.optIZakladniV8.AutoTranslate = True
        Me.optIZakladniV8.Checked = True
        Me.optIZakladniV8.Location = New System.Drawing.Point(180, 57)
        Me.optIZakladniV8.Name = "optIZakladniV8"
        Me.optIZakladniV8.Size = New System.Drawing.Size(213, 24)
        Me.optIZakladniV8.TabIndex = 362
        Me.optIZakladniV8.TabStop = True
        Me.optIZakladniV8.Text = "Interface V8"
        Me.optIZakladniV8.UseVisualStyleBackColor = True
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 10, 20, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 10, 20, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StartWith
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Global.Core.Login.My.Resources.Resources.Keys_24
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(480, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastDay
        Me.IFormMainBar1.TabIndex = 365
        Me.IFormMainBar1.Text = "Přihlášení uživatele"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'dlgLogin
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(480, 287)
        Me.Controls.Add(Me.dlgLogin_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "dlgLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "IxleZa.NET - Přihlášení uživatele"
        CType(Me.txtHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZpusobPrihlaseni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.dlgLogin_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgLogin_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgLogin_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents lblJmeno As Ixleza.Controls.ILabel
    Friend WithEvents txtHeslo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtJmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents lblHeslo As Ixleza.Controls.ILabel
    Friend WithEvents CboZpusobPrihlaseni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblZpusobPrihlaseni As Ixleza.Controls.ILabel
    Friend WithEvents LblPrihlaseniKartou As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dlgLogin_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents optZakladniV9 As Ixleza.Controls.IStandardOption
    Friend WithEvents optIZakladniV8 As Ixleza.Controls.IStandardOption
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
