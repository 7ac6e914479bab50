<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrikaz
    Inherits Ixleza.Controls.NForm

    ''' <summary>
    ''' Uvolnění všech použitých prostředků.
    ''' </summary>
    ''' <param name="disposing">true pokud by měly být spravované prostředky zlikvidovány; jinak false.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnDefaults As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    'Požadováno návrháři formulářů Windows
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Synaptic_Banka_Prikazy_Polozky1 As Synaptic_Banka_Prikazy_Polozky
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblUcet As Ixleza.Controls.ILabel
    Friend WithEvents LblNazev As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblDatumExport As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblExportUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents FrmPrikaz_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents AX_Zamek1 As Core.AX_Zamek

    'POZOR: následující procedura je požadována návrháři formulářů Windows
    'Upravit ji lze pomocí návrháře formulářů Windows.  
    'Neupravujte ji pomocí editoru zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Appearance11 = New Infragistics.Win.Appearance
        Appearance12 = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Appearance14 = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrikaz))
        Me.LblExportUzivatel = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.LblDatumExport = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.LblNazev = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.LblUcet = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Synaptic_Banka_Prikazy_Polozky1 = New IxleZa.Banka.Synaptic_Banka_Prikazy_Polozky
        Me.AX_Zamek1 = New Core.AX_Zamek
        Me.FrmPrikaz_Fill_Panel = New System.Windows.Forms.Panel
        Me.pnDefaults = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrikaz_Fill_Panel.SuspendLayout()
        Me.pnDefaults.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblExportUzivatel
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblExportUzivatel.Appearance = Appearance1
        Me.LblExportUzivatel.AutoTranslate = True
        Me.LblExportUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblExportUzivatel.Location = New System.Drawing.Point(120, 136)
        Me.LblExportUzivatel.Name = "LblExportUzivatel"
        Me.LblExportUzivatel.Size = New System.Drawing.Size(290, 18)
        Me.LblExportUzivatel.TabIndex = 292
        Me.LblExportUzivatel.Text = "---"
        '
        'Label7
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance2
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 18)
        Me.Label7.TabIndex = 291
        Me.Label7.Tag = "<LS:161#>"
        Me.Label7.Text = "Exportoval :"
        '
        'LblDatumExport
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblDatumExport.Appearance = Appearance3
        Me.LblDatumExport.AutoTranslate = True
        Me.LblDatumExport.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumExport.Location = New System.Drawing.Point(120, 116)
        Me.LblDatumExport.Name = "LblDatumExport"
        Me.LblDatumExport.Size = New System.Drawing.Size(290, 18)
        Me.LblDatumExport.TabIndex = 290
        Me.LblDatumExport.Text = "---"
        '
        'Label5
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance4
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 18)
        Me.Label5.TabIndex = 289
        Me.Label5.Tag = "<LS:160#>"
        Me.Label5.Text = "Datum exportu :"
        '
        'DT_Splatnost
        '
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.DT_Splatnost.DateButtons.Add(DateButton1)
        Me.DT_Splatnost.Location = New System.Drawing.Point(318, 15)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(92, 21)
        Me.DT_Splatnost.TabIndex = 288
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label2
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance5
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(252, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 22)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "<LS:162#>"
        Me.Label2.Text = "Splatnost :"
        '
        'LblUzivatel
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance6
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(120, 96)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(290, 18)
        Me.LblUzivatel.TabIndex = 7
        Me.LblUzivatel.Text = "---"
        '
        'Label8
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance7
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "<LS:159#>"
        Me.Label8.Text = "Příkaz vytvořil :"
        '
        'Label1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance8
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:156#>"
        Me.Label1.Text = "Datum vytvoření :"
        '
        'LblDatum
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblDatum.Appearance = Appearance9
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(120, 15)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(130, 22)
        Me.LblDatum.TabIndex = 1
        Me.LblDatum.Text = "---"
        '
        'LblNazev
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblNazev.Appearance = Appearance10
        Me.LblNazev.AutoTranslate = True
        Me.LblNazev.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblNazev.Location = New System.Drawing.Point(120, 57)
        Me.LblNazev.Name = "LblNazev"
        Me.LblNazev.Size = New System.Drawing.Size(290, 30)
        Me.LblNazev.TabIndex = 5
        Me.LblNazev.Text = "---"
        '
        'Label6
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance11
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 14)
        Me.Label6.TabIndex = 4
        Me.Label6.Tag = "<LS:158#>"
        Me.Label6.Text = "Název banky :"
        '
        'LblUcet
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblUcet.Appearance = Appearance12
        Me.LblUcet.AutoTranslate = True
        Me.LblUcet.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUcet.Location = New System.Drawing.Point(120, 39)
        Me.LblUcet.Name = "LblUcet"
        Me.LblUcet.Size = New System.Drawing.Size(290, 16)
        Me.LblUcet.TabIndex = 3
        Me.LblUcet.Text = "---"
        '
        'Label4
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance13
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "<LS:157#>"
        Me.Label4.Text = "Z účtu číslo :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(543, 15)
        Me.TxtPoznamka.MaxLength = 250
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(334, 72)
        Me.TxtPoznamka.TabIndex = 9
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Synaptic_Banka_Prikazy_Polozky1
        '
        Me.Synaptic_Banka_Prikazy_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Banka_Prikazy_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Banka_Prikazy_Polozky1.Name = "Synaptic_Banka_Prikazy_Polozky1"
        Me.Synaptic_Banka_Prikazy_Polozky1.Size = New System.Drawing.Size(919, 334)
        Me.Synaptic_Banka_Prikazy_Polozky1.TabIndex = 0
        '
        'AX_Zamek1
        '
        Me.AX_Zamek1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AX_Zamek1.BackColor = System.Drawing.Color.White
        Me.AX_Zamek1.Location = New System.Drawing.Point(543, 111)
        Me.AX_Zamek1.LockedControls1 = Nothing
        Me.AX_Zamek1.MaximumSize = New System.Drawing.Size(0, 26)
        Me.AX_Zamek1.MinimumSize = New System.Drawing.Size(150, 26)
        Me.AX_Zamek1.Name = "AX_Zamek1"
        Me.AX_Zamek1.Padding = New System.Windows.Forms.Padding(2)
        Me.AX_Zamek1.Size = New System.Drawing.Size(334, 26)
        Me.AX_Zamek1.TabIndex = 328
        '
        'FrmPrikaz_Fill_Panel
        '
        Me.FrmPrikaz_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmPrikaz_Fill_Panel.Controls.Add(Me.pnDefaults)
        Me.FrmPrikaz_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrikaz_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrikaz_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.FrmPrikaz_Fill_Panel.Name = "FrmPrikaz_Fill_Panel"
        Me.FrmPrikaz_Fill_Panel.Size = New System.Drawing.Size(919, 499)
        Me.InboxControlStyler1.SetStyleSettings(Me.FrmPrikaz_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FrmPrikaz_Fill_Panel.TabIndex = 0
        Me.FrmPrikaz_Fill_Panel.Controls.SetChildIndex(Me.pnDefaults, 0)
        Me.FrmPrikaz_Fill_Panel.Controls.SetChildIndex(Me.Panel1, 0)
        '
        'pnDefaults
        '
        Me.pnDefaults.Controls.Add(Me.UltraLabel1)
        Me.pnDefaults.Controls.Add(Me.TxtPoznamka)
        Me.pnDefaults.Controls.Add(Me.AX_Zamek1)
        Me.pnDefaults.Controls.Add(Me.LblExportUzivatel)
        Me.pnDefaults.Controls.Add(Me.Label1)
        Me.pnDefaults.Controls.Add(Me.Label7)
        Me.pnDefaults.Controls.Add(Me.Label4)
        Me.pnDefaults.Controls.Add(Me.LblDatumExport)
        Me.pnDefaults.Controls.Add(Me.LblUcet)
        Me.pnDefaults.Controls.Add(Me.Label5)
        Me.pnDefaults.Controls.Add(Me.Label6)
        Me.pnDefaults.Controls.Add(Me.DT_Splatnost)
        Me.pnDefaults.Controls.Add(Me.LblNazev)
        Me.pnDefaults.Controls.Add(Me.Label2)
        Me.pnDefaults.Controls.Add(Me.LblDatum)
        Me.pnDefaults.Controls.Add(Me.LblUzivatel)
        Me.pnDefaults.Controls.Add(Me.Label8)
        Me.pnDefaults.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDefaults.Location = New System.Drawing.Point(0, 0)
        Me.pnDefaults.Name = "pnDefaults"
        Me.pnDefaults.Size = New System.Drawing.Size(919, 164)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnDefaults, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnDefaults.TabIndex = 329
        '
        'UltraLabel1
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance14
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(431, 15)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(106, 18)
        Me.UltraLabel1.TabIndex = 293
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 164)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(919, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel4.TabIndex = 330
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 170)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(929, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 330
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(919, 30)
        Me.IxlezaInfoPanel1.TabIndex = 2
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 12, 8, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 12, 8, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.All
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.IxleZa.Banka.My.Resources.Resources.task_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(919, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.All
        Me.InboxControlStyler1.SetStyleSettings(Me.ICaptionEditForm1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.ICaptionEditForm1.TabIndex = 10003
        Me.ICaptionEditForm1.Text = "Příkaz k úhradě"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Synaptic_Banka_Prikazy_Polozky1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(919, 334)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 330
        '
        'FrmPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(919, 608)
        Me.Controls.Add(Me.FrmPrikaz_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.ExportButtonVisible = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmPrikaz"
        Me.PrintButtonVisible = True
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:154#>"
        Me.Text = "Příkaz k úhradě"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.FrmPrikaz_Fill_Panel, 0)
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrikaz_Fill_Panel.ResumeLayout(False)
        Me.pnDefaults.ResumeLayout(False)
        Me.pnDefaults.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
