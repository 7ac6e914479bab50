<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinishBasket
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
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinishBasket))
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mnozstvi")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Popis")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vyrobce")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnExpedice = New Ixleza.Controls.IStandardButton()
        Me.btnVydejka = New Ixleza.Controls.IStandardButton()
        Me.btnFaktura = New Ixleza.Controls.IStandardButton()
        Me.btnParagon = New Ixleza.Controls.IStandardButton()
        Me.btnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPolozky_Objednat = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblPolozky_Vydat = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblPolozky_Celkem = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.btnObjednavka = New Ixleza.Controls.IStandardButton()
        Me.cboTypDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.chkSamostatnyDoklad = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.DTRealizace = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboTypObjednavky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkNezbozoveKarty = New Ixleza.Controls.ISwitch()
        Me.chkProformaDL = New Ixleza.Controls.ISwitch()
        Me.lblZakaznikPreferuje = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.gbPredexpedice = New System.Windows.Forms.Panel()
        Me.chkPrintPredexpedice = New Ixleza.Controls.IStandardCheckBox()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkOpen = New Ixleza.Controls.ISwitch()
        Me.chkPrint = New Ixleza.Controls.ISwitch()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.lblZakaznik = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lstItems = New Ixleza.Controls.IListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkWaitForNextOrder = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.TxtObjOdberatel = New Ixleza.Controls.ITextEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.DTZapujcka = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkZapujcka = New Ixleza.Controls.IStandardCheckBox()
        Me.chkExpedovatKomplet = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.cboDopravaPoddoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.Panel1.SuspendLayout()
        CType(Me.cboTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSamostatnyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTRealizace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNezbozoveKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProformaDL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPredexpedice.SuspendLayout()
        CType(Me.chkPrintPredexpedice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.chkWaitForNextOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtObjOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTZapujcka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapujcka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpedovatKomplet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExpedice
        '
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.btnExpedice.Appearance = Appearance46
        Me.btnExpedice.AutoTranslate = True
        Me.btnExpedice.Location = New System.Drawing.Point(432, 13)
        Me.btnExpedice.Name = "btnExpedice"
        Me.btnExpedice.Size = New System.Drawing.Size(350, 35)
        Me.btnExpedice.TabIndex = 2
        Me.btnExpedice.Text = "Expediční příkaz (Ctrl+E)"
        '
        'btnVydejka
        '
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.btnVydejka.Appearance = Appearance47
        Me.btnVydejka.AutoTranslate = True
        Me.btnVydejka.Location = New System.Drawing.Point(432, 51)
        Me.btnVydejka.Name = "btnVydejka"
        Me.btnVydejka.Size = New System.Drawing.Size(350, 35)
        Me.btnVydejka.TabIndex = 3
        Me.btnVydejka.Text = "Výdejka/dodací list (Ctrl+V)"
        '
        'btnFaktura
        '
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.btnFaktura.Appearance = Appearance48
        Me.btnFaktura.AutoTranslate = True
        Me.btnFaktura.Location = New System.Drawing.Point(432, 89)
        Me.btnFaktura.Name = "btnFaktura"
        Me.btnFaktura.Size = New System.Drawing.Size(350, 35)
        Me.btnFaktura.TabIndex = 4
        Me.btnFaktura.Text = "Faktura (objednávka+výdejka+faktura) (Ctrl+F)"
        '
        'btnParagon
        '
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.btnParagon.Appearance = Appearance49
        Me.btnParagon.AutoTranslate = True
        Me.btnParagon.Location = New System.Drawing.Point(432, 127)
        Me.btnParagon.Name = "btnParagon"
        Me.btnParagon.Size = New System.Drawing.Size(350, 35)
        Me.btnParagon.TabIndex = 5
        Me.btnParagon.Text = "Paragon (objednávka+výdejka+paragon) (Ctrl+P)"
        '
        'btnStorno
        '
        Me.btnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStorno.AutoTranslate = True
        Me.btnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnStorno.Location = New System.Drawing.Point(1105, 8)
        Me.btnStorno.Name = "btnStorno"
        Me.btnStorno.Size = New System.Drawing.Size(72, 25)
        Me.btnStorno.TabIndex = 0
        Me.btnStorno.TabStop = False
        Me.btnStorno.Text = "Zavřít"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblPolozky_Objednat)
        Me.Panel1.Controls.Add(Me.UltraLabel9)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.lblPolozky_Vydat)
        Me.Panel1.Controls.Add(Me.UltraLabel7)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.lblPolozky_Celkem)
        Me.Panel1.Controls.Add(Me.btnStorno)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 543)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1186, 40)
        Me.Panel1.TabIndex = 263
        '
        'lblPolozky_Objednat
        '
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblPolozky_Objednat.Appearance = Appearance50
        Me.lblPolozky_Objednat.AutoSize = True
        Me.lblPolozky_Objednat.AutoTranslate = True
        Me.lblPolozky_Objednat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPolozky_Objednat.Location = New System.Drawing.Point(324, 1)
        Me.lblPolozky_Objednat.Name = "lblPolozky_Objednat"
        Me.lblPolozky_Objednat.Padding = New System.Drawing.Size(5, 0)
        Me.lblPolozky_Objednat.Size = New System.Drawing.Size(21, 39)
        Me.lblPolozky_Objednat.TabIndex = 7
        Me.lblPolozky_Objednat.Text = "0"
        '
        'UltraLabel9
        '
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance51
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel9.Location = New System.Drawing.Point(223, 1)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(101, 39)
        Me.UltraLabel9.TabIndex = 6
        Me.UltraLabel9.Text = "Položky (objednat):"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(222, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 39)
        Me.Panel6.TabIndex = 9
        '
        'lblPolozky_Vydat
        '
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.TextHAlignAsString = "Left"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblPolozky_Vydat.Appearance = Appearance52
        Me.lblPolozky_Vydat.AutoSize = True
        Me.lblPolozky_Vydat.AutoTranslate = True
        Me.lblPolozky_Vydat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPolozky_Vydat.Location = New System.Drawing.Point(201, 1)
        Me.lblPolozky_Vydat.Name = "lblPolozky_Vydat"
        Me.lblPolozky_Vydat.Padding = New System.Drawing.Size(5, 0)
        Me.lblPolozky_Vydat.Size = New System.Drawing.Size(21, 39)
        Me.lblPolozky_Vydat.TabIndex = 5
        Me.lblPolozky_Vydat.Text = "0"
        '
        'UltraLabel7
        '
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance53
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel7.Location = New System.Drawing.Point(116, 1)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(85, 39)
        Me.UltraLabel7.TabIndex = 4
        Me.UltraLabel7.Text = "Položky (vydat):"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(115, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 39)
        Me.Panel5.TabIndex = 8
        '
        'lblPolozky_Celkem
        '
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.TextHAlignAsString = "Left"
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblPolozky_Celkem.Appearance = Appearance54
        Me.lblPolozky_Celkem.AutoSize = True
        Me.lblPolozky_Celkem.AutoTranslate = True
        Me.lblPolozky_Celkem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPolozky_Celkem.Location = New System.Drawing.Point(94, 1)
        Me.lblPolozky_Celkem.Name = "lblPolozky_Celkem"
        Me.lblPolozky_Celkem.Padding = New System.Drawing.Size(5, 0)
        Me.lblPolozky_Celkem.Size = New System.Drawing.Size(21, 39)
        Me.lblPolozky_Celkem.TabIndex = 3
        Me.lblPolozky_Celkem.Text = "0"
        '
        'UltraLabel4
        '
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance55
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 1)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(94, 39)
        Me.UltraLabel4.TabIndex = 2
        Me.UltraLabel4.Text = "Položky (celkem):"
        '
        'UltraLabel5
        '
        Appearance56.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance56.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel5.Appearance = Appearance56
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(1186, 1)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnObjednavka
        '
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        Me.btnObjednavka.Appearance = Appearance57
        Me.btnObjednavka.AutoTranslate = True
        Me.btnObjednavka.Location = New System.Drawing.Point(432, 7)
        Me.btnObjednavka.Name = "btnObjednavka"
        Me.btnObjednavka.Size = New System.Drawing.Size(350, 111)
        Me.btnObjednavka.TabIndex = 1
        Me.btnObjednavka.Text = "Objednavka (vytvořit pouze objednávku) (Ctrl+O))"
        '
        'cboTypDokladu
        '
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.cboTypDokladu.Appearance = Appearance76
        Me.cboTypDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTypDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypDokladu.Location = New System.Drawing.Point(136, 28)
        Me.cboTypDokladu.Name = "cboTypDokladu"
        Me.cboTypDokladu.Size = New System.Drawing.Size(275, 19)
        Me.cboTypDokladu.TabIndex = 359
        '
        'ILabel3
        '
        Appearance79.TextHAlignAsString = "Left"
        Appearance79.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance79
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Location = New System.Drawing.Point(9, 28)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(123, 19)
        Me.ILabel3.TabIndex = 358
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Zpracovat na doklad"
        '
        'chkSamostatnyDoklad
        '
        Me.chkSamostatnyDoklad.AutoTranslate = True
        Me.chkSamostatnyDoklad.Location = New System.Drawing.Point(136, 52)
        Me.chkSamostatnyDoklad.Name = "chkSamostatnyDoklad"
        Me.chkSamostatnyDoklad.Size = New System.Drawing.Size(277, 20)
        Me.chkSamostatnyDoklad.TabIndex = 357
        Me.chkSamostatnyDoklad.Text = "Zpracovat objednávku na samostatný doklad"
        '
        'ILabel2
        '
        Appearance80.TextHAlignAsString = "Left"
        Appearance80.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance80
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(9, 74)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(119, 21)
        Me.ILabel2.TabIndex = 348
        Me.ILabel2.Text = "Realizovat"
        '
        'DTRealizace
        '
        Me.DTRealizace.FormatString = "dd.MM.yyyy"
        Me.DTRealizace.Location = New System.Drawing.Point(136, 74)
        Me.DTRealizace.MaskInput = ""
        Me.DTRealizace.Name = "DTRealizace"
        Me.DTRealizace.Size = New System.Drawing.Size(103, 21)
        Me.DTRealizace.TabIndex = 347
        '
        'ILabel1
        '
        Appearance81.TextHAlignAsString = "Left"
        Appearance81.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance81
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(9, 7)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(119, 19)
        Me.ILabel1.TabIndex = 346
        Me.ILabel1.Text = "Typ objednávky"
        '
        'cboTypObjednavky
        '
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance77.BackColorDisabled2 = System.Drawing.Color.White
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cboTypObjednavky.Appearance = Appearance77
        Me.cboTypObjednavky.BackColor = System.Drawing.Color.White
        Me.cboTypObjednavky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypObjednavky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTypObjednavky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypObjednavky.Location = New System.Drawing.Point(136, 7)
        Me.cboTypObjednavky.Name = "cboTypObjednavky"
        Me.cboTypObjednavky.Size = New System.Drawing.Size(275, 19)
        Me.cboTypObjednavky.TabIndex = 345
        Me.cboTypObjednavky.TabStop = False
        Me.cboTypObjednavky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkNezbozoveKarty
        '
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Appearance61.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkNezbozoveKarty.Appearance = Appearance61
        Me.chkNezbozoveKarty.BackColor = System.Drawing.Color.Transparent
        Me.chkNezbozoveKarty.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNezbozoveKarty.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        Appearance62.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkNezbozoveKarty.CheckedAppearance = Appearance62
        Me.chkNezbozoveKarty.Location = New System.Drawing.Point(22, 133)
        Me.chkNezbozoveKarty.Name = "chkNezbozoveKarty"
        Me.chkNezbozoveKarty.Size = New System.Drawing.Size(389, 20)
        Me.chkNezbozoveKarty.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkNezbozoveKarty.TabIndex = 343
        Me.chkNezbozoveKarty.TabStop = False
        Me.chkNezbozoveKarty.Tag = ""
        Me.chkNezbozoveKarty.Text = "Nabízet dialog s přidáním služeb (nezbožových karet)"
        Me.chkNezbozoveKarty.UseAppStyling = False
        Me.chkNezbozoveKarty.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkProformaDL
        '
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkProformaDL.Appearance = Appearance63
        Me.chkProformaDL.BackColor = System.Drawing.Color.Transparent
        Me.chkProformaDL.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProformaDL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.BorderColor = System.Drawing.Color.Transparent
        Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        Appearance64.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkProformaDL.CheckedAppearance = Appearance64
        Me.chkProformaDL.Location = New System.Drawing.Point(22, 109)
        Me.chkProformaDL.Name = "chkProformaDL"
        Me.chkProformaDL.Size = New System.Drawing.Size(389, 20)
        Me.chkProformaDL.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkProformaDL.TabIndex = 344
        Me.chkProformaDL.TabStop = False
        Me.chkProformaDL.Tag = ""
        Me.chkProformaDL.Text = "Tisknout PROFORMA - dodací list (pokud není vše skladem)"
        Me.chkProformaDL.UseAppStyling = False
        Me.chkProformaDL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblZakaznikPreferuje
        '
        Appearance1.BackColor = System.Drawing.Color.LemonChiffon
        Appearance1.BorderColor = System.Drawing.Color.Gold
        Appearance1.Image = My.Resources.Resources.Info_16
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZakaznikPreferuje.Appearance = Appearance1
        Me.lblZakaznikPreferuje.AutoTranslate = False
        Me.lblZakaznikPreferuje.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblZakaznikPreferuje.Location = New System.Drawing.Point(22, 13)
        Me.lblZakaznikPreferuje.Name = "lblZakaznikPreferuje"
        Me.lblZakaznikPreferuje.Padding = New System.Drawing.Size(5, 0)
        Me.lblZakaznikPreferuje.Size = New System.Drawing.Size(389, 35)
        Me.lblZakaznikPreferuje.TabIndex = 343
        Me.lblZakaznikPreferuje.Text = "Zákazník prefereuje DOKLAD"
        '
        'UltraLabel2
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 50)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(119, 20)
        Me.UltraLabel2.TabIndex = 342
        Me.UltraLabel2.Text = "Doprava"
        '
        'UltraLabel1
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 29)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(119, 20)
        Me.UltraLabel1.TabIndex = 341
        Me.UltraLabel1.Text = "Příjemce"
        '
        'gbPredexpedice
        '
        Me.gbPredexpedice.Controls.Add(Me.chkPrintPredexpedice)
        Me.gbPredexpedice.Controls.Add(Me.nm_Kopie)
        Me.gbPredexpedice.Controls.Add(Me.CboTiskarna)
        Me.gbPredexpedice.Controls.Add(Me.CboDokument)
        Me.gbPredexpedice.Controls.Add(Me.Label3)
        Me.gbPredexpedice.Location = New System.Drawing.Point(432, 124)
        Me.gbPredexpedice.Name = "gbPredexpedice"
        Me.gbPredexpedice.Size = New System.Drawing.Size(350, 72)
        Me.gbPredexpedice.TabIndex = 340
        '
        'chkPrintPredexpedice
        '
        Me.chkPrintPredexpedice.AutoTranslate = True
        Me.chkPrintPredexpedice.Checked = True
        Me.chkPrintPredexpedice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintPredexpedice.Location = New System.Drawing.Point(3, 3)
        Me.chkPrintPredexpedice.Name = "chkPrintPredexpedice"
        Me.chkPrintPredexpedice.Size = New System.Drawing.Size(247, 19)
        Me.chkPrintPredexpedice.TabIndex = 264
        Me.chkPrintPredexpedice.TabStop = False
        Me.chkPrintPredexpedice.Text = "Tisknout předexpediční příkaz"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance18
        Me.nm_Kopie.AutoRound = False
        Me.nm_Kopie.AutoTranslate = True
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(218, 45)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(60, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 339
        Me.nm_Kopie.TabStop = False
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance85
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(3, 45)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(146, 19)
        Me.CboTiskarna.TabIndex = 337
        Me.CboTiskarna.TabStop = False
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokument
        '
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance86
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.Image = My.Resources.Resources.Options_16
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance19
        EditorButton2.Key = "Set"
        Me.CboDokument.ButtonsRight.Add(EditorButton2)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(3, 24)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(275, 19)
        Me.CboDokument.TabIndex = 338
        Me.CboDokument.TabStop = False
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance21
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(155, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 19)
        Me.Label3.TabIndex = 336
        Me.Label3.Tag = "<LS:73#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboPrijemce
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance23.BackColorDisabled2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboPrijemce.Appearance = Appearance23
        Me.CboPrijemce.BackColor = System.Drawing.Color.White
        Me.CboPrijemce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPrijemce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboPrijemce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboPrijemce.Location = New System.Drawing.Point(136, 30)
        Me.CboPrijemce.Name = "CboPrijemce"
        Me.CboPrijemce.Size = New System.Drawing.Size(275, 19)
        Me.CboPrijemce.TabIndex = 8
        Me.CboPrijemce.TabStop = False
        Me.CboPrijemce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDoprava
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance25.BackColorDisabled2 = System.Drawing.Color.White
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance25
        Me.CboDoprava.BackColor = System.Drawing.Color.White
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(136, 51)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(275, 19)
        Me.CboDoprava.TabIndex = 9
        Me.CboDoprava.TabStop = False
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkOpen
        '
        Appearance70.BackColor = System.Drawing.Color.Transparent
        Appearance70.BorderColor = System.Drawing.Color.Transparent
        Appearance70.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        Appearance70.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkOpen.Appearance = Appearance70
        Me.chkOpen.BackColor = System.Drawing.Color.Transparent
        Me.chkOpen.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOpen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Appearance71.BorderColor = System.Drawing.Color.Transparent
        Appearance71.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        Appearance71.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkOpen.CheckedAppearance = Appearance71
        Me.chkOpen.Location = New System.Drawing.Point(22, 57)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(162, 22)
        Me.chkOpen.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkOpen.TabIndex = 7
        Me.chkOpen.TabStop = False
        Me.chkOpen.Text = "Otevřít doklad"
        Me.chkOpen.UseAppStyling = False
        Me.chkOpen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrint
        '
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Appearance72.BorderColor = System.Drawing.Color.Transparent
        Appearance72.Image = CType(resources.GetObject("Appearance72.Image"), Object)
        Appearance72.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPrint.Appearance = Appearance72
        Me.chkPrint.BackColor = System.Drawing.Color.Transparent
        Me.chkPrint.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkPrint.Checked = True
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.BorderColor = System.Drawing.Color.Transparent
        Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        Appearance73.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPrint.CheckedAppearance = Appearance73
        Me.chkPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrint.Location = New System.Drawing.Point(22, 83)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(177, 22)
        Me.chkPrint.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkPrint.TabIndex = 6
        Me.chkPrint.TabStop = False
        Me.chkPrint.Text = "Tisknout doklad"
        Me.chkPrint.UseAppStyling = False
        Me.chkPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPoznamka
        '
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Appearance66.FontData.SizeInPoints = 10.0!
        Me.txtPoznamka.Appearance = Appearance66
        Me.txtPoznamka.AutoSize = False
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.txtPoznamka.Location = New System.Drawing.Point(432, 30)
        Me.txtPoznamka.MaxLength = 300
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.NullText = "Poznámka pro objednávku/výdejku/expediční příkaz..."
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 8.0!
        Appearance3.ForeColor = System.Drawing.Color.Silver
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtPoznamka.NullTextAppearance = Appearance3
        Me.txtPoznamka.Size = New System.Drawing.Size(350, 80)
        Me.txtPoznamka.TabIndex = 0
        Me.txtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblZakaznik
        '
        Me.lblZakaznik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblZakaznik.Appearance = Appearance8
        Me.lblZakaznik.AutoTranslate = True
        Me.lblZakaznik.Location = New System.Drawing.Point(136, 6)
        Me.lblZakaznik.Name = "lblZakaznik"
        Me.lblZakaznik.Size = New System.Drawing.Size(646, 21)
        Me.lblZakaznik.TabIndex = 1
        Me.lblZakaznik.Text = "UltraLabel2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstItems)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(389, 513)
        Me.Panel2.TabIndex = 267
        '
        'lstItems
        '
        Me.lstItems.AutoTranslate = True
        Me.lstItems.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItems.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstItems.Location = New System.Drawing.Point(0, 0)
        Me.lstItems.MainColumn.Text = "Položka"
        Me.lstItems.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstItems.MainColumn.Width = 140
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(389, 513)
        UltraListViewSubItemColumn1.Key = "Mnozstvi"
        UltraListViewSubItemColumn1.Text = "Množství"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn1.Width = 80
        UltraListViewSubItemColumn2.Key = "Popis"
        UltraListViewSubItemColumn2.Text = "Název"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.Width = 200
        UltraListViewSubItemColumn3.Key = "Vyrobce"
        UltraListViewSubItemColumn3.Text = "Výrobce"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn3.Width = 110
        Me.lstItems.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3})
        Me.lstItems.TabIndex = 0
        Me.lstItems.TabStop = False
        Me.lstItems.Text = "lstUsers"
        Me.lstItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstItems.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstItems.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstItems.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(389, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 513)
        Me.Panel3.TabIndex = 268
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel10)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(390, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(796, 513)
        Me.Panel4.TabIndex = 269
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.chkNezbozoveKarty)
        Me.Panel7.Controls.Add(Me.chkProformaDL)
        Me.Panel7.Controls.Add(Me.chkOpen)
        Me.Panel7.Controls.Add(Me.lblZakaznikPreferuje)
        Me.Panel7.Controls.Add(Me.btnFaktura)
        Me.Panel7.Controls.Add(Me.chkPrint)
        Me.Panel7.Controls.Add(Me.btnParagon)
        Me.Panel7.Controls.Add(Me.btnVydejka)
        Me.Panel7.Controls.Add(Me.btnExpedice)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 328)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(796, 185)
        Me.Panel7.TabIndex = 361
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 327)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(796, 1)
        Me.Panel11.TabIndex = 366
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.chkWaitForNextOrder)
        Me.Panel8.Controls.Add(Me.ILabel6)
        Me.Panel8.Controls.Add(Me.TxtObjOdberatel)
        Me.Panel8.Controls.Add(Me.ILabel5)
        Me.Panel8.Controls.Add(Me.DTZapujcka)
        Me.Panel8.Controls.Add(Me.chkZapujcka)
        Me.Panel8.Controls.Add(Me.chkExpedovatKomplet)
        Me.Panel8.Controls.Add(Me.gbPredexpedice)
        Me.Panel8.Controls.Add(Me.cboTypDokladu)
        Me.Panel8.Controls.Add(Me.ILabel3)
        Me.Panel8.Controls.Add(Me.chkSamostatnyDoklad)
        Me.Panel8.Controls.Add(Me.ILabel2)
        Me.Panel8.Controls.Add(Me.btnObjednavka)
        Me.Panel8.Controls.Add(Me.DTRealizace)
        Me.Panel8.Controls.Add(Me.ILabel1)
        Me.Panel8.Controls.Add(Me.cboTypObjednavky)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 121)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(796, 206)
        Me.Panel8.TabIndex = 363
        '
        'chkWaitForNextOrder
        '
        Me.chkWaitForNextOrder.AutoTranslate = True
        Me.chkWaitForNextOrder.Location = New System.Drawing.Point(136, 124)
        Me.chkWaitForNextOrder.Name = "chkWaitForNextOrder"
        Me.chkWaitForNextOrder.Size = New System.Drawing.Size(277, 21)
        Me.chkWaitForNextOrder.TabIndex = 395
        Me.chkWaitForNextOrder.Text = "Počkat na další objednávku"
        '
        'ILabel6
        '
        Appearance88.TextHAlignAsString = "Left"
        Appearance88.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance88
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(11, 148)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(119, 21)
        Me.ILabel6.TabIndex = 394
        Me.ILabel6.Text = "Obj. dodav."
        '
        'TxtObjOdberatel
        '
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.TxtObjOdberatel.Appearance = Appearance34
        Me.TxtObjOdberatel.AutoTranslate = True
        Me.TxtObjOdberatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtObjOdberatel.Location = New System.Drawing.Point(136, 148)
        Me.TxtObjOdberatel.Multiline = True
        Me.TxtObjOdberatel.Name = "TxtObjOdberatel"
        Me.TxtObjOdberatel.Size = New System.Drawing.Size(139, 20)
        Me.TxtObjOdberatel.TabIndex = 393
        '
        'ILabel5
        '
        Appearance89.TextHAlignAsString = "Left"
        Appearance89.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance89
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(281, 174)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(132, 21)
        Me.ILabel5.TabIndex = 392
        Me.ILabel5.Text = "(pouze výdejka)"
        '
        'DTZapujcka
        '
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.DTZapujcka.Appearance = Appearance90
        Me.DTZapujcka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DTZapujcka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DTZapujcka.DateButtons.Add(DateButton4)
        Me.DTZapujcka.Format = "dddd dd.MM.yyyy"
        Me.DTZapujcka.Location = New System.Drawing.Point(136, 174)
        Me.DTZapujcka.Name = "DTZapujcka"
        Me.DTZapujcka.NonAutoSizeHeight = 23
        Me.DTZapujcka.Size = New System.Drawing.Size(139, 21)
        Me.DTZapujcka.TabIndex = 391
        Me.DTZapujcka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DTZapujcka.Value = "14.10.2003"
        '
        'chkZapujcka
        '
        Appearance91.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance91.TextHAlignAsString = "Right"
        Me.chkZapujcka.Appearance = Appearance91
        Me.chkZapujcka.AutoTranslate = True
        Me.chkZapujcka.BackColor = System.Drawing.Color.Transparent
        Me.chkZapujcka.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZapujcka.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkZapujcka.Location = New System.Drawing.Point(11, 174)
        Me.chkZapujcka.Name = "chkZapujcka"
        Me.chkZapujcka.Size = New System.Drawing.Size(119, 21)
        Me.chkZapujcka.TabIndex = 390
        Me.chkZapujcka.Tag = ""
        Me.chkZapujcka.Text = "Zápůjčka do"
        '
        'chkExpedovatKomplet
        '
        Me.chkExpedovatKomplet.AutoTranslate = True
        Me.chkExpedovatKomplet.Location = New System.Drawing.Point(136, 101)
        Me.chkExpedovatKomplet.Name = "chkExpedovatKomplet"
        Me.chkExpedovatKomplet.Size = New System.Drawing.Size(277, 21)
        Me.chkExpedovatKomplet.TabIndex = 360
        Me.chkExpedovatKomplet.Text = "Expedovat pouze kompletní"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 120)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(796, 1)
        Me.Panel10.TabIndex = 365
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.cboDopravaPoddoprava)
        Me.Panel9.Controls.Add(Me.ILabel4)
        Me.Panel9.Controls.Add(Me.txtPoznamka)
        Me.Panel9.Controls.Add(Me.lblZakaznik)
        Me.Panel9.Controls.Add(Me.CboDoprava)
        Me.Panel9.Controls.Add(Me.CboPrijemce)
        Me.Panel9.Controls.Add(Me.UltraLabel1)
        Me.Panel9.Controls.Add(Me.UltraLabel2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(796, 120)
        Me.Panel9.TabIndex = 364
        '
        'cboDopravaPoddoprava
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance26.BackColorDisabled2 = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboDopravaPoddoprava.Appearance = Appearance26
        Me.cboDopravaPoddoprava.BackColor = System.Drawing.Color.White
        Me.cboDopravaPoddoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDopravaPoddoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDopravaPoddoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDopravaPoddoprava.Location = New System.Drawing.Point(136, 72)
        Me.cboDopravaPoddoprava.Name = "cboDopravaPoddoprava"
        Me.cboDopravaPoddoprava.Size = New System.Drawing.Size(275, 19)
        Me.cboDopravaPoddoprava.TabIndex = 363
        Me.cboDopravaPoddoprava.TabStop = False
        Me.cboDopravaPoddoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel4
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance20
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(11, 6)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(119, 21)
        Me.ILabel4.TabIndex = 362
        Me.ILabel4.Text = "Odběratel"
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1186, 30)
        Me.IxlezaInfoPanel1.TabIndex = 270
        Me.IxlezaInfoPanel1.Visible = False
        '
        'frmFinishBasket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnStorno
        Me.ClientSize = New System.Drawing.Size(1186, 583)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFinishBasket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uzavření košíku"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSamostatnyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTRealizace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNezbozoveKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProformaDL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPredexpedice.ResumeLayout(False)
        Me.gbPredexpedice.PerformLayout()
        CType(Me.chkPrintPredexpedice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.chkWaitForNextOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtObjOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTZapujcka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapujcka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpedovatKomplet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.cboDopravaPoddoprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExpedice As Ixleza.Controls.IStandardButton
    Friend WithEvents btnVydejka As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFaktura As Ixleza.Controls.IStandardButton
    Friend WithEvents btnParagon As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents btnObjednavka As Ixleza.Controls.IStandardButton
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents chkPrint As Ixleza.Controls.ISwitch
    Friend WithEvents chkOpen As Ixleza.Controls.ISwitch
    Friend WithEvents lblZakaznik As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozky_Celkem As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozky_Objednat As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozky_Vydat As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents CboPrijemce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrintPredexpedice As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstItems As Ixleza.Controls.IListView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents gbPredexpedice As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkNezbozoveKarty As Ixleza.Controls.ISwitch
    Friend WithEvents lblZakaznikPreferuje As Ixleza.Controls.ILabel
    Friend WithEvents chkProformaDL As Ixleza.Controls.ISwitch
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents cboTypObjednavky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents DTRealizace As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkSamostatnyDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents chkExpedovatKomplet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents DTZapujcka As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkZapujcka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents TxtObjOdberatel As Ixleza.Controls.ITextEditor
    Public WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkWaitForNextOrder As Ixleza.Controls.IStandardCheckBox
End Class
