Partial Class Inventura
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Inventura_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Synaptic_Inventura_StavSkladu1 As Synaptic_Inventura_StavSkladu
    Friend WithEvents Synaptic_Inventura_Zapis1 As Synaptic_Inventura_Zapis
    Friend WithEvents Synaptic_Inventura_StavSkladuAktualizovany1 As Synaptic_Inventura_StavSkladuAktualizovany
    Friend WithEvents Synaptic_Inventura_Rozdily1 As Synaptic_Inventura_Rozdily
    Friend WithEvents FilesDokumenty As Core.FilesView
    Friend WithEvents LblSklad As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents DT_do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Synaptic_Inventura_PrijemVydej1 As Synaptic_Inventura_PrijemVydej
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnTiskProtokol As Ixleza.Controls.NButton
    Friend WithEvents btnTiskRozdily As Ixleza.Controls.NButton
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtPoziceDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPoziceOd As Ixleza.Controls.ITextEditor
    Friend WithEvents txtSkupinaZbozi As Ixleza.Controls.ITextEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ITabControlItems1 As Ixleza.Controls.ITabControlItems
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lblUzavreno As Ixleza.Controls.ILabel

    'Form overrides dispose to clean up the component list.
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
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton17 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton19 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Inventura_Fill_Panel = New System.Windows.Forms.Panel
        Me.ITabControlItems1 = New Ixleza.Controls.ITabControlItems
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.txtPoziceDo = New Ixleza.Controls.ITextEditor
        Me.txtPoziceOd = New Ixleza.Controls.ITextEditor
        Me.txtSkupinaZbozi = New Ixleza.Controls.ITextEditor
        Me.LblSklad = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.DT_do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnTiskRozdily = New Ixleza.Controls.NButton(Me.components)
        Me.btnTiskProtokol = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblUzavreno = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.FilesDokumenty = New Core.FilesView
        Me.Synaptic_Inventura_StavSkladu1 = New Synaptic_Inventura_StavSkladu
        Me.Synaptic_Inventura_StavSkladuAktualizovany1 = New Synaptic_Inventura_StavSkladuAktualizovany
        Me.Synaptic_Inventura_Zapis1 = New Synaptic_Inventura_Zapis
        Me.Synaptic_Inventura_Rozdily1 = New Synaptic_Inventura_Rozdily
        Me.Synaptic_Inventura_PrijemVydej1 = New Synaptic_Inventura_PrijemVydej
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Inventura_Fill_Panel.SuspendLayout()
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControlItems1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtPoziceDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoziceOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSkupinaZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 29)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Synaptic_Inventura_StavSkladu1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1005, 372)
        Me.Panel1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Synaptic_Inventura_StavSkladuAktualizovany1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1005, 372)
        Me.Panel3.TabIndex = 1
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.Synaptic_Inventura_Zapis1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1005, 372)
        Me.Panel4.TabIndex = 1
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.Synaptic_Inventura_Rozdily1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1005, 372)
        Me.Panel5.TabIndex = 1
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.Synaptic_Inventura_PrijemVydej1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1005, 372)
        Me.Panel7.TabIndex = 1
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.FilesDokumenty)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1005, 372)
        Me.Panel8.TabIndex = 1
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(922, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 285
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(844, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 284
        Me.BtnOK.Text = "Uložit"
        '
        'Inventura_Fill_Panel
        '
        Me.Inventura_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Inventura_Fill_Panel.Controls.Add(Me.ITabControlItems1)
        Me.Inventura_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Inventura_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Inventura_Fill_Panel.Location = New System.Drawing.Point(0, 180)
        Me.Inventura_Fill_Panel.Name = "Inventura_Fill_Panel"
        Me.Inventura_Fill_Panel.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Inventura_Fill_Panel.Size = New System.Drawing.Size(1005, 406)
        Me.Inventura_Fill_Panel.TabIndex = 0
        '
        'ITabControlItems1
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "False"
        Me.ITabControlItems1.ActiveTabAppearance = Appearance22
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor2 = System.Drawing.Color.Transparent
        Appearance24.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance24.FontData.SizeInPoints = 10.0!
        Appearance24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ITabControlItems1.Appearance = Appearance24
        Me.ITabControlItems1.AutoTranslate = True
        Appearance23.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.BorderColor2 = System.Drawing.Color.Transparent
        Me.ITabControlItems1.ClientAreaAppearance = Appearance23
        Me.ITabControlItems1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl5)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl9)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl10)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl11)
        Me.ITabControlItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControlItems1.Location = New System.Drawing.Point(0, 5)
        Me.ITabControlItems1.Name = "ITabControlItems1"
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.ITabControlItems1.SelectedTabAppearance = Appearance25
        Me.ITabControlItems1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControlItems1.Size = New System.Drawing.Size(1005, 401)
        Me.ITabControlItems1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.ITabControlItems1.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance26.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.ITabControlItems1.TabHeaderAreaAppearance = Appearance26
        Me.ITabControlItems1.TabIndex = 344
        Me.ITabControlItems1.TabPadding = New System.Drawing.Size(-2, 1)
        Me.ITabControlItems1.TabPageMargins.Bottom = 0
        Me.ITabControlItems1.TabPageMargins.Left = 0
        Me.ITabControlItems1.TabPageMargins.Right = 0
        Me.ITabControlItems1.TabPageMargins.Top = 5
        UltraTab1.Key = "Stock1"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Uzávěrka skladu"
        UltraTab2.Key = "Stock2"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Uzávěrka skladu (aktualizovatelná)"
        UltraTab2.Visible = False
        UltraTab4.Key = "ItemWrite"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Zápis položek"
        UltraTab5.Key = "Differences"
        UltraTab5.TabPage = Me.UltraTabPageControl9
        UltraTab5.Text = "Rozdíly (průběžné)"
        UltraTab7.Key = "DiffWriter"
        UltraTab7.TabPage = Me.UltraTabPageControl10
        UltraTab7.Text = "Uzavření"
        UltraTab8.Key = "Attach"
        UltraTab8.TabPage = Me.UltraTabPageControl11
        UltraTab8.Text = "Dokumenty (přílohy)"
        Me.ITabControlItems1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab4, UltraTab5, UltraTab7, UltraTab8})
        Me.ITabControlItems1.UseAppStyling = False
        Me.ITabControlItems1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControlItems1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1005, 372)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblUzavreno)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.txtPoziceDo)
        Me.Panel2.Controls.Add(Me.txtPoziceOd)
        Me.Panel2.Controls.Add(Me.txtSkupinaZbozi)
        Me.Panel2.Controls.Add(Me.LblSklad)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.UltraLabel10)
        Me.Panel2.Controls.Add(Me.TxtNazev)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.DT_do)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Controls.Add(Me.DT_Od)
        Me.Panel2.Controls.Add(Me.LblDatum)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1005, 138)
        Me.Panel2.TabIndex = 342
        '
        'ILabel2
        '
        Me.ILabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance15
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(548, 58)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(90, 19)
        Me.ILabel2.TabIndex = 346
        Me.ILabel2.Text = "Pozice od-do:"
        '
        'ILabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(10, 81)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(115, 19)
        Me.ILabel1.TabIndex = 345
        Me.ILabel1.Text = "Skupina zboží:"
        '
        'txtPoziceDo
        '
        Me.txtPoziceDo.AccessibleDescription = "Editors"
        Me.txtPoziceDo.AccessibleName = "Editors"
        Me.txtPoziceDo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.txtPoziceDo.Appearance = Appearance11
        Me.txtPoziceDo.AutoTranslate = True
        Me.txtPoziceDo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPoziceDo.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtPoziceDo.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtPoziceDo.Location = New System.Drawing.Point(814, 58)
        Me.txtPoziceDo.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtPoziceDo.MaxLength = 250
        Me.txtPoziceDo.Name = "txtPoziceDo"
        Me.txtPoziceDo.ReadOnly = True
        Me.txtPoziceDo.Size = New System.Drawing.Size(166, 19)
        Me.txtPoziceDo.TabIndex = 344
        Me.txtPoziceDo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPoziceOd
        '
        Me.txtPoziceOd.AccessibleDescription = "Editors"
        Me.txtPoziceOd.AccessibleName = "Editors"
        Me.txtPoziceOd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.txtPoziceOd.Appearance = Appearance10
        Me.txtPoziceOd.AutoTranslate = True
        Me.txtPoziceOd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPoziceOd.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtPoziceOd.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtPoziceOd.Location = New System.Drawing.Point(644, 58)
        Me.txtPoziceOd.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtPoziceOd.MaxLength = 250
        Me.txtPoziceOd.Name = "txtPoziceOd"
        Me.txtPoziceOd.ReadOnly = True
        Me.txtPoziceOd.Size = New System.Drawing.Size(166, 19)
        Me.txtPoziceOd.TabIndex = 343
        Me.txtPoziceOd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSkupinaZbozi
        '
        Me.txtSkupinaZbozi.AccessibleDescription = "Editors"
        Me.txtSkupinaZbozi.AccessibleName = "Editors"
        Me.txtSkupinaZbozi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.txtSkupinaZbozi.Appearance = Appearance6
        Me.txtSkupinaZbozi.AutoTranslate = True
        Me.txtSkupinaZbozi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkupinaZbozi.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtSkupinaZbozi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtSkupinaZbozi.Location = New System.Drawing.Point(127, 81)
        Me.txtSkupinaZbozi.MaximumSize = New System.Drawing.Size(822, 0)
        Me.txtSkupinaZbozi.MaxLength = 250
        Me.txtSkupinaZbozi.Name = "txtSkupinaZbozi"
        Me.txtSkupinaZbozi.ReadOnly = True
        Me.txtSkupinaZbozi.Size = New System.Drawing.Size(399, 19)
        Me.txtSkupinaZbozi.TabIndex = 342
        Me.txtSkupinaZbozi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblSklad
        '
        Me.LblSklad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblSklad.Appearance = Appearance5
        Me.LblSklad.AutoTranslate = False
        Me.LblSklad.BorderStyleOuter = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.LblSklad.ForeColor = System.Drawing.Color.Crimson
        Me.LblSklad.Location = New System.Drawing.Point(127, 58)
        Me.LblSklad.Name = "LblSklad"
        Me.LblSklad.Size = New System.Drawing.Size(399, 20)
        Me.LblSklad.TabIndex = 301
        '
        'Label3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(3, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 20)
        Me.Label3.TabIndex = 296
        Me.Label3.Text = "Datum zavedení:"
        '
        'Label6
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance9
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(3, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 300
        Me.Label6.Text = "Sklad:"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance17
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(644, 11)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(163, 20)
        Me.UltraLabel3.TabIndex = 333
        Me.UltraLabel3.Text = "Datum zahájení :"
        '
        'UltraLabel10
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance13
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 34)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(119, 21)
        Me.UltraLabel10.TabIndex = 341
        Me.UltraLabel10.Text = "Název inventury:"
        '
        'TxtNazev
        '
        Me.TxtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.TxtNazev.Appearance = Appearance14
        Me.TxtNazev.AutoSize = False
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtNazev.Location = New System.Drawing.Point(127, 34)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(399, 21)
        Me.TxtNazev.TabIndex = 291
        '
        'Label7
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance7
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(279, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 20)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "Číslo :"
        '
        'DT_do
        '
        Me.DT_do.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.DT_do.Appearance = Appearance16
        Me.DT_do.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.DT_do.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.DT_do.DateButtons.Add(DateButton17)
        Me.DT_do.Format = "dddd dd.MM.yyyy"
        Me.DT_do.Location = New System.Drawing.Point(814, 34)
        Me.DT_do.Name = "DT_do"
        Me.DT_do.NonAutoSizeHeight = 23
        Me.DT_do.Size = New System.Drawing.Size(166, 21)
        Me.DT_do.TabIndex = 295
        Me.DT_do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel5
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 102)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(119, 19)
        Me.UltraLabel5.TabIndex = 336
        Me.UltraLabel5.Text = "Poznámka:"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance19
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(814, 11)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(166, 20)
        Me.UltraLabel4.TabIndex = 335
        Me.UltraLabel4.Text = "Datum ukončení :"
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance18
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(333, 11)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(99, 20)
        Me.LblCislo.TabIndex = 298
        Me.LblCislo.Text = "00"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AccessibleDescription = "Editors"
        Me.TxtPoznamka.AccessibleName = "Editors"
        Me.TxtPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance12
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BackColor = System.Drawing.Color.White
        Me.TxtPoznamka.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(127, 103)
        Me.TxtPoznamka.MaxLength = 250
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(853, 19)
        Me.TxtPoznamka.TabIndex = 226
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Od
        '
        Me.DT_Od.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.DT_Od.Appearance = Appearance20
        Me.DT_Od.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Od.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Od.DateButtons.Add(DateButton19)
        Me.DT_Od.Format = "dddd dd.MM.yyyy"
        Me.DT_Od.Location = New System.Drawing.Point(644, 34)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(166, 21)
        Me.DT_Od.TabIndex = 294
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'LblDatum
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblDatum.Appearance = Appearance2
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.ForeColor = System.Drawing.Color.Crimson
        Me.LblDatum.Location = New System.Drawing.Point(127, 11)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(146, 20)
        Me.LblDatum.TabIndex = 297
        Me.LblDatum.Text = "000000000"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnTiskRozdily)
        Me.Panel6.Controls.Add(Me.btnTiskProtokol)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 586)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1005, 44)
        Me.Panel6.TabIndex = 427
        '
        'btnTiskRozdily
        '
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance8.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.Image = Global.IxleZa.Inventura.My.Resources.Resources.printer_16
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.btnTiskRozdily.Appearance = Appearance8
        Me.btnTiskRozdily.AutoTranslate = True
        Me.btnTiskRozdily.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.btnTiskRozdily.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnTiskRozdily.Checked = False
        Appearance40.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance40.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance40.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.btnTiskRozdily.HotTrackAppearance = Appearance40
        Me.btnTiskRozdily.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTiskRozdily.Location = New System.Drawing.Point(155, 6)
        Me.btnTiskRozdily.Name = "btnTiskRozdily"
        Me.btnTiskRozdily.Size = New System.Drawing.Size(141, 31)
        Me.btnTiskRozdily.TabIndex = 288
        Me.btnTiskRozdily.Text = "Tisknout rozdíly"
        Me.btnTiskRozdily.UseAppStyling = False
        Me.btnTiskRozdily.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTiskRozdily.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnTiskProtokol
        '
        Appearance27.BackColor = System.Drawing.Color.LightGray
        Appearance27.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance27.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance27.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance27.BorderColor = System.Drawing.Color.DarkGray
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.Image = Global.IxleZa.Inventura.My.Resources.Resources.printer_16
        Appearance27.TextHAlignAsString = "Center"
        Appearance27.TextVAlignAsString = "Middle"
        Me.btnTiskProtokol.Appearance = Appearance27
        Me.btnTiskProtokol.AutoTranslate = True
        Me.btnTiskProtokol.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.btnTiskProtokol.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnTiskProtokol.Checked = False
        Appearance39.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance39.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance39.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance39.ForeColor = System.Drawing.Color.White
        Me.btnTiskProtokol.HotTrackAppearance = Appearance39
        Me.btnTiskProtokol.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTiskProtokol.Location = New System.Drawing.Point(8, 6)
        Me.btnTiskProtokol.Name = "btnTiskProtokol"
        Me.btnTiskProtokol.Size = New System.Drawing.Size(141, 31)
        Me.btnTiskProtokol.TabIndex = 287
        Me.btnTiskProtokol.Text = "Tisknout protokol"
        Me.btnTiskProtokol.UseAppStyling = False
        Me.btnTiskProtokol.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTiskProtokol.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance44.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance44.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance44.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance44
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1005, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblUzavreno
        '
        Me.lblUzavreno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.Name = "Tahoma"
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.Image = Global.IxleZa.Inventura.My.Resources.Resources.lock_16
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblUzavreno.Appearance = Appearance42
        Me.lblUzavreno.AutoTranslate = True
        Me.lblUzavreno.ForeColor = System.Drawing.Color.Crimson
        Me.lblUzavreno.Location = New System.Drawing.Point(438, 12)
        Me.lblUzavreno.Name = "lblUzavreno"
        Me.lblUzavreno.Size = New System.Drawing.Size(88, 20)
        Me.lblUzavreno.TabIndex = 347
        Me.lblUzavreno.Text = "(Uzavřeno)"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Inventura skladu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Inventura.My.Resources.Resources.folder
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1005, 42)
        Me.ICaptionEditForm1.TabIndex = 430
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(1005, 372)
        Me.FilesDokumenty.TabIndex = 4
        '
        'Synaptic_Inventura_StavSkladu1
        '
        Me.Synaptic_Inventura_StavSkladu1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventura_StavSkladu1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventura_StavSkladu1.Name = "Synaptic_Inventura_StavSkladu1"
        Me.Synaptic_Inventura_StavSkladu1.Size = New System.Drawing.Size(1005, 372)
        Me.Synaptic_Inventura_StavSkladu1.TabIndex = 0
        '
        'Synaptic_Inventura_StavSkladuAktualizovany1
        '
        Me.Synaptic_Inventura_StavSkladuAktualizovany1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventura_StavSkladuAktualizovany1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventura_StavSkladuAktualizovany1.Name = "Synaptic_Inventura_StavSkladuAktualizovany1"
        Me.Synaptic_Inventura_StavSkladuAktualizovany1.Size = New System.Drawing.Size(1005, 372)
        Me.Synaptic_Inventura_StavSkladuAktualizovany1.TabIndex = 0
        '
        'Synaptic_Inventura_Zapis1
        '
        Me.Synaptic_Inventura_Zapis1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventura_Zapis1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventura_Zapis1.Name = "Synaptic_Inventura_Zapis1"
        Me.Synaptic_Inventura_Zapis1.Size = New System.Drawing.Size(1005, 372)
        Me.Synaptic_Inventura_Zapis1.TabIndex = 0
        '
        'Synaptic_Inventura_Rozdily1
        '
        Me.Synaptic_Inventura_Rozdily1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventura_Rozdily1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventura_Rozdily1.Name = "Synaptic_Inventura_Rozdily1"
        Me.Synaptic_Inventura_Rozdily1.Size = New System.Drawing.Size(1005, 372)
        Me.Synaptic_Inventura_Rozdily1.TabIndex = 0
        '
        'Synaptic_Inventura_PrijemVydej1
        '
        Me.Synaptic_Inventura_PrijemVydej1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventura_PrijemVydej1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventura_PrijemVydej1.Name = "Synaptic_Inventura_PrijemVydej1"
        Me.Synaptic_Inventura_PrijemVydej1.Size = New System.Drawing.Size(1005, 372)
        Me.Synaptic_Inventura_PrijemVydej1.TabIndex = 1
        '
        'Inventura
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1005, 630)
        Me.Controls.Add(Me.Inventura_Fill_Panel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Inventura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventura skladu"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Inventura_Fill_Panel.ResumeLayout(False)
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControlItems1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtPoziceDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoziceOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSkupinaZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
