Partial Class Prijemka
    Inherits Ixleza.Controls.NForm

    Friend WithEvents Prijemka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CboDruhPrijmu As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents AX_Prijemka_Polozky1 As AX_Prijemka_Polozky
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim calendarCombo1_DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim _Label3_Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _LblUzivatel_Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _Label2_Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _Label5_Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _ILabel1_Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prijemka))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.AX_Prijemka_Polozky1 = New AX_Prijemka_Polozky()
        Me.Prijemka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.CboDruhPrijmu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Prijemka_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DT_Vystaveni
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance1
        Me.DT_Vystaveni.BackColor = System.Drawing.Color.White
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.DT_Vystaveni.DateButtons.Add(calendarCombo1_DateButton1)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(574, 6)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(95, 21)
        Me.DT_Vystaveni.TabIndex = 286
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Single_Row
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(574, 123)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(274, 26)
        Me.AX_Doklad1.TabIndex = 24
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = False
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = False
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(Core.GrmGetDoklady.ZobrazeniDodacichListu.None _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.DodaciListType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.RezijniDLType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.NastrojeninstrumentyType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.NaradiType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.NaradiDefektType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.VnitropodnikovyDLType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.ObjednavkaType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.NakupPlanType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.RezijniType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.KooperaceDLType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.SPSType _
                    Or Core.GrmGetDoklady.ZobrazeniDodacichListu.ZavadovyListekType, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Nezaplaceno _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Zaplaceno _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.ZaplacenoCastecne _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Rezervace _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.StornoRozpracovany _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.StornaNevyuctovana _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Stornovany _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.PredaneFactoringu _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.RozpracovanoLikvidace _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.UzavrenoLikvidace _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.PredaneDoCentraly _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.PredaneDoCentralyCastecne _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.ZaplacenoCentralou _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.ZaplacenoCentralouCastecne _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Pohledavka _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.OdlozeneFU _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.VrazenaFU _
                    Or Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Zapocteno, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'Label3
        '
        _Label3_Appearance1.BackColor = System.Drawing.Color.Transparent
        _Label3_Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = _Label3_Appearance1
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(458, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Tag = "<LS:1379#>"
        Me.Label3.Text = "Zavedl :"
        '
        'LblUzivatel
        '
        _LblUzivatel_Appearance1.BackColor = System.Drawing.Color.Transparent
        _LblUzivatel_Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        _LblUzivatel_Appearance1.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = _LblUzivatel_Appearance1
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.LblUzivatel.Location = New System.Drawing.Point(574, 32)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(214, 16)
        Me.LblUzivatel.TabIndex = 9
        '
        'Label2
        '
        _Label2_Appearance1.BackColor = System.Drawing.Color.Transparent
        _Label2_Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = _Label2_Appearance1
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(458, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Tag = "<LS:1376#>"
        Me.Label2.Text = "Datum příjmu :"
        '
        'Label5
        '
        _Label5_Appearance1.BackColor = System.Drawing.Color.Transparent
        _Label5_Appearance1.TextHAlignAsString = "Right"
        Me.Label5.Appearance = _Label5_Appearance1
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(458, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Tag = "<LS:1380#>"
        Me.Label5.Text = "Druh příjmu :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(574, 71)
        Me.TxtPoznamka.MaxLength = 300
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(274, 44)
        Me.TxtPoznamka.TabIndex = 20
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(22, 16)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Dodavatel:"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(387, 163)
        Me.AX_Zakaznik1.TabIndex = 14
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = False
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'AX_Prijemka_Polozky1
        '
        Me.AX_Prijemka_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Prijemka_Polozky1.Location = New System.Drawing.Point(0, 198)
        Me.AX_Prijemka_Polozky1.Name = "AX_Prijemka_Polozky1"
        Me.AX_Prijemka_Polozky1.Size = New System.Drawing.Size(883, 360)
        Me.AX_Prijemka_Polozky1.TabIndex = 10
        '
        'Prijemka_Fill_Panel
        '
        Me.Prijemka_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Prijemka_Fill_Panel.Controls.Add(Me.AX_Prijemka_Polozky1)
        Me.Prijemka_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.Prijemka_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Prijemka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prijemka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijemka_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Prijemka_Fill_Panel.Name = "Prijemka_Fill_Panel"
        Me.Prijemka_Fill_Panel.Size = New System.Drawing.Size(883, 558)
        Me.InboxControlStyler1.SetStyleSettings(Me.Prijemka_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Prijemka_Fill_Panel.TabIndex = 0
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 196)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterH1.Size = New System.Drawing.Size(883, 2)
        Me.MenuSplitterH1.TabIndex = 355
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CboDruhPrijmu)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.TxtPoznamka)
        Me.Panel1.Controls.Add(Me.DT_Vystaveni)
        Me.Panel1.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel1.Controls.Add(Me.AX_Doklad1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LblUzivatel)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(883, 196)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 354
        '
        'ILabel1
        '
        _ILabel1_Appearance1.BackColor = System.Drawing.Color.Transparent
        _ILabel1_Appearance1.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = _ILabel1_Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(458, 72)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(114, 16)
        Me.ILabel1.TabIndex = 287
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka :"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 2, 2, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 2, 2, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = "000000018"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Document
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(883, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 358
        Me.ICaptionEditForm1.Text = "Skladová příjemka"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'CboDruhPrijmu
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhPrijmu.Appearance = Appearance7
        Me.CboDruhPrijmu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhPrijmu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.CboDruhPrijmu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhPrijmu.Location = New System.Drawing.Point(574, 47)
        Me.CboDruhPrijmu.Name = "CboDruhPrijmu"
        Me.CboDruhPrijmu.Size = New System.Drawing.Size(223, 19)
        Me.CboDruhPrijmu.TabIndex = 288
        Me.CboDruhPrijmu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Prijemka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(883, 637)
        Me.Controls.Add(Me.Prijemka_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Prijemka"
        Me.PrintButtonVisible = True
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = ""
        Me.Text = "Příjemka"
        Me.UctovaniButtonVisible = True
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Prijemka_Fill_Panel, 0)
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Prijemka_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
