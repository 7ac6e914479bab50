Partial Class Add_Vracenka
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dtVyresenoZakaznik = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkVyresenoZakaznik = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.nm_Spoluucast = New Ixleza.Controls.INumericEditor
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.BtnPrint = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblStredisko = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.cboPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tbDefault = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.FilesView1 = New Core.FilesView
        Me.Notes1 = New Core.Notes
        Me.CtlPartner1 = New Ixleza.Partneri.ctlPartner
        Me.DescButtonHorizontal1 = New Core.DescButtonHorizontal
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.Synaptic_Vracenky_Polozky1 = New IxleZa.Reklamace.Synaptic_Vracenky_Polozky
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.dtVyresenoZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyresenoZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDefault.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.dtVyresenoZakaznik)
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Vracenky_Polozky1)
        Me.UltraTabPageControl6.Controls.Add(Me.chkVyresenoZakaznik)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.Label10)
        Me.UltraTabPageControl6.Controls.Add(Me.nm_Spoluucast)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1085, 365)
        '
        'dtVyresenoZakaznik
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 14.0!
        Appearance1.Image = My.Resources.Resources.Security_Check
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.dtVyresenoZakaznik.Appearance = Appearance1
        Me.dtVyresenoZakaznik.AutoSize = False
        Me.dtVyresenoZakaznik.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.dtVyresenoZakaznik.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtVyresenoZakaznik.DateButtons.Add(DateButton5)
        Me.dtVyresenoZakaznik.Format = "dd.MM.yyyy"
        Me.dtVyresenoZakaznik.Location = New System.Drawing.Point(328, 452)
        Me.dtVyresenoZakaznik.Name = "dtVyresenoZakaznik"
        Me.dtVyresenoZakaznik.NonAutoSizeHeight = 23
        Me.dtVyresenoZakaznik.NullDateLabel = ""
        Me.dtVyresenoZakaznik.Size = New System.Drawing.Size(176, 40)
        Me.dtVyresenoZakaznik.TabIndex = 21
        Me.dtVyresenoZakaznik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtVyresenoZakaznik.Value = ""
        '
        'chkVyresenoZakaznik
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.TextHAlignAsString = "Right"
        Me.chkVyresenoZakaznik.Appearance = Appearance13
        Me.chkVyresenoZakaznik.AutoTranslate = True
        Me.chkVyresenoZakaznik.BackColor = System.Drawing.Color.Transparent
        Me.chkVyresenoZakaznik.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyresenoZakaznik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyresenoZakaznik.Location = New System.Drawing.Point(6, 452)
        Me.chkVyresenoZakaznik.Name = "chkVyresenoZakaznik"
        Me.chkVyresenoZakaznik.Size = New System.Drawing.Size(316, 40)
        Me.chkVyresenoZakaznik.TabIndex = 20
        Me.chkVyresenoZakaznik.Tag = ""
        Me.chkVyresenoZakaznik.Text = "Reklamace vyřešena (ve vztahu k zákazníkovi)"
        '
        'UltraLabel1
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance14
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(255, 408)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 22)
        Me.UltraLabel1.TabIndex = 435
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "%"
        '
        'Label10
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance15
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(29, 408)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(135, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "<LS:16#>"
        Me.Label10.Text = "Spoluúčast zákazníka :"
        '
        'nm_Spoluucast
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_Spoluucast.Appearance = Appearance16
        Me.nm_Spoluucast.AutoSize = False
        Me.nm_Spoluucast.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Spoluucast.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Spoluucast.FormatString = "#0.00"
        Me.nm_Spoluucast.Location = New System.Drawing.Point(170, 408)
        Me.nm_Spoluucast.MaskInput = "nn.nn"
        Me.nm_Spoluucast.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nm_Spoluucast.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Spoluucast.Name = "nm_Spoluucast"
        Me.nm_Spoluucast.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Spoluucast.Size = New System.Drawing.Size(80, 22)
        Me.nm_Spoluucast.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Spoluucast.TabIndex = 18
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(1085, 365)
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.Notes1)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(1085, 365)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1085, 365)
        '
        'TxtPoznamka
        '
        Appearance17.BorderColor = System.Drawing.Color.Gray
        Me.TxtPoznamka.Appearance = Appearance17
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(5, 5)
        Me.TxtPoznamka.MaxLength = 500
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.NullText = "Poznámka k vrácení zboží"
        Appearance20.FontData.ItalicAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtPoznamka.NullTextAppearance = Appearance20
        Me.TxtPoznamka.Size = New System.Drawing.Size(1077, 49)
        Me.TxtPoznamka.TabIndex = 2
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnPrint.Location = New System.Drawing.Point(860, 10)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 358
        Me.BtnPrint.Tag = "<LS:217#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1016, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 357
        Me.BtnStorno.Tag = "<LS:219#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.Location = New System.Drawing.Point(938, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 356
        Me.BtnOK.Tag = "<LS:218#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.DescButtonHorizontal1)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 553)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1097, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance58.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance58.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance58.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance58
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1097, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(437, 146)
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(437, 146)
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(437, 146)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(437, 146)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblStredisko)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.LblUzivatel)
        Me.Panel1.Controls.Add(Me.UltraLabel13)
        Me.Panel1.Controls.Add(Me.LblDatumZavedeni)
        Me.Panel1.Controls.Add(Me.UltraLabel15)
        Me.Panel1.Controls.Add(Me.cboPrijemce)
        Me.Panel1.Controls.Add(Me.CtlPartner1)
        Me.Panel1.Controls.Add(Me.LblCislo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel1.Size = New System.Drawing.Size(1087, 36)
        Me.Panel1.TabIndex = 431
        '
        'LblStredisko
        '
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.25!
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblStredisko.Appearance = Appearance12
        Me.LblStredisko.AutoSize = True
        Me.LblStredisko.AutoTranslate = True
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.LblStredisko.Location = New System.Drawing.Point(936, 2)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Padding = New System.Drawing.Size(2, 0)
        Me.LblStredisko.Size = New System.Drawing.Size(80, 32)
        Me.LblStredisko.TabIndex = 324
        Me.LblStredisko.Text = "2003001001"
        '
        'UltraLabel4
        '
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance50
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(877, 2)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(59, 32)
        Me.UltraLabel4.TabIndex = 323
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Středisko:"
        '
        'LblUzivatel
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance4
        Me.LblUzivatel.AutoSize = True
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(797, 2)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Padding = New System.Drawing.Size(2, 0)
        Me.LblUzivatel.Size = New System.Drawing.Size(80, 32)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'UltraLabel13
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance5
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel13.Location = New System.Drawing.Point(760, 2)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel13.Size = New System.Drawing.Size(37, 32)
        Me.UltraLabel13.TabIndex = 322
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Přijal:"
        '
        'LblDatumZavedeni
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblDatumZavedeni.Appearance = Appearance6
        Me.LblDatumZavedeni.AutoSize = True
        Me.LblDatumZavedeni.AutoTranslate = True
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(680, 2)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Padding = New System.Drawing.Size(2, 0)
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(80, 32)
        Me.LblDatumZavedeni.TabIndex = 327
        Me.LblDatumZavedeni.Text = "2003001001"
        '
        'UltraLabel15
        '
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance60
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel15.Location = New System.Drawing.Point(605, 2)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel15.Size = New System.Drawing.Size(75, 32)
        Me.UltraLabel15.TabIndex = 326
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Datum přijetí:"
        '
        'cboPrijemce
        '
        Me.cboPrijemce.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboPrijemce.AutoSize = False
        Me.cboPrijemce.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboPrijemce.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboPrijemce.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboPrijemce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrijemce.Location = New System.Drawing.Point(455, 2)
        Me.cboPrijemce.Name = "cboPrijemce"
        Me.cboPrijemce.Size = New System.Drawing.Size(150, 32)
        Me.cboPrijemce.TabIndex = 328
        '
        'LblCislo
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 14.0!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance8
        Me.LblCislo.AutoSize = True
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(0, 2)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Padding = New System.Drawing.Size(2, 0)
        Me.LblCislo.Size = New System.Drawing.Size(133, 32)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.tbDefault)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(1097, 505)
        Me.Panel3.TabIndex = 432
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance3
        Me.tbDefault.AutoTranslate = True
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance9
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl16)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl17)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl2)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbDefault.Location = New System.Drawing.Point(5, 100)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(1087, 400)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance7
        Me.tbDefault.TabIndex = 432
        Me.tbDefault.TabPadding = New System.Drawing.Size(5, 4)
        Appearance52.Image = My.Resources.Resources.Customer_24
        UltraTab1.Appearance = Appearance52
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Položky k vrácení"
        Appearance54.Image = My.Resources.Resources.attachment_24
        UltraTab6.Appearance = Appearance54
        UltraTab6.Key = "Dokumenty"
        UltraTab6.TabPage = Me.UltraTabPageControl16
        UltraTab6.Text = "Dokumenty (přílohy)"
        Appearance49.Image = My.Resources.Resources.note_24
        UltraTab9.Appearance = Appearance49
        UltraTab9.Key = "Poznamky"
        UltraTab9.TabPage = Me.UltraTabPageControl17
        UltraTab9.Text = "Poznámky (komentáře)"
        Appearance56.Image = My.Resources.Resources._24x24_seven
        UltraTab2.Appearance = Appearance56
        UltraTab2.Key = "Ostatni"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Ixleza.EDI"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab6, UltraTab9, UltraTab2})
        Me.tbDefault.UseAppStyling = False
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1085, 365)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1087, 59)
        Me.Panel2.TabIndex = 433
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.Unknow
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(1085, 365)
        Me.FilesView1.TabIndex = 1
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Notes1.Location = New System.Drawing.Point(0, 0)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(1085, 365)
        Me.Notes1.TabIndex = 1
        Me.Notes1.Typ = Core.IO.Files.Enums.AttachDocType.Unknow
        '
        'CtlPartner1
        '
        Me.CtlPartner1.BackColor = System.Drawing.Color.Transparent
        Me.CtlPartner1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlPartner1.HledanyText = ""
        Me.CtlPartner1.IDKontakt = -1
        Me.CtlPartner1.Location = New System.Drawing.Point(133, 2)
        Me.CtlPartner1.Name = "CtlPartner1"
        Me.CtlPartner1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.CtlPartner1.Popisek_NazevFirmy = "Odběratel:"
        Me.CtlPartner1.Size = New System.Drawing.Size(322, 32)
        Me.CtlPartner1.TabIndex = 313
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
        'DescButtonHorizontal1
        '
        Me.DescButtonHorizontal1.ButtonText = "Zapsat na sklad"
        Me.DescButtonHorizontal1.ButtonWidth = 100
        Me.DescButtonHorizontal1.ColorScheme = Core.DescButtonHorizontal.ColorSchemes.Classic
        Me.DescButtonHorizontal1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DescButtonHorizontal1.LabelText = "Vytvoření mínusové výdejky (vratka) nebo příjemky (odkup) pro nezpracované polož" & _
            "ky zpětného listu"
        Me.DescButtonHorizontal1.Location = New System.Drawing.Point(0, 1)
        Me.DescButtonHorizontal1.Name = "DescButtonHorizontal1"
        Me.DescButtonHorizontal1.Padding = New System.Windows.Forms.Padding(2)
        Me.DescButtonHorizontal1.Size = New System.Drawing.Size(383, 43)
        Me.DescButtonHorizontal1.TabIndex = 360
        Me.DescButtonHorizontal1.TextLabelAppearance = Appearance10
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Zpětný list"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 6, 6, 17, 39, 17, 112)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 6, 6, 17, 39, 17, 112)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Arabic
        Me.IxlezaCaption1.Description = "Vrácení nepoškozeného a nepoužitého zboží odběratelem."
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Copy_to_Folder
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1097, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ToThisMonth
        Me.IxlezaCaption1.TabIndex = 430
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'Synaptic_Vracenky_Polozky1
        '
        Me.Synaptic_Vracenky_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Vracenky_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Vracenky_Polozky1.Name = "Synaptic_Vracenky_Polozky1"
        Me.Synaptic_Vracenky_Polozky1.Size = New System.Drawing.Size(1085, 365)
        Me.Synaptic_Vracenky_Polozky1.TabIndex = 336
        '
        'Add_Vracenka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1097, 597)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Add_Vracenka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:208#>"
        Me.Text = "Zpětný list"
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.dtVyresenoZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyresenoZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Spoluucast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDefault.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents CtlPartner1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dtVyresenoZakaznik As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkVyresenoZakaznik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Spoluucast As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Notes1 As Core.Notes
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DescButtonHorizontal1 As Core.DescButtonHorizontal
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents cboPrijemce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Synaptic_Vracenky_Polozky1 As IxleZa.Reklamace.Synaptic_Vracenky_Polozky
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
