Partial Class Doklad_Storno
    Inherits Ixleza.Controls.IForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents cb_duvodstorna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Doklad_Storno_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents btnFiskalNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents OptOdpojitVydejky As Ixleza.Controls.IStandardOption
    Friend WithEvents OptStornovatVydejky As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents LblStornoval As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumStorno As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.LblStornoval = New Ixleza.Controls.ILabel
        Me.LblDatumStorno = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.cb_duvodstorna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Doklad_Storno_Fill_Panel = New System.Windows.Forms.Panel
        Me.OptOdpojitVydejky = New Ixleza.Controls.IStandardOption
        Me.OptStornovatVydejky = New Ixleza.Controls.IStandardOption
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.btnFiskalNahled = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        CType(Me.cb_duvodstorna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Doklad_Storno_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance3
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Tag = "<LS:442#>"
        Me.Label6.Text = "Stornoval :"
        '
        'LblStornoval
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Left"
        Me.LblStornoval.Appearance = Appearance4
        Me.LblStornoval.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStornoval.ForeColor = System.Drawing.Color.Red
        Me.LblStornoval.Location = New System.Drawing.Point(128, 111)
        Me.LblStornoval.Name = "LblStornoval"
        Me.LblStornoval.Size = New System.Drawing.Size(378, 16)
        Me.LblStornoval.TabIndex = 22
        '
        'LblDatumStorno
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Left"
        Me.LblDatumStorno.Appearance = Appearance1
        Me.LblDatumStorno.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumStorno.ForeColor = System.Drawing.Color.Red
        Me.LblDatumStorno.Location = New System.Drawing.Point(128, 93)
        Me.LblDatumStorno.Name = "LblDatumStorno"
        Me.LblDatumStorno.Size = New System.Drawing.Size(232, 16)
        Me.LblDatumStorno.TabIndex = 20
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Tag = "<LS:440#>"
        Me.Label3.Text = "Vystavil :"
        '
        'LblUzivatel
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance7
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(128, 75)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(378, 16)
        Me.LblUzivatel.TabIndex = 16
        '
        'Label2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance8
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Tag = "<LS:439#>"
        Me.Label2.Text = "Datum vystavení :"
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Tag = "<LS:441#>"
        Me.Label4.Text = "Datum storna :"
        '
        'LblCislo
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance9
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Location = New System.Drawing.Point(128, 39)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(232, 16)
        Me.LblCislo.TabIndex = 14
        '
        'Label1
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance13
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Tag = "<LS:438#>"
        Me.Label1.Text = "Číslo dokladu :"
        '
        'LblDatum
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance10
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(128, 57)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(232, 16)
        Me.LblDatum.TabIndex = 15
        '
        'cb_duvodstorna
        '
        Me.cb_duvodstorna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cb_duvodstorna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cb_duvodstorna.Location = New System.Drawing.Point(128, 133)
        Me.cb_duvodstorna.Name = "cb_duvodstorna"
        Me.cb_duvodstorna.Size = New System.Drawing.Size(378, 19)
        Me.cb_duvodstorna.TabIndex = 285
        Me.cb_duvodstorna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(459, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 27
        Me.BtnStorno.Tag = "<LS:449#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = My.Resources.Resources.Ciselnik_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance6
        Me.Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.Button1.Location = New System.Drawing.Point(12, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(241, 25)
        Me.Button1.TabIndex = 286
        Me.Button1.Tag = "<LS:446#>"
        Me.Button1.Text = "  Upravit přednastavené důvody storna"
        Me.Button1.Visible = False
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance11
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(381, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 28
        Me.BtnOK.Tag = "<LS:448#>"
        Me.BtnOK.Text = "Provést"
        '
        'Doklad_Storno_Fill_Panel
        '
        Me.Doklad_Storno_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.OptOdpojitVydejky)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.OptStornovatVydejky)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label6)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.cb_duvodstorna)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblStornoval)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblDatumStorno)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label3)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label1)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label2)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label4)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblCislo)
        Me.Doklad_Storno_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Storno_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Storno_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Doklad_Storno_Fill_Panel.Name = "Doklad_Storno_Fill_Panel"
        Me.Doklad_Storno_Fill_Panel.Size = New System.Drawing.Size(539, 219)
        Me.Doklad_Storno_Fill_Panel.TabIndex = 0
        '
        'OptOdpojitVydejky
        '
        Me.OptOdpojitVydejky.Location = New System.Drawing.Point(319, 158)
        Me.OptOdpojitVydejky.Name = "OptOdpojitVydejky"
        Me.OptOdpojitVydejky.Size = New System.Drawing.Size(187, 24)
        Me.OptOdpojitVydejky.TabIndex = 289
        Me.OptOdpojitVydejky.Tag = "<LS:445#>"
        Me.OptOdpojitVydejky.Text = "Odpojit skladové výdejky"
        Me.OptOdpojitVydejky.UseVisualStyleBackColor = True
        '
        'OptStornovatVydejky
        '
        Me.OptStornovatVydejky.Checked = True
        Me.OptStornovatVydejky.Location = New System.Drawing.Point(128, 158)
        Me.OptStornovatVydejky.Name = "OptStornovatVydejky"
        Me.OptStornovatVydejky.Size = New System.Drawing.Size(185, 24)
        Me.OptStornovatVydejky.TabIndex = 288
        Me.OptStornovatVydejky.TabStop = True
        Me.OptStornovatVydejky.Tag = "<LS:444#>"
        Me.OptStornovatVydejky.Text = "Stornovat skladové výdejky"
        Me.OptStornovatVydejky.UseVisualStyleBackColor = True
        '
        'UltraLabel1
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 133)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel1.TabIndex = 287
        Me.UltraLabel1.Tag = "<LS:443#>"
        Me.UltraLabel1.Text = "Důvod storna :"
        '
        'btnFiskalNahled
        '
        Me.btnFiskalNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnFiskalNahled.Appearance = Appearance14
        Me.btnFiskalNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnFiskalNahled.Location = New System.Drawing.Point(303, 10)
        Me.btnFiskalNahled.Name = "btnFiskalNahled"
        Me.btnFiskalNahled.ShowOutline = False
        Me.btnFiskalNahled.Size = New System.Drawing.Size(72, 25)
        Me.btnFiskalNahled.TabIndex = 287
        Me.btnFiskalNahled.Tag = "<LS:447#>"
        Me.btnFiskalNahled.Text = "Náhled"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnFiskalNahled)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 241)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(539, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance15.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance15.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(539, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(539, 22)
        Me.InfoLabel1.TabIndex = 430
        Me.InfoLabel1.UnlockButton = False
        '
        'Doklad_Storno
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(539, 285)
        Me.Controls.Add(Me.Doklad_Storno_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Doklad_Storno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:437#>"
        Me.Text = "Stornování dokladu"
        CType(Me.cb_duvodstorna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Doklad_Storno_Fill_Panel.ResumeLayout(False)
        Me.Doklad_Storno_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
