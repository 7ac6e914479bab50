Partial Class Doklad_PohledavkaMimoIS
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad_PohledavkaMimoIS))
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkDokladCizi = New Ixleza.Controls.IStandardCheckBox
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.nm_Kurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtCislo = New Ixleza.Controls.ITextEditor
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.CtlPartner1 = New Ixleza.Partneri.ctlPartner
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel
        Me.lblVystavil = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.TxtMena_Nase = New Ixleza.Controls.ILabel
        Me.UltraLabel19 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.nm_sDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel20 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel21 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel22 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel23 = New Ixleza.Controls.ILabel
        Me.DT_ZdanPlneni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.nm_BezDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nm_DPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nm_Rok = New Ixleza.Controls.INumericEditor
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.nm_sDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nm_Celkem_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel
        Me.nm_BezDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel28 = New Ixleza.Controls.ILabel
        Me.nm_DPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel
        Me.UltraLabel30 = New Ixleza.Controls.ILabel
        Me.nm_Celkem = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Doklady_Poznamky1 = New Core.Notes
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesDokumenty = New Core.FilesView
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesView1 = New Core.FilesView
        Me.TxtPoznamky1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamky2 = New System.Windows.Forms.TextBox
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnUhrady = New Ixleza.Controls.IStandardButton
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesView2 = New Core.FilesView
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlOdberatel2 = New IxleZa.Vydej.ctlOdberatel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPrijemce2 = New IxleZa.Vydej.ctlPrijemce
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.InfoLabel1 = New Core.InfoLabel
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.ITab1 = New Ixleza.Controls.ITab
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkDokladCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkDokladCizi)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl2.Controls.Add(Me.txtCislo)
        Me.UltraTabPageControl2.Controls.Add(Me.cboMena)
        Me.UltraTabPageControl2.Controls.Add(Me.cboStredisko)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.CtlPartner1)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Cizi_4)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVystavil)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Cizi_2)
        Me.UltraTabPageControl2.Controls.Add(Me.Label5)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Cizi_1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl2.Controls.Add(Me.Label36)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtMena_Nase)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_sDPH)
        Me.UltraTabPageControl2.Controls.Add(Me.DT_Vystaveni)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl2.Controls.Add(Me.CboFormaUhrady)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl2.Controls.Add(Me.DT_ZdanPlneni)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Nase_6)
        Me.UltraTabPageControl2.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_DPH_Cizi)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Rok)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Nase_5)
        Me.UltraTabPageControl2.Controls.Add(Me.DT_Splatnost)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_sDPH_Cizi)
        Me.UltraTabPageControl2.Controls.Add(Me.Label21)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Nase_2)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Celkem_Cizi)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Cizi_7)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_BezDPH)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_DPH)
        Me.UltraTabPageControl2.Controls.Add(Me.LblMena_Nase_1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl2.Controls.Add(Me.nm_Celkem)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(451, 474)
        '
        'chkDokladCizi
        '
        Me.chkDokladCizi.AutoTranslate = True
        Me.chkDokladCizi.Location = New System.Drawing.Point(136, 289)
        Me.chkDokladCizi.Name = "chkDokladCizi"
        Me.chkDokladCizi.Size = New System.Drawing.Size(287, 18)
        Me.chkDokladCizi.TabIndex = 364
        Me.chkDokladCizi.Text = "Doklad v cizí měně"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(134, 245)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(290, 33)
        Me.TxtPoznamka.TabIndex = 277
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance1
        Me.nm_Kurz.BackColor = System.Drawing.Color.Transparent
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "# ### ##0.0000"
        Me.nm_Kurz.Location = New System.Drawing.Point(133, 338)
        Me.nm_Kurz.MaskInput = "nnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(51, 19)
        Me.nm_Kurz.TabIndex = 363
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtCislo
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtCislo.Appearance = Appearance2
        Me.txtCislo.AutoTranslate = True
        Me.txtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCislo.Location = New System.Drawing.Point(133, 122)
        Me.txtCislo.Name = "txtCislo"
        Me.txtCislo.Size = New System.Drawing.Size(113, 19)
        Me.txtCislo.TabIndex = 327
        Me.txtCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboMena
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.cboMena.Appearance = Appearance3
        Me.cboMena.BackColor = System.Drawing.Color.White
        Me.cboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMena.Location = New System.Drawing.Point(344, 315)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(79, 19)
        Me.cboMena.TabIndex = 362
        Me.cboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboStredisko
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = Appearance4
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(310, 122)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(115, 19)
        Me.cboStredisko.TabIndex = 326
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 315)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(116, 18)
        Me.UltraLabel1.TabIndex = 360
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Základní měna :"
        '
        'CtlPartner1
        '
        Me.CtlPartner1.BackColor = System.Drawing.Color.Transparent
        Me.CtlPartner1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlPartner1.HledanyText = ""
        Me.CtlPartner1.HoldSearchHistory = False
        Me.CtlPartner1.IDKontakt = -1
        Me.CtlPartner1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPartner1.Name = "CtlPartner1"
        Me.CtlPartner1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlPartner1.Popisek_NazevFirmy = "Název :"
        Me.CtlPartner1.Size = New System.Drawing.Size(451, 116)
        Me.CtlPartner1.TabIndex = 0
        Me.CtlPartner1.ToolsVisible = False
        Me.CtlPartner1.ViewAddButton = False
        Me.CtlPartner1.ViewAdresa = True
        Me.CtlPartner1.ViewBankUcty = False
        Me.CtlPartner1.ViewClearButton = False
        Me.CtlPartner1.ViewDopravy = False
        Me.CtlPartner1.ViewFormyUhrady = False
        Me.CtlPartner1.ViewHledani = False
        Me.CtlPartner1.ViewIcoDic = True
        Me.CtlPartner1.ViewLokace = False
        Me.CtlPartner1.ViewMena = False
        Me.CtlPartner1.ViewMesto = True
        Me.CtlPartner1.ViewNazev = True
        Me.CtlPartner1.ViewPrijemce = False
        Me.CtlPartner1.ViewProvozovny = False
        Me.CtlPartner1.ViewStat = True
        Me.CtlPartner1.ViewVystrahy = False
        Me.CtlPartner1.ViewZkratka = False
        '
        'LblMena_Cizi_4
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_4.Appearance = Appearance6
        Me.LblMena_Cizi_4.AutoTranslate = True
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(406, 411)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 347
        Me.LblMena_Cizi_4.Text = "---"
        '
        'lblVystavil
        '
        Me.lblVystavil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Me.lblVystavil.Appearance = Appearance7
        Me.lblVystavil.AutoTranslate = True
        Me.lblVystavil.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVystavil.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVystavil.ForeColor = System.Drawing.Color.Crimson
        Me.lblVystavil.Location = New System.Drawing.Point(135, 142)
        Me.lblVystavil.Name = "lblVystavil"
        Me.lblVystavil.Size = New System.Drawing.Size(279, 17)
        Me.lblVystavil.TabIndex = 325
        Me.lblVystavil.Text = "2003001001"
        '
        'LblMena_Cizi_2
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_2.Appearance = Appearance8
        Me.LblMena_Cizi_2.AutoTranslate = True
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(406, 391)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 345
        Me.LblMena_Cizi_2.Text = "---"
        '
        'Label5
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance9
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 111
        Me.Label5.Tag = "<LS:518#>"
        Me.Label5.Text = "Datum :"
        '
        'LblMena_Cizi_1
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_1.Appearance = Appearance10
        Me.LblMena_Cizi_1.AutoTranslate = True
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(406, 371)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 343
        Me.LblMena_Cizi_1.Text = "---"
        '
        'UltraLabel9
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance11
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(232, 122)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:513#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel17
        '
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance12
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel17.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel17.Location = New System.Drawing.Point(16, 339)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(116, 18)
        Me.UltraLabel17.TabIndex = 336
        Me.UltraLabel17.Tag = ""
        Me.UltraLabel17.Text = "Kurz dokladu :"
        '
        'Label36
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance13
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(20, 223)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(112, 20)
        Me.Label36.TabIndex = 288
        Me.Label36.Tag = "<LS:520#>"
        Me.Label36.Text = "Forma úhrady :"
        '
        'TxtMena_Nase
        '
        Me.TxtMena_Nase.AutoTranslate = True
        Me.TxtMena_Nase.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtMena_Nase.Location = New System.Drawing.Point(136, 315)
        Me.TxtMena_Nase.Name = "TxtMena_Nase"
        Me.TxtMena_Nase.Size = New System.Drawing.Size(100, 18)
        Me.TxtMena_Nase.TabIndex = 361
        Me.TxtMena_Nase.Text = "---"
        Me.TxtMena_Nase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel19
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance14
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(16, 371)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel19.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel19.TabIndex = 340
        Me.UltraLabel19.Tag = ""
        Me.UltraLabel19.Text = "Bez DPH :"
        '
        'UltraLabel8
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance15
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(20, 140)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:514#>"
        Me.UltraLabel8.Text = "Vystavil :"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_sDPH.Appearance = Appearance16
        Me.nm_sDPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_sDPH.FormatString = "# ### ##0.00"
        Me.nm_sDPH.Location = New System.Drawing.Point(133, 410)
        Me.nm_sDPH.MaskInput = "-nnnnnn.nn"
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_sDPH.TabIndex = 341
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Vystaveni
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance17
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.DT_Vystaveni.DateButtons.Add(DateButton1)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(134, 179)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 1
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel20
        '
        Appearance18.FontData.ItalicAsString = "False"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance18
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel20.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel20.Location = New System.Drawing.Point(227, 315)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel20.Size = New System.Drawing.Size(116, 18)
        Me.UltraLabel20.TabIndex = 359
        Me.UltraLabel20.Tag = ""
        Me.UltraLabel20.Text = "Cizí měna dokladu :"
        '
        'UltraLabel6
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance19
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(331, 162)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 321
        Me.UltraLabel6.Tag = "<LS:517#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'UltraLabel21
        '
        Appearance20.FontData.ItalicAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance20.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = Appearance20
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel21.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel21.Location = New System.Drawing.Point(16, 411)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel21.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel21.TabIndex = 342
        Me.UltraLabel21.Tag = ""
        Me.UltraLabel21.Text = "Celkem s DPH :"
        '
        'CboFormaUhrady
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.CboFormaUhrady.Appearance = Appearance21
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(134, 223)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(291, 19)
        Me.CboFormaUhrady.TabIndex = 289
        Me.CboFormaUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel22
        '
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraLabel22.Appearance = Appearance22
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel22.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel22.Location = New System.Drawing.Point(14, 364)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel22.TabIndex = 358
        '
        'UltraLabel5
        '
        Appearance23.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance23
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(232, 162)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel5.TabIndex = 320
        Me.UltraLabel5.Tag = "<LS:516#>"
        Me.UltraLabel5.Text = "DUZP"
        '
        'UltraLabel23
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraLabel23.Appearance = Appearance24
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel23.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel23.Location = New System.Drawing.Point(14, 442)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel23.TabIndex = 357
        '
        'DT_ZdanPlneni
        '
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanPlneni.Appearance = Appearance25
        Me.DT_ZdanPlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanPlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.DT_ZdanPlneni.DateButtons.Add(DateButton2)
        Me.DT_ZdanPlneni.Location = New System.Drawing.Point(232, 179)
        Me.DT_ZdanPlneni.Name = "DT_ZdanPlneni"
        Me.DT_ZdanPlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanPlneni.Size = New System.Drawing.Size(92, 21)
        Me.DT_ZdanPlneni.TabIndex = 112
        Me.DT_ZdanPlneni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_ZdanPlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'nm_BezDPH_Cizi
        '
        Me.nm_BezDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.nm_BezDPH_Cizi.Appearance = Appearance26
        Me.nm_BezDPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_BezDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(292, 370)
        Me.nm_BezDPH_Cizi.MaskInput = "-nnnnnn.nn"
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_BezDPH_Cizi.TabIndex = 356
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance27
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(134, 162)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel4.TabIndex = 319
        Me.UltraLabel4.Tag = "<LS:515#>"
        Me.UltraLabel4.Text = "Vystavení"
        '
        'LblMena_Nase_6
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.LblMena_Nase_6.Appearance = Appearance28
        Me.LblMena_Nase_6.AutoTranslate = True
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(258, 371)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 344
        Me.LblMena_Nase_6.Text = "---"
        '
        'CboMesic
        '
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.CboMesic.Appearance = Appearance29
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(134, 202)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(143, 19)
        Me.CboMesic.TabIndex = 316
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_DPH_Cizi
        '
        Me.nm_DPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.nm_DPH_Cizi.Appearance = Appearance30
        Me.nm_DPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_DPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(292, 390)
        Me.nm_DPH_Cizi.MaskInput = "-nnnnnn.nn"
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_DPH_Cizi.TabIndex = 355
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Rok
        '
        Me.nm_Rok.AcceptNegative = False
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.nm_Rok.Appearance = Appearance31
        Me.nm_Rok.AutoRound = False
        Me.nm_Rok.AutoTranslate = True
        Me.nm_Rok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Rok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Rok.FormatString = "####"
        Me.nm_Rok.IsCurrencyEditor = False
        Me.nm_Rok.Location = New System.Drawing.Point(359, 202)
        Me.nm_Rok.MaskInput = "nnnn"
        Me.nm_Rok.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.nm_Rok.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nm_Rok.Name = "nm_Rok"
        Me.nm_Rok.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rok.Size = New System.Drawing.Size(66, 19)
        Me.nm_Rok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Rok.TabIndex = 315
        Me.nm_Rok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_5
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.LblMena_Nase_5.Appearance = Appearance32
        Me.LblMena_Nase_5.AutoTranslate = True
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(258, 411)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 346
        Me.LblMena_Nase_5.Text = "---"
        '
        'DT_Splatnost
        '
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.DT_Splatnost.Appearance = Appearance33
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.DT_Splatnost.DateButtons.Add(DateButton3)
        Me.DT_Splatnost.Location = New System.Drawing.Point(330, 179)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(94, 21)
        Me.DT_Splatnost.TabIndex = 114
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.nm_sDPH_Cizi.Appearance = Appearance34
        Me.nm_sDPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_sDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(292, 410)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_sDPH_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 19)
        Me.nm_sDPH_Cizi.TabIndex = 354
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label21
        '
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance35
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(20, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = "<LS:512#>"
        Me.Label21.Text = "Číslo faktury :"
        '
        'LblMena_Nase_2
        '
        Appearance36.TextHAlignAsString = "Left"
        Me.LblMena_Nase_2.Appearance = Appearance36
        Me.LblMena_Nase_2.AutoTranslate = True
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(258, 447)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 348
        Me.LblMena_Nase_2.Text = "---"
        '
        'UltraLabel3
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance37
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 203)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel3.TabIndex = 317
        Me.UltraLabel3.Tag = "<LS:519#>"
        Me.UltraLabel3.Text = "Účetní měsíc :"
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.BackColor2 = System.Drawing.Color.Transparent
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Tahoma"
        Me.nm_Celkem_Cizi.Appearance = Appearance38
        Me.nm_Celkem_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem_Cizi.FormatString = "# ### ##0.00"
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(292, 446)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem_Cizi.ReadOnly = True
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 352
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance39
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(283, 203)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel2.TabIndex = 318
        Me.UltraLabel2.Tag = "<LS:522#>"
        Me.UltraLabel2.Text = "Účetní rok :"
        '
        'LblMena_Cizi_7
        '
        Appearance40.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_7.Appearance = Appearance40
        Me.LblMena_Cizi_7.AutoTranslate = True
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(406, 447)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 353
        Me.LblMena_Cizi_7.Text = "---"
        '
        'nm_BezDPH
        '
        Me.nm_BezDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.White
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.nm_BezDPH.Appearance = Appearance41
        Me.nm_BezDPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_BezDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_BezDPH.FormatString = "# ### ##0.00"
        Me.nm_BezDPH.Location = New System.Drawing.Point(133, 370)
        Me.nm_BezDPH.MaskInput = "-nnnnnn.nn"
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_BezDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_BezDPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_BezDPH.TabIndex = 339
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel28
        '
        Appearance42.FontData.ItalicAsString = "False"
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance42.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance42
        Me.UltraLabel28.AutoTranslate = True
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel28.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel28.Location = New System.Drawing.Point(16, 447)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel28.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel28.TabIndex = 338
        Me.UltraLabel28.Tag = ""
        Me.UltraLabel28.Text = "Celkem k úhradě :"
        '
        'nm_DPH
        '
        Me.nm_DPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.White
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.nm_DPH.Appearance = Appearance43
        Me.nm_DPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_DPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_DPH.FormatString = "# ### ##0.00"
        Me.nm_DPH.Location = New System.Drawing.Point(133, 390)
        Me.nm_DPH.MaskInput = "-nnnnnn.nn"
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_DPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DPH.Size = New System.Drawing.Size(121, 19)
        Me.nm_DPH.TabIndex = 349
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_1
        '
        Appearance44.TextHAlignAsString = "Left"
        Me.LblMena_Nase_1.Appearance = Appearance44
        Me.LblMena_Nase_1.AutoTranslate = True
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(258, 391)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 351
        Me.LblMena_Nase_1.Text = "---"
        '
        'UltraLabel30
        '
        Appearance45.FontData.ItalicAsString = "False"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance45.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance45
        Me.UltraLabel30.AutoTranslate = True
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel30.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel30.Location = New System.Drawing.Point(16, 391)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel30.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel30.TabIndex = 350
        Me.UltraLabel30.Tag = ""
        Me.UltraLabel30.Text = "DPH :"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.BackColor2 = System.Drawing.Color.Transparent
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.FontData.Name = "Tahoma"
        Me.nm_Celkem.Appearance = Appearance46
        Me.nm_Celkem.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem.FormatString = "# ### ##0.00"
        Me.nm_Celkem.Location = New System.Drawing.Point(133, 446)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Celkem.ReadOnly = True
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 337
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Doklady_Poznamky1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(451, 474)
        '
        'Doklady_Poznamky1
        '
        Me.Doklady_Poznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklady_Poznamky1.Location = New System.Drawing.Point(0, 0)
        Me.Doklady_Poznamky1.Name = "Doklady_Poznamky1"
        Me.Doklady_Poznamky1.Size = New System.Drawing.Size(451, 474)
        Me.Doklady_Poznamky1.TabIndex = 0
        Me.Doklady_Poznamky1.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.FilesDokumenty)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(451, 474)
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(451, 474)
        Me.FilesDokumenty.TabIndex = 5
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(513, 223)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl10.Controls.Add(Me.TxtPoznamky1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(488, 175)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(488, 175)
        Me.FilesView1.TabIndex = 198
        '
        'TxtPoznamky1
        '
        Me.TxtPoznamky1.AcceptsReturn = True
        Me.TxtPoznamky1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPoznamky1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamky1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky1.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamky1.MaxLength = 500
        Me.TxtPoznamky1.Multiline = True
        Me.TxtPoznamky1.Name = "TxtPoznamky1"
        Me.TxtPoznamky1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky1.Size = New System.Drawing.Size(488, 175)
        Me.TxtPoznamky1.TabIndex = 197
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.TxtPoznamky2)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(488, 175)
        '
        'TxtPoznamky2
        '
        Me.TxtPoznamky2.AcceptsReturn = True
        Me.TxtPoznamky2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPoznamky2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPoznamky2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPoznamky2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamky2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPoznamky2.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamky2.MaxLength = 500
        Me.TxtPoznamky2.Multiline = True
        Me.TxtPoznamky2.Name = "TxtPoznamky2"
        Me.TxtPoznamky2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPoznamky2.Size = New System.Drawing.Size(488, 175)
        Me.TxtPoznamky2.TabIndex = 198
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(369, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:534#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.Image = My.Resources.Resources.Certificate_Information
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnUhrady.Appearance = Appearance47
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnUhrady.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnUhrady.Location = New System.Drawing.Point(133, 9)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(74, 25)
        Me.BtnUhrady.TabIndex = 314
        Me.BtnUhrady.Tag = "<LS:531#>"
        Me.BtnUhrady.Text = "Úhrady"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Appearance48.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrint.Appearance = Appearance48
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPrint.Location = New System.Drawing.Point(213, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 278
        Me.btnPrint.Tag = "<LS:532#>"
        Me.btnPrint.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.Image = My.Resources.Resources.Save_16
        Me.BtnOK.Appearance = Appearance49
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(291, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:533#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.btnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 566)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(451, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance50.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance50.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance50
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(451, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(488, 164)
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.AutoTranslate = True
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTextEditor4.Multiline = True
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(488, 164)
        Me.UltraTextEditor4.TabIndex = 4
        Me.UltraTextEditor4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.FilesView2)
        Me.UltraTabPageControl18.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(488, 164)
        '
        'FilesView2
        '
        Me.FilesView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView2.IDDokument = -1
        Me.FilesView2.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesView2.Location = New System.Drawing.Point(0, 0)
        Me.FilesView2.Name = "FilesView2"
        Me.FilesView2.Size = New System.Drawing.Size(488, 164)
        Me.FilesView2.TabIndex = 198
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 500
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(488, 164)
        Me.TextBox1.TabIndex = 197
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlOdberatel2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(449, 169)
        '
        'CtlOdberatel2
        '
        Me.CtlOdberatel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel2.IsReadOnly = False
        Me.CtlOdberatel2.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel2.Name = "CtlOdberatel2"
        Me.CtlOdberatel2.Size = New System.Drawing.Size(449, 169)
        Me.CtlOdberatel2.TabIndex = 0
        Me.CtlOdberatel2.Table = IxleZa.Vydej.ctlOdberatel.TableEnum.DOKLADY
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlPrijemce2)
        Me.UltraTabPageControl8.Controls.Add(Me.TextBox3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(449, 169)
        '
        'CtlPrijemce2
        '
        Me.CtlPrijemce2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce2.IsReadOnly = False
        Me.CtlPrijemce2.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce2.Name = "CtlPrijemce2"
        Me.CtlPrijemce2.Size = New System.Drawing.Size(449, 169)
        Me.CtlPrijemce2.TabIndex = 199
        Me.CtlPrijemce2.Table = IxleZa.Vydej.ctlPrijemce.TableEnum.DOKLADY
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.MaxLength = 500
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(449, 169)
        Me.TextBox3.TabIndex = 198
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Bookmarks
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(451, 22)
        Me.InfoLabel1.TabIndex = 384
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackColor2 = System.Drawing.Color.Transparent
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.UltraNumericEditor1.Appearance = Appearance51
        Me.UltraNumericEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraNumericEditor1.FormatString = "# ### ##0.0000"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(122, 27)
        Me.UltraNumericEditor1.MaskInput = "nnnn.nnnn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(51, 19)
        Me.UltraNumericEditor1.TabIndex = 335
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label8
        '
        Appearance52.FontData.ItalicAsString = "False"
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance52
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(5, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(116, 18)
        Me.Label8.TabIndex = 311
        Me.Label8.Tag = "<LS:1001#>"
        Me.Label8.Text = "Základní měna :"
        '
        'lblSlevaProc
        '
        Appearance53.FontData.ItalicAsString = "False"
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance53
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSlevaProc.ForeColor = System.Drawing.Color.Gray
        Me.lblSlevaProc.Location = New System.Drawing.Point(5, 28)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(116, 18)
        Me.lblSlevaProc.TabIndex = 53
        Me.lblSlevaProc.Tag = "<LS:1003#>"
        Me.lblSlevaProc.Text = "Kurz dokladu :"
        '
        'Label22
        '
        Appearance54.FontData.ItalicAsString = "False"
        Appearance54.ForeColor = System.Drawing.Color.Black
        Appearance54.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance54
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(5, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 279
        Me.Label22.Tag = "<LS:1005#>"
        Me.Label22.Text = "Bez DPH :"
        '
        'Label3
        '
        Appearance55.FontData.ItalicAsString = "False"
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance55
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(195, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(116, 18)
        Me.Label3.TabIndex = 309
        Me.Label3.Tag = "<LS:1002#>"
        Me.Label3.Text = "Měna dokladu :"
        '
        'UltraLabel10
        '
        Appearance56.FontData.ItalicAsString = "False"
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance56.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance56
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(5, 100)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel10.TabIndex = 283
        Me.UltraLabel10.Tag = "<LS:1007#>"
        Me.UltraLabel10.Text = "Celkem s DPH :"
        '
        'UltraLabel11
        '
        Appearance57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraLabel11.Appearance = Appearance57
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel11.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel11.Location = New System.Drawing.Point(3, 53)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel11.TabIndex = 307
        '
        'UltraLabel12
        '
        Appearance58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraLabel12.Appearance = Appearance58
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel12.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel12.Location = New System.Drawing.Point(3, 160)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel12.TabIndex = 304
        '
        'UltraLabel13
        '
        Appearance59.FontData.ItalicAsString = "False"
        Appearance59.ForeColor = System.Drawing.Color.Black
        Appearance59.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance59.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance59
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(5, 165)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel13.TabIndex = 275
        Me.UltraLabel13.Tag = "<LS:1010#>"
        Me.UltraLabel13.Text = "Celkem k úhradě :"
        '
        'Label4
        '
        Appearance60.FontData.ItalicAsString = "False"
        Appearance60.ForeColor = System.Drawing.Color.Black
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance60.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance60
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(5, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 293
        Me.Label4.Tag = "<LS:1006#>"
        Me.Label4.Text = "DPH :"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 16, 15, 20, 41, 811)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 16, 15, 20, 41, 811)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.ID
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 22)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(451, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentWeekDays
        Me.IFormMainBar1.TabIndex = 433
        Me.IFormMainBar1.Text = "Převedený doklad z jiného IS"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'ITab1
        '
        Appearance61.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance61.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance61.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance62.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance62.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance62.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance62.FontData.Name = "Calibri"
        Appearance62.FontData.SizeInPoints = 9.0!
        Appearance62.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance62
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance63.BorderColor = System.Drawing.Color.Transparent
        Appearance63.BorderColor2 = System.Drawing.Color.Transparent
        Appearance63.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance63
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(0, 57)
        Me.ITab1.Name = "ITab1"
        Appearance64.BackColor = System.Drawing.Color.Gainsboro
        Appearance64.BorderColor = System.Drawing.Color.Transparent
        Appearance64.BorderColor2 = System.Drawing.Color.Transparent
        Appearance64.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance64.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance64
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(451, 509)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance65
        Me.ITab1.TabIndex = 418
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab1.Key = "Baseinfo"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "Comments"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Komentáře"
        UltraTab3.Key = "Attach"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Přílohy"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(451, 474)
        '
        'Doklad_PohledavkaMimoIS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(451, 610)
        Me.Controls.Add(Me.ITab1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.MaximizeBox = False
        Me.Name = "Doklad_PohledavkaMimoIS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Převedený doklad z jiného IS"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.chkDokladCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ZdanPlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_BezDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_BezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl15.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl17.PerformLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
