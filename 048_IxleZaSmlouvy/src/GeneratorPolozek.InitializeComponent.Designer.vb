Partial Public Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.OptPohledavka = New Ixleza.Controls.IStandardOption
        Me.OptZavazek = New Ixleza.Controls.IStandardOption
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.CboFormaUhrady = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.nmDnyPred = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmVSNext = New System.Windows.Forms.NumericUpDown
        Me.nmRok = New System.Windows.Forms.NumericUpDown
        Me.nmKvartal = New System.Windows.Forms.NumericUpDown
        Me.nmMesic = New System.Windows.Forms.NumericUpDown
        Me.nmTyden = New System.Windows.Forms.NumericUpDown
        Me.nmDen = New System.Windows.Forms.NumericUpDown
        Me.ChkVs = New Ixleza.Controls.IStandardCheckBox
        Me.OptRok = New Ixleza.Controls.IStandardOption
        Me.OptKvartal = New Ixleza.Controls.IStandardOption
        Me.OptMesic = New Ixleza.Controls.IStandardOption
        Me.OptTyden = New Ixleza.Controls.IStandardOption
        Me.OptDen = New Ixleza.Controls.IStandardOption
        Me.DT_Splatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtVarSymbol = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.GeneratorPolozek_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.lblMenaCizi3 = New Ixleza.Controls.ILabel
        Me.lblMenaCizi2 = New Ixleza.Controls.ILabel
        Me.lblMenaCizi1 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.chkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.nmCelkem_Cizi = New Ixleza.Controls.INumericEditor
        Me.lb7 = New Ixleza.Controls.ILabel
        Me.lb10 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.nmZaklad_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.nmCelkem_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmDPH_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmDPH_Zakladni_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.nmZaklad_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmCelkem_Snizena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.CboMenaCizi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.nmZaklad_Osvobozena_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ExchangeRate = New Ixleza.Controls.INumericEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.cboTypCeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ExchangeRateVat = New Ixleza.Controls.INumericEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nmCelkem = New Ixleza.Controls.INumericEditor
        Me.nmZaklad_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.nmCelkem_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmDPH_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.StandardVat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label62 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.nmZaklad_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmCelkem_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.nmZaklad_Osvobozena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.GroupBox1.SuspendLayout()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDnyPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmVSNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKvartal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmTyden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkVs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneratorPolozek_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Snizena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Osvobozena_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExchangeRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExchangeRateVat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDPH_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StandardVat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCelkem_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad_Osvobozena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptPohledavka
        '
        Me.OptPohledavka.AutoTranslate = True
        Me.OptPohledavka.Location = New System.Drawing.Point(228, 6)
        Me.OptPohledavka.Name = "OptPohledavka"
        Me.OptPohledavka.Size = New System.Drawing.Size(238, 22)
        Me.OptPohledavka.TabIndex = 139
        Me.OptPohledavka.Tag = "<LS:84#>"
        Me.OptPohledavka.Text = "Náše pohledávka"
        '
        'OptZavazek
        '
        Me.OptZavazek.AutoTranslate = True
        Me.OptZavazek.Checked = True
        Me.OptZavazek.Location = New System.Drawing.Point(6, 6)
        Me.OptZavazek.Name = "OptZavazek"
        Me.OptZavazek.Size = New System.Drawing.Size(220, 22)
        Me.OptZavazek.TabIndex = 138
        Me.OptZavazek.TabStop = True
        Me.OptZavazek.Tag = "<LS:83#>"
        Me.OptZavazek.Text = "Náš závazek"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CboFormaUhrady)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.nmDnyPred)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nmVSNext)
        Me.GroupBox1.Controls.Add(Me.nmRok)
        Me.GroupBox1.Controls.Add(Me.nmKvartal)
        Me.GroupBox1.Controls.Add(Me.nmMesic)
        Me.GroupBox1.Controls.Add(Me.nmTyden)
        Me.GroupBox1.Controls.Add(Me.nmDen)
        Me.GroupBox1.Controls.Add(Me.ChkVs)
        Me.GroupBox1.Controls.Add(Me.OptRok)
        Me.GroupBox1.Controls.Add(Me.OptKvartal)
        Me.GroupBox1.Controls.Add(Me.OptMesic)
        Me.GroupBox1.Controls.Add(Me.OptTyden)
        Me.GroupBox1.Controls.Add(Me.OptDen)
        Me.GroupBox1.Controls.Add(Me.DT_Splatnost)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtVarSymbol)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 203)
        Me.GroupBox1.TabIndex = 137
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:85#>"
        Me.GroupBox1.Text = "Nastavení generátoru závazků/pohledávek"
        '
        'Label10
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance13
        Me.Label10.AutoTranslate = True
        Me.Label10.Location = New System.Drawing.Point(324, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 18)
        Me.Label10.TabIndex = 350
        Me.Label10.Tag = "<LS:99#>"
        Me.Label10.Text = "Celkem :"
        '
        'Label9
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance11
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(324, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 18)
        Me.Label9.TabIndex = 349
        Me.Label9.Tag = "<LS:98#>"
        Me.Label9.Text = "Celkem :"
        '
        'Label8
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance17
        Me.Label8.AutoTranslate = True
        Me.Label8.Location = New System.Drawing.Point(324, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 18)
        Me.Label8.TabIndex = 348
        Me.Label8.Tag = "<LS:97#>"
        Me.Label8.Text = "Celkem :"
        '
        'Label7
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance16
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(324, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 18)
        Me.Label7.TabIndex = 347
        Me.Label7.Tag = "<LS:96#>"
        Me.Label7.Text = "Celkem :"
        '
        'Label6
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance15
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(324, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 18)
        Me.Label6.TabIndex = 346
        Me.Label6.Tag = "<LS:95#>"
        Me.Label6.Text = "Celkem :"
        '
        'CboFormaUhrady
        '
        Me.CboFormaUhrady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.CboFormaUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboFormaUhrady.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFormaUhrady.Location = New System.Drawing.Point(168, 19)
        Me.CboFormaUhrady.Name = "CboFormaUhrady"
        Me.CboFormaUhrady.Size = New System.Drawing.Size(284, 19)
        Me.CboFormaUhrady.TabIndex = 345
        '
        'Label36
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance12
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(10, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(156, 20)
        Me.Label36.TabIndex = 344
        Me.Label36.Tag = "<LS:86#>"
        Me.Label36.Text = "Forma úhrady :"
        '
        'nmDnyPred
        '
        Me.nmDnyPred.Location = New System.Drawing.Point(390, 45)
        Me.nmDnyPred.Name = "nmDnyPred"
        Me.nmDnyPred.Size = New System.Drawing.Size(62, 20)
        Me.nmDnyPred.TabIndex = 148
        Me.nmDnyPred.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance29
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(254, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 18)
        Me.Label2.TabIndex = 147
        Me.Label2.Tag = "<LS:94#>"
        Me.Label2.Text = "Uhradit kdy (dny do spl.) :"
        '
        'nmVSNext
        '
        Me.nmVSNext.Location = New System.Drawing.Point(390, 173)
        Me.nmVSNext.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmVSNext.Name = "nmVSNext"
        Me.nmVSNext.Size = New System.Drawing.Size(62, 20)
        Me.nmVSNext.TabIndex = 146
        Me.nmVSNext.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmRok
        '
        Me.nmRok.Location = New System.Drawing.Point(390, 149)
        Me.nmRok.Name = "nmRok"
        Me.nmRok.Size = New System.Drawing.Size(62, 20)
        Me.nmRok.TabIndex = 145
        '
        'nmKvartal
        '
        Me.nmKvartal.Location = New System.Drawing.Point(390, 129)
        Me.nmKvartal.Name = "nmKvartal"
        Me.nmKvartal.Size = New System.Drawing.Size(62, 20)
        Me.nmKvartal.TabIndex = 144
        '
        'nmMesic
        '
        Me.nmMesic.Location = New System.Drawing.Point(390, 109)
        Me.nmMesic.Name = "nmMesic"
        Me.nmMesic.Size = New System.Drawing.Size(62, 20)
        Me.nmMesic.TabIndex = 143
        '
        'nmTyden
        '
        Me.nmTyden.Location = New System.Drawing.Point(390, 89)
        Me.nmTyden.Name = "nmTyden"
        Me.nmTyden.Size = New System.Drawing.Size(62, 20)
        Me.nmTyden.TabIndex = 142
        '
        'nmDen
        '
        Me.nmDen.Location = New System.Drawing.Point(390, 69)
        Me.nmDen.Name = "nmDen"
        Me.nmDen.Size = New System.Drawing.Size(62, 20)
        Me.nmDen.TabIndex = 141
        '
        'ChkVs
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.ChkVs.Appearance = Appearance27
        Me.ChkVs.AutoTranslate = True
        Me.ChkVs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVs.Location = New System.Drawing.Point(298, 173)
        Me.ChkVs.Name = "ChkVs"
        Me.ChkVs.Size = New System.Drawing.Size(90, 20)
        Me.ChkVs.TabIndex = 139
        Me.ChkVs.Tag = "<LS:100#>"
        Me.ChkVs.Text = "Číslo za VS :"
        '
        'OptRok
        '
        Me.OptRok.AutoTranslate = True
        Me.OptRok.Location = New System.Drawing.Point(168, 149)
        Me.OptRok.Name = "OptRok"
        Me.OptRok.Size = New System.Drawing.Size(154, 18)
        Me.OptRok.TabIndex = 138
        Me.OptRok.Tag = "<LS:92#>"
        Me.OptRok.Text = "Další každý rok                        "
        '
        'OptKvartal
        '
        Me.OptKvartal.AutoTranslate = True
        Me.OptKvartal.Location = New System.Drawing.Point(168, 129)
        Me.OptKvartal.Name = "OptKvartal"
        Me.OptKvartal.Size = New System.Drawing.Size(154, 18)
        Me.OptKvartal.TabIndex = 137
        Me.OptKvartal.Tag = "<LS:91#>"
        Me.OptKvartal.Text = "Další každé čtvrtletí                  "
        '
        'OptMesic
        '
        Me.OptMesic.AutoTranslate = True
        Me.OptMesic.Checked = True
        Me.OptMesic.Location = New System.Drawing.Point(168, 109)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(154, 18)
        Me.OptMesic.TabIndex = 136
        Me.OptMesic.TabStop = True
        Me.OptMesic.Tag = "<LS:90#>"
        Me.OptMesic.Text = "Další každý měsíc                    "
        '
        'OptTyden
        '
        Me.OptTyden.AutoTranslate = True
        Me.OptTyden.Location = New System.Drawing.Point(168, 89)
        Me.OptTyden.Name = "OptTyden"
        Me.OptTyden.Size = New System.Drawing.Size(154, 18)
        Me.OptTyden.TabIndex = 135
        Me.OptTyden.Tag = "<LS:89#>"
        Me.OptTyden.Text = "Další každý týden                     "
        '
        'OptDen
        '
        Me.OptDen.AutoTranslate = True
        Me.OptDen.Location = New System.Drawing.Point(168, 69)
        Me.OptDen.Name = "OptDen"
        Me.OptDen.Size = New System.Drawing.Size(154, 18)
        Me.OptDen.TabIndex = 134
        Me.OptDen.Tag = "<LS:88#>"
        Me.OptDen.Text = "Další každý den                       "
        '
        'DT_Splatnost
        '
        Me.DT_Splatnost.AllowNull = False
        Me.DT_Splatnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.DT_Splatnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Splatnost.DateButtons.Add(DateButton7)
        Me.DT_Splatnost.Location = New System.Drawing.Point(168, 43)
        Me.DT_Splatnost.Name = "DT_Splatnost"
        Me.DT_Splatnost.NonAutoSizeHeight = 23
        Me.DT_Splatnost.Size = New System.Drawing.Size(84, 21)
        Me.DT_Splatnost.TabIndex = 126
        Me.DT_Splatnost.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Splatnost.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance52
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(10, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 127
        Me.Label1.Tag = "<LS:87#>"
        Me.Label1.Text = "První datum splatnosti dne :"
        '
        'TxtVarSymbol
        '
        Me.TxtVarSymbol.AutoTranslate = True
        Me.TxtVarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.TxtVarSymbol.Location = New System.Drawing.Point(168, 173)
        Me.TxtVarSymbol.Name = "TxtVarSymbol"
        Me.TxtVarSymbol.Size = New System.Drawing.Size(126, 19)
        Me.TxtVarSymbol.TabIndex = 125
        '
        'Label13
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance7
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(8, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(158, 20)
        Me.Label13.TabIndex = 124
        Me.Label13.Tag = "<LS:93#>"
        Me.Label13.Text = "Variabilní symbol :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(396, 637)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 136
        Me.BtnStorno.Tag = "<LS:122#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = My.Resources.Resources.Save_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance6
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(318, 637)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 135
        Me.BtnOK.Tag = "<LS:121#>"
        Me.BtnOK.Text = "Spustit"
        '
        'GeneratorPolozek_Fill_Panel
        '
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.OptPohledavka)
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.OptZavazek)
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.GeneratorPolozek_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.GeneratorPolozek_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.GeneratorPolozek_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneratorPolozek_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.GeneratorPolozek_Fill_Panel.Name = "GeneratorPolozek_Fill_Panel"
        Me.GeneratorPolozek_Fill_Panel.Size = New System.Drawing.Size(480, 671)
        Me.GeneratorPolozek_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi3)
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi2)
        Me.UltraGroupBox1.Controls.Add(Me.lblMenaCizi1)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena3)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena2)
        Me.UltraGroupBox1.Controls.Add(Me.lblMena1)
        Me.UltraGroupBox1.Controls.Add(Me.chkCiziMena)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.lb7)
        Me.UltraGroupBox1.Controls.Add(Me.lb10)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Zakladni_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Snizena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.CboMenaCizi)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.Label11)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Osvobozena_Cizi)
        Me.UltraGroupBox1.Controls.Add(Me.ExchangeRate)
        Me.UltraGroupBox1.Controls.Add(Me.Label12)
        Me.UltraGroupBox1.Controls.Add(Me.cboTypCeny)
        Me.UltraGroupBox1.Controls.Add(Me.ExchangeRateVat)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Zakladni)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Zakladni)
        Me.UltraGroupBox1.Controls.Add(Me.nmDPH_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.StandardVat)
        Me.UltraGroupBox1.Controls.Add(Me.Label62)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.nmCelkem_Snizena)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.nmZaklad_Osvobozena)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(6, 239)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(460, 364)
        Me.UltraGroupBox1.TabIndex = 355
        Me.UltraGroupBox1.Tag = "<LS:101#>"
        Me.UltraGroupBox1.Text = "Výše smluvního závazku/pohledávky"
        '
        'lblMenaCizi3
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.lblMenaCizi3.Appearance = Appearance8
        Me.lblMenaCizi3.AutoTranslate = True
        Me.lblMenaCizi3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi3.Location = New System.Drawing.Point(425, 184)
        Me.lblMenaCizi3.Name = "lblMenaCizi3"
        Me.lblMenaCizi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi3.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi3.TabIndex = 388
        Me.lblMenaCizi3.Text = "---"
        '
        'lblMenaCizi2
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.lblMenaCizi2.Appearance = Appearance21
        Me.lblMenaCizi2.AutoTranslate = True
        Me.lblMenaCizi2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi2.Location = New System.Drawing.Point(425, 161)
        Me.lblMenaCizi2.Name = "lblMenaCizi2"
        Me.lblMenaCizi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi2.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi2.TabIndex = 387
        Me.lblMenaCizi2.Text = "---"
        '
        'lblMenaCizi1
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.lblMenaCizi1.Appearance = Appearance22
        Me.lblMenaCizi1.AutoTranslate = True
        Me.lblMenaCizi1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi1.Location = New System.Drawing.Point(425, 136)
        Me.lblMenaCizi1.Name = "lblMenaCizi1"
        Me.lblMenaCizi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi1.Size = New System.Drawing.Size(29, 19)
        Me.lblMenaCizi1.TabIndex = 386
        Me.lblMenaCizi1.Text = "---"
        '
        'lblMena3
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.lblMena3.Appearance = Appearance20
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(425, 316)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(29, 19)
        Me.lblMena3.TabIndex = 385
        Me.lblMena3.Text = "---"
        '
        'lblMena2
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.lblMena2.Appearance = Appearance19
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(425, 294)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(29, 19)
        Me.lblMena2.TabIndex = 384
        Me.lblMena2.Text = "---"
        '
        'lblMena1
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.lblMena1.Appearance = Appearance18
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(425, 269)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(29, 19)
        Me.lblMena1.TabIndex = 383
        Me.lblMena1.Text = "---"
        '
        'chkCiziMena
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.chkCiziMena.Appearance = Appearance54
        Me.chkCiziMena.AutoTranslate = True
        Me.chkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.chkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCiziMena.Location = New System.Drawing.Point(10, 53)
        Me.chkCiziMena.Name = "chkCiziMena"
        Me.chkCiziMena.Size = New System.Drawing.Size(130, 19)
        Me.chkCiziMena.TabIndex = 376
        Me.chkCiziMena.Tag = "<LS:102#>"
        Me.chkCiziMena.Text = "Doklad v cizí měně"
        '
        'UltraLabel13
        '
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance55
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(247, 184)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(81, 20)
        Me.UltraLabel13.TabIndex = 375
        Me.UltraLabel13.Tag = "<LS:113#>"
        Me.UltraLabel13.Text = "Celkem :"
        '
        'nmCelkem_Cizi
        '
        Me.nmCelkem_Cizi.AcceptNegative = False
        Me.nmCelkem_Cizi.AutoSize = False
        Me.nmCelkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem_Cizi.FormatString = "## ### ##0.00"
        Me.nmCelkem_Cizi.IsCurrencyEditor = False
        Me.nmCelkem_Cizi.Location = New System.Drawing.Point(334, 184)
        Me.nmCelkem_Cizi.MaskInput = "nnnnnnnn.nn"
        Me.nmCelkem_Cizi.Name = "nmCelkem_Cizi"
        Me.nmCelkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Cizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCelkem_Cizi.ReadOnly = True
        Me.nmCelkem_Cizi.Size = New System.Drawing.Size(90, 20)
        Me.nmCelkem_Cizi.TabIndex = 374
        '
        'lb7
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lb7.Appearance = Appearance9
        Me.lb7.AutoTranslate = True
        Me.lb7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb7.Location = New System.Drawing.Point(247, 316)
        Me.lb7.Name = "lb7"
        Me.lb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb7.Size = New System.Drawing.Size(81, 20)
        Me.lb7.TabIndex = 373
        Me.lb7.Tag = "<LS:120#>"
        Me.lb7.Text = "Celkem :"
        '
        'lb10
        '
        Appearance44.TextHAlignAsString = "Left"
        Appearance44.TextVAlignAsString = "Middle"
        Me.lb10.Appearance = Appearance44
        Me.lb10.AutoTranslate = True
        Me.lb10.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb10.Location = New System.Drawing.Point(146, 31)
        Me.lb10.Name = "lb10"
        Me.lb10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb10.Size = New System.Drawing.Size(88, 20)
        Me.lb10.TabIndex = 371
        Me.lb10.Tag = "<LS:103#>"
        Me.lb10.Text = "Měna :"
        '
        'UltraLabel4
        '
        Appearance40.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance40
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(150, 93)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel4.TabIndex = 364
        Me.UltraLabel4.Tag = "<LS:110#>"
        Me.UltraLabel4.Text = "Základ daně :"
        '
        'nmZaklad_Zakladni_Cizi
        '
        Me.nmZaklad_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Zakladni_Cizi.Location = New System.Drawing.Point(150, 161)
        Me.nmZaklad_Zakladni_Cizi.Name = "nmZaklad_Zakladni_Cizi"
        Me.nmZaklad_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Zakladni_Cizi.TabIndex = 368
        Me.nmZaklad_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance41
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 111)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(138, 20)
        Me.UltraLabel6.TabIndex = 358
        Me.UltraLabel6.Tag = "<LS:106#>"
        Me.UltraLabel6.Text = "Osvobozeno od DPH  :"
        '
        'nmCelkem_Zakladni_Cizi
        '
        Me.nmCelkem_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmCelkem_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmCelkem_Zakladni_Cizi.Location = New System.Drawing.Point(334, 161)
        Me.nmCelkem_Zakladni_Cizi.Name = "nmCelkem_Zakladni_Cizi"
        Me.nmCelkem_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Zakladni_Cizi.TabIndex = 370
        Me.nmCelkem_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDPH_Snizena_Cizi
        '
        Me.nmDPH_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmDPH_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmDPH_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmDPH_Snizena_Cizi.Location = New System.Drawing.Point(242, 136)
        Me.nmDPH_Snizena_Cizi.Name = "nmDPH_Snizena_Cizi"
        Me.nmDPH_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Snizena_Cizi.ReadOnly = True
        Me.nmDPH_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Snizena_Cizi.TabIndex = 362
        Me.nmDPH_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDPH_Zakladni_Cizi
        '
        Me.nmDPH_Zakladni_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmDPH_Zakladni_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmDPH_Zakladni_Cizi.FormatString = "# ### ##0.00"
        Me.nmDPH_Zakladni_Cizi.Location = New System.Drawing.Point(242, 161)
        Me.nmDPH_Zakladni_Cizi.Name = "nmDPH_Zakladni_Cizi"
        Me.nmDPH_Zakladni_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Zakladni_Cizi.ReadOnly = True
        Me.nmDPH_Zakladni_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Zakladni_Cizi.TabIndex = 369
        Me.nmDPH_Zakladni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance42.TextHAlignAsString = "Left"
        Me.UltraLabel7.Appearance = Appearance42
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(336, 93)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(86, 16)
        Me.UltraLabel7.TabIndex = 360
        Me.UltraLabel7.Tag = "<LS:112#>"
        Me.UltraLabel7.Text = "Celkem s DPH :"
        '
        'UltraLabel8
        '
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance43
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 161)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(138, 20)
        Me.UltraLabel8.TabIndex = 367
        Me.UltraLabel8.Tag = "<LS:108#>"
        Me.UltraLabel8.Text = "Základní sazba DPH :"
        '
        'UltraLabel9
        '
        Appearance45.TextHAlignAsString = "Left"
        Me.UltraLabel9.Appearance = Appearance45
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(242, 93)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(90, 16)
        Me.UltraLabel9.TabIndex = 359
        Me.UltraLabel9.Tag = "<LS:111#>"
        Me.UltraLabel9.Text = "DPH :"
        '
        'nmZaklad_Snizena_Cizi
        '
        Me.nmZaklad_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Snizena_Cizi.Location = New System.Drawing.Point(150, 136)
        Me.nmZaklad_Snizena_Cizi.Name = "nmZaklad_Snizena_Cizi"
        Me.nmZaklad_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Snizena_Cizi.TabIndex = 366
        Me.nmZaklad_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCelkem_Snizena_Cizi
        '
        Me.nmCelkem_Snizena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmCelkem_Snizena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem_Snizena_Cizi.FormatString = "# ### ##0.00"
        Me.nmCelkem_Snizena_Cizi.Location = New System.Drawing.Point(334, 136)
        Me.nmCelkem_Snizena_Cizi.Name = "nmCelkem_Snizena_Cizi"
        Me.nmCelkem_Snizena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Snizena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Snizena_Cizi.TabIndex = 363
        Me.nmCelkem_Snizena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboMenaCizi
        '
        Me.CboMenaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.CboMenaCizi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMenaCizi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMenaCizi.Location = New System.Drawing.Point(146, 53)
        Me.CboMenaCizi.Name = "CboMenaCizi"
        Me.CboMenaCizi.Size = New System.Drawing.Size(88, 19)
        Me.CboMenaCizi.TabIndex = 132
        '
        'UltraLabel10
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance46
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(10, 137)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(138, 20)
        Me.UltraLabel10.TabIndex = 365
        Me.UltraLabel10.Tag = "<LS:107#>"
        Me.UltraLabel10.Text = "Snížená sazba DPH :"
        '
        'Label11
        '
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance47
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(238, 31)
        Me.Label11.Name = "lb11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(90, 20)
        Me.Label11.TabIndex = 323
        Me.Label11.Tag = "<LS:104#>"
        Me.Label11.Text = "Kurz :"
        '
        'nmZaklad_Osvobozena_Cizi
        '
        Me.nmZaklad_Osvobozena_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Osvobozena_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Osvobozena_Cizi.FormatString = "# ### ##0.00"
        Me.nmZaklad_Osvobozena_Cizi.Location = New System.Drawing.Point(150, 111)
        Me.nmZaklad_Osvobozena_Cizi.Name = "nmZaklad_Osvobozena_Cizi"
        Me.nmZaklad_Osvobozena_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Osvobozena_Cizi.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Osvobozena_Cizi.TabIndex = 361
        Me.nmZaklad_Osvobozena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ExchangeRate
        '
        Me.ExchangeRate.AcceptNegative = False
        Me.ExchangeRate.AutoSize = False
        Me.ExchangeRate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.ExchangeRate.FormatString = "#0.0000"
        Me.ExchangeRate.IsCurrencyEditor = False
        Me.ExchangeRate.Location = New System.Drawing.Point(238, 52)
        Me.ExchangeRate.MaskInput = "nn.nnnn"
        Me.ExchangeRate.Name = "nmKurz"
        Me.ExchangeRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ExchangeRate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ExchangeRate.Size = New System.Drawing.Size(90, 20)
        Me.ExchangeRate.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ExchangeRate.TabIndex = 334
        '
        'Label12
        '
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance48
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(328, 31)
        Me.Label12.Name = "lb12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(90, 20)
        Me.Label12.TabIndex = 335
        Me.Label12.Tag = "<LS:105#>"
        Me.Label12.Text = "Kurz pro DPH :"
        '
        'cboTypCeny
        '
        Me.cboTypCeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.cboTypCeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboTypCeny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypCeny.Location = New System.Drawing.Point(150, 184)
        Me.cboTypCeny.Name = "cboTypCeny"
        Me.cboTypCeny.Size = New System.Drawing.Size(91, 19)
        Me.cboTypCeny.TabIndex = 357
        '
        'ExchangeRateVat
        '
        Me.ExchangeRateVat.AcceptNegative = False
        Me.ExchangeRateVat.AutoSize = False
        Me.ExchangeRateVat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.ExchangeRateVat.FormatString = "#0.0000"
        Me.ExchangeRateVat.IsCurrencyEditor = False
        Me.ExchangeRateVat.Location = New System.Drawing.Point(330, 52)
        Me.ExchangeRateVat.MaskInput = "nn.nnnn"
        Me.ExchangeRateVat.Name = "nmKurzDPH"
        Me.ExchangeRateVat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ExchangeRateVat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ExchangeRateVat.Size = New System.Drawing.Size(90, 20)
        Me.ExchangeRateVat.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ExchangeRateVat.TabIndex = 336
        '
        'UltraLabel5
        '
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance49
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 183)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(138, 20)
        Me.UltraLabel5.TabIndex = 356
        Me.UltraLabel5.Tag = "<LS:109#>"
        Me.UltraLabel5.Text = "Typ ceny :"
        '
        'Label4
        '
        Appearance50.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance50
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(150, 226)
        Me.Label4.Name = "lb4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 347
        Me.Label4.Tag = "<LS:117#>"
        Me.Label4.Text = "Základ daně :"
        '
        'nmCelkem
        '
        Me.nmCelkem.AcceptNegative = False
        Me.nmCelkem.AutoSize = False
        Me.nmCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem.FormatString = "## ### ##0.00"
        Me.nmCelkem.IsCurrencyEditor = False
        Me.nmCelkem.Location = New System.Drawing.Point(334, 316)
        Me.nmCelkem.MaskInput = "nnnnnnnn.nn"
        Me.nmCelkem.Name = "nmCelkem"
        Me.nmCelkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCelkem.ReadOnly = True
        Me.nmCelkem.Size = New System.Drawing.Size(90, 20)
        Me.nmCelkem.TabIndex = 320
        '
        'nmZaklad_Zakladni
        '
        Me.nmZaklad_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Zakladni.FormatString = "# ### ##0.00"
        Me.nmZaklad_Zakladni.Location = New System.Drawing.Point(150, 294)
        Me.nmZaklad_Zakladni.Name = "nmZaklad_Zakladni"
        Me.nmZaklad_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Zakladni.ReadOnly = True
        Me.nmZaklad_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Zakladni.TabIndex = 351
        Me.nmZaklad_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label14
        '
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance51
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(10, 244)
        Me.Label14.Name = "lb1"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(138, 20)
        Me.Label14.TabIndex = 341
        Me.Label14.Tag = "<LS:114#>"
        Me.Label14.Text = "Osvobozeno od DPH  :"
        '
        'nmCelkem_Zakladni
        '
        Me.nmCelkem_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmCelkem_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem_Zakladni.FormatString = "# ### ##0.00"
        Me.nmCelkem_Zakladni.Location = New System.Drawing.Point(334, 294)
        Me.nmCelkem_Zakladni.Name = "nmCelkem_Zakladni"
        Me.nmCelkem_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Zakladni.ReadOnly = True
        Me.nmCelkem_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Zakladni.TabIndex = 353
        Me.nmCelkem_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmDPH_Snizena
        '
        Me.nmDPH_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmDPH_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmDPH_Snizena.FormatString = "# ### ##0.00"
        Me.nmDPH_Snizena.Location = New System.Drawing.Point(242, 269)
        Me.nmDPH_Snizena.Name = "nmDPH_Snizena"
        Me.nmDPH_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmDPH_Snizena.ReadOnly = True
        Me.nmDPH_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmDPH_Snizena.TabIndex = 345
        Me.nmDPH_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'StandardVat
        '
        Me.StandardVat.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.StandardVat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.StandardVat.FormatString = "# ### ##0.00"
        Me.StandardVat.Location = New System.Drawing.Point(242, 294)
        Me.StandardVat.Name = "nmDPH_Zakladni"
        Me.StandardVat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.StandardVat.ReadOnly = True
        Me.StandardVat.Size = New System.Drawing.Size(90, 19)
        Me.StandardVat.TabIndex = 352
        Me.StandardVat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label62
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.Label62.Appearance = Appearance5
        Me.Label62.AutoTranslate = True
        Me.Label62.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(336, 226)
        Me.Label62.Name = "lb6"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(86, 16)
        Me.Label62.TabIndex = 343
        Me.Label62.Tag = "<LS:119#>"
        Me.Label62.Text = "Celkem s DPH :"
        '
        'Label3
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance30
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 294)
        Me.Label3.Name = "lb3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(138, 20)
        Me.Label3.TabIndex = 350
        Me.Label3.Tag = "<LS:116#>"
        Me.Label3.Text = "Základní sazba DPH :"
        '
        'Label5
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance28
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(242, 226)
        Me.Label5.Name = "lb5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 342
        Me.Label5.Tag = "<LS:118#>"
        Me.Label5.Text = "DPH :"
        '
        'nmZaklad_Snizena
        '
        Me.nmZaklad_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Snizena.FormatString = "# ### ##0.00"
        Me.nmZaklad_Snizena.Location = New System.Drawing.Point(150, 269)
        Me.nmZaklad_Snizena.Name = "nmZaklad_Snizena"
        Me.nmZaklad_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Snizena.ReadOnly = True
        Me.nmZaklad_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Snizena.TabIndex = 349
        Me.nmZaklad_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmCelkem_Snizena
        '
        Me.nmCelkem_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmCelkem_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmCelkem_Snizena.FormatString = "# ### ##0.00"
        Me.nmCelkem_Snizena.Location = New System.Drawing.Point(334, 269)
        Me.nmCelkem_Snizena.Name = "nmCelkem_Snizena"
        Me.nmCelkem_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCelkem_Snizena.ReadOnly = True
        Me.nmCelkem_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.nmCelkem_Snizena.TabIndex = 346
        Me.nmCelkem_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label22
        '
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance53
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(10, 269)
        Me.Label22.Name = "lb2"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(138, 20)
        Me.Label22.TabIndex = 348
        Me.Label22.Tag = "<LS:115#>"
        Me.Label22.Text = "Snížená sazba DPH :"
        '
        'nmZaklad_Osvobozena
        '
        Me.nmZaklad_Osvobozena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Multiply
        Me.nmZaklad_Osvobozena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Square
        Me.nmZaklad_Osvobozena.FormatString = "# ### ##0.00"
        Me.nmZaklad_Osvobozena.Location = New System.Drawing.Point(150, 244)
        Me.nmZaklad_Osvobozena.Name = "nmZaklad_Osvobozena"
        Me.nmZaklad_Osvobozena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmZaklad_Osvobozena.ReadOnly = True
        Me.nmZaklad_Osvobozena.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad_Osvobozena.TabIndex = 344
        Me.nmZaklad_Osvobozena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GeneratorPolozek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(480, 671)
        Me.Controls.Add(Me.GeneratorPolozek_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "GeneratorPolozek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:82#>"
        Me.Text = "Generátor položek smlouvy"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDnyPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmVSNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKvartal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmTyden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkVs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneratorPolozek_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.chkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Zakladni_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Snizena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMenaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Osvobozena_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExchangeRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExchangeRateVat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDPH_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StandardVat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCelkem_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad_Osvobozena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
