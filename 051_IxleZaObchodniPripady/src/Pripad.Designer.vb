Imports Ixleza.Partneri.ctlPartner
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pripad
    Inherits Ixleza.Controls.NForm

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
        Me.components = New System.ComponentModel.Container()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesView1 = New Core.FilesView()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.Panel255 = New System.Windows.Forms.Panel()
        Me.lblDatum = New Ixleza.Controls.ILabel()
        Me.CtlVyrizuje = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.CtlVlastnik = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.CtlPartner1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblZavedl = New Ixleza.Controls.ILabel()
        Me.LblStredisko = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.Panel355 = New System.Windows.Forms.Panel()
        Me.cboStav = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblKurz = New Ixleza.Controls.ILabel()
        Me.NButton2 = New Ixleza.Controls.NButton(Me.components)
        Me.btnKurz = New Ixleza.Controls.NButton(Me.components)
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.LblPredpisInfo = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblMena3 = New Ixleza.Controls.ILabel()
        Me.lblVynosy = New Ixleza.Controls.ILabel()
        Me.LblCelkem = New Ixleza.Controls.ILabel()
        Me.LblNaklady = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm()
        Me.AX_CRM1 = New Ixleza.Partneri.ctlCRM()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.CtlPripadDoklady1 = New ctlPripadDoklady()
        Me.CtlPripadDoklady2 = New ctlPripadDoklady()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel255.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel355.SuspendLayout()
        CType(Me.cboStav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(420, 143)
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 143)
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(420, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 143)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(420, 0)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 143)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(420, 0)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = ""
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(420, 143)
        Me.AX_Zakaznik1.TabIndex = 0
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
        Me.AX_Zakaznik1.ViewMesto = False
        Me.AX_Zakaznik1.ViewNazev = False
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(840, 187)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(840, 187)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(840, 187)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(840, 187)
        Me.FilesView1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(840, 187)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlPripadDoklady1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(683, 261)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.CtlPripadDoklady2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(683, 261)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(683, 261)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 75)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.ShowButtonSeparators = True
        Me.UltraTabControl1.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.Size = New System.Drawing.Size(422, 164)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookGroup
        Me.UltraTabControl1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.UltraTabControl1.TabIndex = 298
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Klient/zákazník/odběratel"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(420, 143)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.AutoTranslate = True
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Location = New System.Drawing.Point(8, 245)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Nothing
        Me.UltraTabControl2.ShowButtonSeparators = True
        Me.UltraTabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.Size = New System.Drawing.Size(842, 208)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookGroup
        Me.UltraTabControl2.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.UltraTabControl2.TabIndex = 299
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Položky obchodního případu"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Jednání s partnerem"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Dokumenty"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Vyhodnocení obchodního případu"
        UltraTab6.Visible = False
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab8, UltraTab6})
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'Panel255
        '
        Me.Panel255.Controls.Add(Me.cboStav)
        Me.Panel255.Controls.Add(Me.ILabel1)
        Me.Panel255.Controls.Add(Me.lblDatum)
        Me.Panel255.Controls.Add(Me.CtlVyrizuje)
        Me.Panel255.Controls.Add(Me.CtlVlastnik)
        Me.Panel255.Controls.Add(Me.UltraLabel1)
        Me.Panel255.Controls.Add(Me.TxtPoznamka)
        Me.Panel255.Controls.Add(Me.CtlPartner1)
        Me.Panel255.Controls.Add(Me.UltraLabel10)
        Me.Panel255.Controls.Add(Me.LblCislo)
        Me.Panel255.Controls.Add(Me.LblZavedl)
        Me.Panel255.Controls.Add(Me.LblStredisko)
        Me.Panel255.Controls.Add(Me.UltraLabel9)
        Me.Panel255.Controls.Add(Me.UltraLabel8)
        Me.Panel255.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel255.Location = New System.Drawing.Point(0, 65)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.Panel255.Size = New System.Drawing.Size(1069, 144)
        Me.Panel255.TabIndex = 10005
        '
        'lblDatum
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance1
        Me.lblDatum.AutoTranslate = False
        Me.lblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatum.ForeColor = System.Drawing.Color.Crimson
        Me.lblDatum.Location = New System.Drawing.Point(117, 37)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(344, 21)
        Me.lblDatum.TabIndex = 330
        Me.lblDatum.Text = "2003001001"
        '
        'CtlVyrizuje
        '
        Me.CtlVyrizuje.Caption = "Vyřizuje:"
        Me.CtlVyrizuje.IDOsoba = -1
        Me.CtlVyrizuje.isReadOnly = False
        Me.CtlVyrizuje.Location = New System.Drawing.Point(498, 40)
        Me.CtlVyrizuje.Name = "CtlVyrizuje"
        Me.CtlVyrizuje.Size = New System.Drawing.Size(516, 22)
        Me.CtlVyrizuje.TabIndex = 329
        Me.CtlVyrizuje.ViewArchived = False
        Me.CtlVyrizuje.ViewClearButton = True
        Me.CtlVyrizuje.ViewEditButton = True
        Me.CtlVyrizuje.ViewGetButton = True
        Me.CtlVyrizuje.ViewJensPokladnou = False
        Me.CtlVyrizuje.ViewType = Core.NETCore.Users.Enums.UserTypes.All
        '
        'CtlVlastnik
        '
        Me.CtlVlastnik.Caption = "Vlastník:"
        Me.CtlVlastnik.IDOsoba = -1
        Me.CtlVlastnik.isReadOnly = False
        Me.CtlVlastnik.Location = New System.Drawing.Point(498, 16)
        Me.CtlVlastnik.Name = "CtlVlastnik"
        Me.CtlVlastnik.Size = New System.Drawing.Size(516, 22)
        Me.CtlVlastnik.TabIndex = 328
        Me.CtlVlastnik.ViewArchived = False
        Me.CtlVlastnik.ViewClearButton = True
        Me.CtlVlastnik.ViewEditButton = True
        Me.CtlVlastnik.ViewGetButton = True
        Me.CtlVlastnik.ViewJensPokladnou = False
        Me.CtlVlastnik.ViewType = Core.NETCore.Users.Enums.UserTypes.All
        '
        'UltraLabel1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(491, 63)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(94, 18)
        Me.UltraLabel1.TabIndex = 327
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(588, 64)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(426, 39)
        Me.TxtPoznamka.TabIndex = 311
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlPartner1
        '
        Me.CtlPartner1.BackColor = System.Drawing.Color.Transparent
        Me.CtlPartner1.HledanyText = ""
        Me.CtlPartner1.IDKontakt = -1
        Me.CtlPartner1.Location = New System.Drawing.Point(12, 11)
        Me.CtlPartner1.Name = "CtlPartner1"
        Me.CtlPartner1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlPartner1.Popisek_NazevFirmy = "Odběratel:"
        Me.CtlPartner1.Size = New System.Drawing.Size(449, 25)
        Me.CtlPartner1.TabIndex = 0
        Me.CtlPartner1.ToolsVisible = False
        Me.CtlPartner1.ViewAddButton = True
        Me.CtlPartner1.ViewAdresa = False
        Me.CtlPartner1.ViewBankUcty = False
        Me.CtlPartner1.ViewClearButton = True
        Me.CtlPartner1.ViewDopravy = False
        Me.CtlPartner1.ViewFormyUhrady = False
        Me.CtlPartner1.ViewHledani = False
        Me.CtlPartner1.ViewIcoDic = False
        Me.CtlPartner1.ViewLokace = False
        Me.CtlPartner1.ViewMena = False
        Me.CtlPartner1.ViewMesto = False
        Me.CtlPartner1.ViewNazev = True
        Me.CtlPartner1.ViewPrijemce = False
        Me.CtlPartner1.ViewProvozovny = False
        Me.CtlPartner1.ViewStat = False
        Me.CtlPartner1.ViewVystrahy = False
        Me.CtlPartner1.ViewZkratka = False
        '
        'UltraLabel10
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(10, 60)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(101, 21)
        Me.UltraLabel10.TabIndex = 13
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Číslo případu:"
        '
        'LblCislo
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance4
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(117, 60)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(344, 21)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblZavedl
        '
        Me.LblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblZavedl.Appearance = Appearance5
        Me.LblZavedl.AutoTranslate = False
        Me.LblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblZavedl.ForeColor = System.Drawing.Color.Crimson
        Me.LblZavedl.Location = New System.Drawing.Point(117, 106)
        Me.LblZavedl.Name = "LblZavedl"
        Me.LblZavedl.Size = New System.Drawing.Size(377, 21)
        Me.LblZavedl.TabIndex = 325
        Me.LblZavedl.Text = "2003001001"
        '
        'LblStredisko
        '
        Me.LblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblStredisko.Appearance = Appearance6
        Me.LblStredisko.AutoTranslate = False
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.LblStredisko.Location = New System.Drawing.Point(117, 83)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(377, 21)
        Me.LblStredisko.TabIndex = 324
        Me.LblStredisko.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance7
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(10, 83)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(101, 21)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:5#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel8
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 106)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(101, 21)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Zavedl:"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 209)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1069, 2)
        Me.MenuSplitterH1.TabIndex = 10006
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.MenuSplitterV1)
        Me.Panel1.Controls.Add(Me.Panel355)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 211)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1069, 306)
        Me.Panel1.TabIndex = 10007
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.tbPhones_Customer)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(695, 306)
        Me.Panel2.TabIndex = 426
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyEtch
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance17
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance23
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance16
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl9)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(685, 296)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookGroup
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance18
        Me.tbPhones_Customer.TabIndex = 425
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(10, 8)
        Appearance22.Image = My.Resources.Resources.Plus_16
        UltraTab7.Appearance = Appearance22
        UltraTab7.Key = "HomePage"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Výnosy"
        Appearance29.Image = My.Resources.Resources.minus_16
        UltraTab2.Appearance = Appearance29
        UltraTab2.Key = "Manager"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Náklady"
        Appearance43.Image = My.Resources.Resources.Info_16__2_
        UltraTab3.Appearance = Appearance43
        UltraTab3.Key = "Ostatni"
        UltraTab3.TabPage = Me.UltraTabPageControl9
        UltraTab3.Text = "Ostatní"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab2, UltraTab3})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(683, 261)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(695, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 306)
        Me.MenuSplitterV1.TabIndex = 423
        '
        'Panel355
        '
        Me.Panel355.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel355.Controls.Add(Me.MenuSplitterH3)
        Me.Panel355.Controls.Add(Me.MenuSplitterH2)
        Me.Panel355.Controls.Add(Me.UltraLabel2)
        Me.Panel355.Controls.Add(Me.lblKurz)
        Me.Panel355.Controls.Add(Me.NButton2)
        Me.Panel355.Controls.Add(Me.btnKurz)
        Me.Panel355.Controls.Add(Me.lblMena2)
        Me.Panel355.Controls.Add(Me.lblMena1)
        Me.Panel355.Controls.Add(Me.LblPredpisInfo)
        Me.Panel355.Controls.Add(Me.Label4)
        Me.Panel355.Controls.Add(Me.Label1)
        Me.Panel355.Controls.Add(Me.LblMena3)
        Me.Panel355.Controls.Add(Me.lblVynosy)
        Me.Panel355.Controls.Add(Me.LblCelkem)
        Me.Panel355.Controls.Add(Me.LblNaklady)
        Me.Panel355.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel355.Location = New System.Drawing.Point(697, 0)
        Me.Panel355.Name = "Panel355"
        Me.Panel355.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel355.Size = New System.Drawing.Size(372, 306)
        Me.Panel355.TabIndex = 424
        '
        'cboStav
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.cboStav.Appearance = Appearance24
        Me.cboStav.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.ForeColor = System.Drawing.Color.DimGray
        Me.cboStav.ButtonAppearance = Appearance9
        Me.cboStav.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.cboStav.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.cboStav.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStav.Location = New System.Drawing.Point(588, 107)
        Me.cboStav.Name = "cboStav"
        Me.cboStav.Size = New System.Drawing.Size(426, 19)
        Me.cboStav.TabIndex = 355
        Me.cboStav.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MenuSplitterH3.Location = New System.Drawing.Point(24, 254)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(334, 2)
        Me.MenuSplitterH3.TabIndex = 354
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MenuSplitterH2.Location = New System.Drawing.Point(24, 189)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(334, 2)
        Me.MenuSplitterH2.TabIndex = 353
        '
        'UltraLabel2
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(-49, 58)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(126, 29)
        Me.UltraLabel2.TabIndex = 352
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Použitý kurz:"
        Me.UltraLabel2.Visible = False
        '
        'lblKurz
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.SizeInPoints = 14.0!
        Appearance11.ForeColor = System.Drawing.Color.DimGray
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = Appearance11
        Me.lblKurz.AutoTranslate = True
        Me.lblKurz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurz.ForeColor = System.Drawing.Color.Black
        Me.lblKurz.Location = New System.Drawing.Point(78, 58)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.Size = New System.Drawing.Size(115, 29)
        Me.lblKurz.TabIndex = 351
        Me.lblKurz.Text = "0.0000"
        Me.lblKurz.Visible = False
        '
        'NButton2
        '
        Appearance12.BackColor = System.Drawing.Color.LightGray
        Appearance12.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance12.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance12.BorderColor = System.Drawing.Color.DarkGray
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance12
        Me.NButton2.AutoTranslate = True
        Me.NButton2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance13.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance13.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance13
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(13, 68)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(124, 29)
        Me.NButton2.TabIndex = 350
        Me.NButton2.Text = "Uhradit doklady"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.NButton2.Visible = False
        '
        'btnKurz
        '
        Me.btnKurz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.LightGray
        Appearance14.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance14.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance14.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance14.BorderColor = System.Drawing.Color.DarkGray
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.Image = My.Resources.Resources.Refresh_16
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.btnKurz.Appearance = Appearance14
        Me.btnKurz.AutoTranslate = True
        Me.btnKurz.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKurz.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance15.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance15.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.btnKurz.HotTrackAppearance = Appearance15
        Me.btnKurz.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKurz.Location = New System.Drawing.Point(234, 146)
        Me.btnKurz.Name = "btnKurz"
        Me.btnKurz.Size = New System.Drawing.Size(123, 29)
        Me.btnKurz.TabIndex = 7
        Me.btnKurz.Text = "Aktualizovat"
        Me.btnKurz.UseAppStyling = False
        Me.btnKurz.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena2
        '
        Me.lblMena2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance19
        Me.lblMena2.AutoTranslate = False
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(325, 224)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(32, 18)
        Me.lblMena2.TabIndex = 345
        Me.lblMena2.Text = "---"
        '
        'lblMena1
        '
        Me.lblMena1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance20
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(325, 204)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(32, 18)
        Me.lblMena1.TabIndex = 344
        Me.lblMena1.Text = "---"
        '
        'LblPredpisInfo
        '
        Me.LblPredpisInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblPredpisInfo.Appearance = Appearance21
        Me.LblPredpisInfo.AutoTranslate = True
        Me.LblPredpisInfo.Location = New System.Drawing.Point(24, 266)
        Me.LblPredpisInfo.Name = "LblPredpisInfo"
        Me.LblPredpisInfo.Size = New System.Drawing.Size(159, 28)
        Me.LblPredpisInfo.TabIndex = 317
        Me.LblPredpisInfo.Tag = ""
        Me.LblPredpisInfo.Text = "Vyhodnocení (bez DPH):"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.FontData.ItalicAsString = "False"
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance25
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(24, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 18)
        Me.Label4.TabIndex = 327
        Me.Label4.Tag = ""
        Me.Label4.Text = "Náklady celkem (bez DPH):"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.FontData.ItalicAsString = "False"
        Appearance26.FontData.Name = "Tahoma"
        Appearance26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance26
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(24, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 18)
        Me.Label1.TabIndex = 330
        Me.Label1.Tag = ""
        Me.Label1.Text = "Výnosy celkem (bez DPH):"
        '
        'LblMena3
        '
        Me.LblMena3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblMena3.Appearance = Appearance27
        Me.LblMena3.AutoTranslate = False
        Me.LblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMena3.Location = New System.Drawing.Point(325, 266)
        Me.LblMena3.Name = "LblMena3"
        Me.LblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMena3.Size = New System.Drawing.Size(32, 28)
        Me.LblMena3.TabIndex = 327
        Me.LblMena3.Text = "---"
        '
        'lblVynosy
        '
        Me.lblVynosy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblVynosy.Appearance = Appearance28
        Me.lblVynosy.AutoTranslate = False
        Me.lblVynosy.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVynosy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVynosy.ForeColor = System.Drawing.Color.Black
        Me.lblVynosy.Location = New System.Drawing.Point(183, 224)
        Me.lblVynosy.Name = "lblVynosy"
        Me.lblVynosy.Size = New System.Drawing.Size(136, 18)
        Me.lblVynosy.TabIndex = 328
        Me.lblVynosy.Text = "0 000.00"
        '
        'LblCelkem
        '
        Me.LblCelkem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance30.FontData.SizeInPoints = 14.0!
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblCelkem.Appearance = Appearance30
        Me.LblCelkem.AutoTranslate = False
        Me.LblCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCelkem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCelkem.ForeColor = System.Drawing.Color.Black
        Me.LblCelkem.Location = New System.Drawing.Point(183, 266)
        Me.LblCelkem.Name = "LblCelkem"
        Me.LblCelkem.Size = New System.Drawing.Size(136, 28)
        Me.LblCelkem.TabIndex = 328
        Me.LblCelkem.Text = "0,00"
        '
        'LblNaklady
        '
        Me.LblNaklady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblNaklady.Appearance = Appearance31
        Me.LblNaklady.AutoTranslate = False
        Me.LblNaklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblNaklady.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNaklady.ForeColor = System.Drawing.Color.Black
        Me.LblNaklady.Location = New System.Drawing.Point(183, 204)
        Me.LblNaklady.Name = "LblNaklady"
        Me.LblNaklady.Size = New System.Drawing.Size(136, 18)
        Me.LblNaklady.TabIndex = 0
        Me.LblNaklady.Text = "0 000.00"
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1069, 30)
        Me.IxlezaInfoPanel1.TabIndex = 10004
        Me.IxlezaInfoPanel1.Visible = False
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "OBCHODNÍ PŘÍPAD"
        Me.IxlezaCaptionForm1.Description = ""
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = Nothing
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(1069, 35)
        Me.IxlezaCaptionForm1.TabIndex = 10003
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'AX_CRM1
        '
        Me.AX_CRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_CRM1.IDPartner = -1
        Me.AX_CRM1.Location = New System.Drawing.Point(0, 0)
        Me.AX_CRM1.Name = "AX_CRM1"
        Me.AX_CRM1.Size = New System.Drawing.Size(840, 187)
        Me.AX_CRM1.TabIndex = 0
        '
        'ILabel1
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance32
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(10, 37)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(101, 21)
        Me.ILabel1.TabIndex = 331
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Datum zavedení:"
        '
        'CtlPripadDoklady1
        '
        Me.CtlPripadDoklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPripadDoklady1.iLocked = False
        Me.CtlPripadDoklady1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPripadDoklady1.Name = "CtlPripadDoklady1"
        Me.CtlPripadDoklady1.Size = New System.Drawing.Size(683, 261)
        Me.CtlPripadDoklady1.TabIndex = 0
        Me.CtlPripadDoklady1.TypZobrzaeni = ctlPripadDoklady.TypDkl.Pohledavka
        '
        'CtlPripadDoklady2
        '
        Me.CtlPripadDoklady2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPripadDoklady2.iLocked = False
        Me.CtlPripadDoklady2.Location = New System.Drawing.Point(0, 0)
        Me.CtlPripadDoklady2.Name = "CtlPripadDoklady2"
        Me.CtlPripadDoklady2.Size = New System.Drawing.Size(683, 261)
        Me.CtlPripadDoklady2.TabIndex = 1
        Me.CtlPripadDoklady2.TypZobrzaeni = ctlPripadDoklady.TypDkl.Zavazek
        '
        'Pripad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1069, 561)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel255)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.Name = "Pripad"
        Me.PrintButtonVisible = True
        Me.SouboryButtonVisible = True
        Me.Text = "Obchodní případ"
        Me.Controls.SetChildIndex(Me.IxlezaCaptionForm1, 0)
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.Panel255, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel255.ResumeLayout(False)
        Me.Panel255.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel355.ResumeLayout(False)
        CType(Me.cboStav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents AX_CRM1 As Ixleza.Partneri.ctlCRM
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel255 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlPartner1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents Panel355 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH3 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Friend WithEvents btnKurz As Ixleza.Controls.NButton
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents LblPredpisInfo As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents LblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents lblVynosy As Ixleza.Controls.ILabel
    Friend WithEvents LblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents LblNaklady As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlVyrizuje As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents CtlVlastnik As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents lblDatum As Ixleza.Controls.ILabel
    Friend WithEvents cboStav As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPripadDoklady1 As ctlPripadDoklady
    Friend WithEvents CtlPripadDoklady2 As ctlPripadDoklady
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
End Class
