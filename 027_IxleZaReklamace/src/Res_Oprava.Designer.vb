Partial Class Res_Oprava
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Oprava_Zadani As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Oprava As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Odeslani As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents CboZpusobOdeslani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Res_Oprava_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents ctlDoklad As Core.AX_Doklad
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCisOdeslani As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.DT_Oprava = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.DT_Oprava_Zadani = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.DT_Odeslani = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CboZpusobOdeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.BtnCisOdeslani = New Ixleza.Controls.IStandardButton
        Me.Res_Oprava_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.ctlDoklad = New Core.AX_Doklad
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.DT_Oprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Oprava_Zadani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Res_Oprava_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(422, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:149#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(344, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:148#>"
        Me.BtnOK.Text = "Uložit"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(67, 62)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Opravu provedl :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(425, 84)
        Me.AX_Zakaznik1.TabIndex = 2
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = False
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'Label1
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance15
        Me.Label1.Location = New System.Drawing.Point(9, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 20)
        Me.Label1.TabIndex = 115
        Me.Label1.Tag = "<LS:141#>"
        Me.Label1.Text = "Datum opravy :"
        '
        'DT_Oprava
        '
        Me.DT_Oprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Oprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.DT_Oprava.DateButtons.Add(DateButton2)
        Me.DT_Oprava.Location = New System.Drawing.Point(165, 40)
        Me.DT_Oprava.Name = "DT_Oprava"
        Me.DT_Oprava.NonAutoSizeHeight = 23
        Me.DT_Oprava.Size = New System.Drawing.Size(102, 21)
        Me.DT_Oprava.TabIndex = 1
        Me.DT_Oprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Oprava.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance3
        Me.Label5.Location = New System.Drawing.Point(9, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 20)
        Me.Label5.TabIndex = 113
        Me.Label5.Tag = "<LS:140#>"
        Me.Label5.Text = "Datum zadání opravy :"
        '
        'DT_Oprava_Zadani
        '
        Me.DT_Oprava_Zadani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Oprava_Zadani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.DT_Oprava_Zadani.DateButtons.Add(DateButton3)
        Me.DT_Oprava_Zadani.Location = New System.Drawing.Point(165, 16)
        Me.DT_Oprava_Zadani.Name = "DT_Oprava_Zadani"
        Me.DT_Oprava_Zadani.NonAutoSizeHeight = 23
        Me.DT_Oprava_Zadani.Size = New System.Drawing.Size(102, 21)
        Me.DT_Oprava_Zadani.TabIndex = 0
        Me.DT_Oprava_Zadani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Oprava_Zadani.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(9, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 20)
        Me.Label2.TabIndex = 117
        Me.Label2.Tag = "<LS:146#>"
        Me.Label2.Text = "Datum odeslání zpět :"
        '
        'DT_Odeslani
        '
        Me.DT_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Odeslani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.DT_Odeslani.DateButtons.Add(DateButton4)
        Me.DT_Odeslani.Location = New System.Drawing.Point(165, 218)
        Me.DT_Odeslani.Name = "DT_Odeslani"
        Me.DT_Odeslani.NonAutoSizeHeight = 23
        Me.DT_Odeslani.Size = New System.Drawing.Size(102, 21)
        Me.DT_Odeslani.TabIndex = 4
        Me.DT_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Odeslani.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboZpusobOdeslani
        '
        Me.CboZpusobOdeslani.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.CboZpusobOdeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZpusobOdeslani.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZpusobOdeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboZpusobOdeslani.Location = New System.Drawing.Point(165, 242)
        Me.CboZpusobOdeslani.Name = "CboZpusobOdeslani"
        Me.CboZpusobOdeslani.Size = New System.Drawing.Size(239, 19)
        Me.CboZpusobOdeslani.TabIndex = 5
        '
        'Label8
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance5
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 242)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(154, 20)
        Me.Label8.TabIndex = 315
        Me.Label8.Tag = "<LS:147#>"
        Me.Label8.Text = "Způsob odeslání zpět :"
        '
        'BtnCisOdeslani
        '
        Appearance11.Image = My.Resources.Options_16
        Me.BtnCisOdeslani.Appearance = Appearance11
        Me.BtnCisOdeslani.ForeColor = System.Drawing.Color.Black
        Me.BtnCisOdeslani.Location = New System.Drawing.Point(410, 238)
        Me.BtnCisOdeslani.Name = "BtnCisOdeslani"
        Me.BtnCisOdeslani.ShowOutline = False
        Me.BtnCisOdeslani.Size = New System.Drawing.Size(81, 25)
        Me.BtnCisOdeslani.TabIndex = 326
        Me.BtnCisOdeslani.TabStop = False
        Me.BtnCisOdeslani.Text = "Nastavení"
        '
        'Res_Oprava_Fill_Panel
        '
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.ctlDoklad)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.AX_Zakaznik1)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.BtnCisOdeslani)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.Label8)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.CboZpusobOdeslani)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.Label1)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.DT_Oprava)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.Label2)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.Label5)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.DT_Odeslani)
        Me.Res_Oprava_Fill_Panel.Controls.Add(Me.DT_Oprava_Zadani)
        Me.Res_Oprava_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Res_Oprava_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Res_Oprava_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Res_Oprava_Fill_Panel.Name = "Res_Oprava_Fill_Panel"
        Me.Res_Oprava_Fill_Panel.Size = New System.Drawing.Size(503, 294)
        Me.Res_Oprava_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 153)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(154, 26)
        Me.UltraLabel1.TabIndex = 443
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Doklad za opravu :"
        '
        'ctlDoklad
        '
        Me.ctlDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ctlDoklad.BackColor_Label = System.Drawing.Color.White
        Me.ctlDoklad.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.ctlDoklad.Format = Core.AX_Doklad.AXFormat.Standard
        Me.ctlDoklad.IDDoklad = -1
        Me.ctlDoklad.IDKontakt = -1
        Me.ctlDoklad.IsReadOnly = False
        Me.ctlDoklad.Location = New System.Drawing.Point(165, 153)
        Me.ctlDoklad.Name = "ctlDoklad"
        Me.ctlDoklad.Size = New System.Drawing.Size(326, 26)
        Me.ctlDoklad.TabIndex = 3
        Me.ctlDoklad.VeiwPrijateDoklady = False
        Me.ctlDoklad.View_ClearButton = True
        Me.ctlDoklad.View_EditButton = True
        Me.ctlDoklad.View_GetButton = True
        Me.ctlDoklad.View_StavUhrady = True
        Me.ctlDoklad.ViewFactoring = False
        Me.ctlDoklad.ViewInterniDoklady = False
        Me.ctlDoklad.ViewPrijateDodaciListy = Core.GrmGetDoklady.ZobrazeniDodacichListu.Vsechny
        Me.ctlDoklad.ViewStavUhrady = Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Vsechny
        Me.ctlDoklad.ViewVydaneDoklady = True
        Me.ctlDoklad.ViewZapocty = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 294)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(503, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance13
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(503, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Res_Oprava
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(503, 338)
        Me.Controls.Add(Me.Res_Oprava_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Res_Oprava"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Oprava zboží"
        CType(Me.DT_Oprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Oprava_Zadani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Res_Oprava_Fill_Panel.ResumeLayout(False)
        Me.Res_Oprava_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
