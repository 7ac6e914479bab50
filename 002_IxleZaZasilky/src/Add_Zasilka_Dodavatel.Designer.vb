Partial Class Add_Zasilka_Dodavatel
    Inherits Ixleza.Controls.IForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Zasilka_Dodavatel))
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_Baliky = New Ixleza.Controls.INumericEditor()
        Me.TxtCisloDodavatele = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblStredisko = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TytPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Zasilky_Dodavatel_Polozky_Zbozi1 = New IxleZa.Zasilky.Zasilky_Dodavatel_Polozky_Zbozi()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl4 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnZamek = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.LblOdeslal = New Ixleza.Controls.ILabel()
        Me.LblUzamknul = New Ixleza.Controls.ILabel()
        Me.Label44 = New Ixleza.Controls.ILabel()
        Me.Label45 = New Ixleza.Controls.ILabel()
        Me.Label46 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_Zasilka_Dodavatel_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.nm_Baliky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.TytPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Zasilka_Dodavatel_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(408, 191)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(408, 191)
        Me.AX_Zakaznik1.TabIndex = 313
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Controls.Add(Me.nm_Baliky)
        Me.UltraTabPageControl5.Controls.Add(Me.TxtCisloDodavatele)
        Me.UltraTabPageControl5.Controls.Add(Me.Label6)
        Me.UltraTabPageControl5.Controls.Add(Me.LblDatum)
        Me.UltraTabPageControl5.Controls.Add(Me.Label5)
        Me.UltraTabPageControl5.Controls.Add(Me.Label21)
        Me.UltraTabPageControl5.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl5.Controls.Add(Me.LblUzivatel)
        Me.UltraTabPageControl5.Controls.Add(Me.Label4)
        Me.UltraTabPageControl5.Controls.Add(Me.LblStredisko)
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(384, 193)
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(4, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 18)
        Me.Label1.TabIndex = 364
        Me.Label1.Tag = "<LS:16#>"
        Me.Label1.Text = "Počet balíků :"
        '
        'nm_Baliky
        '
        Me.nm_Baliky.AutoSize = False
        Me.nm_Baliky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.nm_Baliky.FormatString = "0"
        Me.nm_Baliky.Location = New System.Drawing.Point(200, 70)
        Me.nm_Baliky.MaskInput = "nnnn"
        Me.nm_Baliky.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nm_Baliky.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Baliky.Name = "nm_Baliky"
        Me.nm_Baliky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Baliky.Size = New System.Drawing.Size(66, 20)
        Me.nm_Baliky.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Baliky.TabIndex = 363
        '
        'TxtCisloDodavatele
        '
        Me.TxtCisloDodavatele.Location = New System.Drawing.Point(200, 48)
        Me.TxtCisloDodavatele.Name = "TxtCisloDodavatele"
        Me.TxtCisloDodavatele.Size = New System.Drawing.Size(182, 21)
        Me.TxtCisloDodavatele.TabIndex = 329
        '
        'Label6
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance16
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(4, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 22)
        Me.Label6.TabIndex = 328
        Me.Label6.Tag = "<LS:15#>"
        Me.Label6.Text = "Číslo dodavatele :"
        '
        'LblDatum
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance18
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(200, 26)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(182, 20)
        Me.LblDatum.TabIndex = 303
        Me.LblDatum.Text = "00.00.0000"
        '
        'Label5
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance20
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 20)
        Me.Label5.TabIndex = 111
        Me.Label5.Tag = "<LS:14#>"
        Me.Label5.Text = "Datum zavedení :"
        '
        'Label21
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance9
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(4, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(194, 22)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = "<LS:13#>"
        Me.Label21.Text = "Interní číslo :"
        '
        'LblCislo
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance11
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(200, 2)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(182, 22)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(130, 174)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(252, 16)
        Me.LblUzivatel.TabIndex = 301
        Me.LblUzivatel.Text = "---"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance13
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(4, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 16)
        Me.Label4.TabIndex = 302
        Me.Label4.Tag = "<LS:18#>"
        Me.Label4.Text = "Založil :"
        '
        'LblStredisko
        '
        Me.LblStredisko.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Location = New System.Drawing.Point(130, 156)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(252, 16)
        Me.LblStredisko.TabIndex = 297
        Me.LblStredisko.Text = "---"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance15
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 16)
        Me.Label2.TabIndex = 299
        Me.Label2.Tag = "<LS:17#>"
        Me.Label2.Text = "Středisko :"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.TytPoznamka)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(384, 193)
        '
        'TytPoznamka
        '
        Me.TytPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TytPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TytPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TytPoznamka.Multiline = True
        Me.TytPoznamka.Name = "TytPoznamka"
        Me.TytPoznamka.Size = New System.Drawing.Size(384, 193)
        Me.TytPoznamka.TabIndex = 312
        Me.TytPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Zasilky_Dodavatel_Polozky_Zbozi1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(798, 269)
        '
        'Zasilky_Dodavatel_Polozky_Zbozi1
        '
        Me.Zasilky_Dodavatel_Polozky_Zbozi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zasilky_Dodavatel_Polozky_Zbozi1.Location = New System.Drawing.Point(0, 0)
        Me.Zasilky_Dodavatel_Polozky_Zbozi1.Name = "Zasilky_Dodavatel_Polozky_Zbozi1"
        Me.Zasilky_Dodavatel_Polozky_Zbozi1.Size = New System.Drawing.Size(798, 269)
        Me.Zasilky_Dodavatel_Polozky_Zbozi1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(798, 269)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(798, 269)
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl3.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(410, 212)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.UltraTabControl3.TabIndex = 342
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Dodavatel"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl3.Tag = "<LS:12#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(408, 191)
        '
        'UltraTabControl4
        '
        Me.UltraTabControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl4.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl4.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl4.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl4.Location = New System.Drawing.Point(422, 6)
        Me.UltraTabControl4.Name = "UltraTabControl4"
        Me.UltraTabControl4.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.UltraTabControl4.Size = New System.Drawing.Size(386, 214)
        Me.UltraTabControl4.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.UltraTabControl4.TabIndex = 343
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Informace o zásilce"
        UltraTab6.Key = "POZ"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Poznámka"
        Me.UltraTabControl4.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab6})
        Me.UltraTabControl4.Tag = ""
        Me.UltraTabControl4.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(384, 193)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 226)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(800, 290)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.UltraTabControl1.TabIndex = 344
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "Zboží v zásilce"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Ostatní položky v zásilce"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Doklady"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab3, UltraTab4})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(798, 269)
        '
        'BtnZamek
        '
        Me.BtnZamek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnZamek.Location = New System.Drawing.Point(10, 522)
        Me.BtnZamek.Name = "BtnZamek"
        Me.BtnZamek.ShowOutline = False
        Me.BtnZamek.Size = New System.Drawing.Size(88, 30)
        Me.BtnZamek.TabIndex = 345
        Me.BtnZamek.Tag = "<LS:19#>"
        Me.BtnZamek.Text = "Odeslání"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(726, 524)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 347
        Me.BtnStorno.Tag = "<LS:24#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(642, 524)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 346
        Me.BtnOK.Tag = "<LS:23#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Location = New System.Drawing.Point(556, 524)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(82, 28)
        Me.BtnPrint.TabIndex = 356
        Me.BtnPrint.Tag = "<LS:22#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'LblOdeslal
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblOdeslal.Appearance = Appearance2
        Me.LblOdeslal.BackColorInternal = System.Drawing.Color.White
        Me.LblOdeslal.Location = New System.Drawing.Point(210, 538)
        Me.LblOdeslal.Name = "LblOdeslal"
        Me.LblOdeslal.Size = New System.Drawing.Size(264, 14)
        Me.LblOdeslal.TabIndex = 360
        Me.LblOdeslal.Text = "---"
        '
        'LblUzamknul
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.LblUzamknul.Appearance = Appearance3
        Me.LblUzamknul.BackColorInternal = System.Drawing.Color.White
        Me.LblUzamknul.Location = New System.Drawing.Point(210, 522)
        Me.LblUzamknul.Name = "LblUzamknul"
        Me.LblUzamknul.Size = New System.Drawing.Size(264, 14)
        Me.LblUzamknul.TabIndex = 359
        Me.LblUzamknul.Text = "---"
        '
        'Label44
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label44.Appearance = Appearance4
        Me.Label44.BackColorInternal = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(114, 538)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 14)
        Me.Label44.TabIndex = 358
        Me.Label44.Tag = "<LS:21#>"
        Me.Label44.Text = "Datum odeslání :"
        '
        'Label45
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label45.Appearance = Appearance5
        Me.Label45.BackColorInternal = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(114, 522)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(92, 14)
        Me.Label45.TabIndex = 357
        Me.Label45.Tag = "<LS:20#>"
        Me.Label45.Text = "Odeslal :"
        '
        'Label46
        '
        Me.Label46.BackColorInternal = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(102, 520)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(380, 34)
        Me.Label46.TabIndex = 361
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_Zasilka_Dodavatel_Fill_Panel
        '
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.LblOdeslal)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.LblUzamknul)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.Label44)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.Label45)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.Label46)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.BtnPrint)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.BtnZamek)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.UltraTabControl4)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Name = "Add_Zasilka_Dodavatel_Fill_Panel"
        Me.Add_Zasilka_Dodavatel_Fill_Panel.Size = New System.Drawing.Size(814, 558)
        Me.Add_Zasilka_Dodavatel_Fill_Panel.TabIndex = 0
        '
        '_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left
        '
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.Name = "_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left"
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 558)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right
        '
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(818, 24)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.Name = "_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right"
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 558)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top
        '
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.Name = "_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top"
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(822, 24)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 582)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.Name = "_Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom"
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(822, 4)
        Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Zasilka_Dodavatel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(822, 586)
        Me.Controls.Add(Me.Add_Zasilka_Dodavatel_Fill_Panel)
        Me.Controls.Add(Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Add_Zasilka_Dodavatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:11#>"
        Me.Text = "Zásilka dodavateli"
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.nm_Baliky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.TytPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Zasilka_Dodavatel_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Zasilka_Dodavatel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Zasilka_Dodavatel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents TytPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl4 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCisloDodavatele As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Baliky As Ixleza.Controls.INumericEditor
    Friend WithEvents Zasilky_Dodavatel_Polozky_Zbozi1 As IxleZa.Zasilky.Zasilky_Dodavatel_Polozky_Zbozi
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnZamek As Ixleza.Controls.IStandardButton
    Friend WithEvents LblUzamknul As Ixleza.Controls.ILabel
    Friend WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents Label45 As Ixleza.Controls.ILabel
    Friend WithEvents Label46 As Ixleza.Controls.ILabel
    Friend WithEvents LblOdeslal As Ixleza.Controls.ILabel
End Class
