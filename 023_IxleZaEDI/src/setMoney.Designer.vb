Partial Class setMoney
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.IGroupBox20 = New Ixleza.Controls.IGroupBox
        Me.ILabel67 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemPOK = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel68 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypPOK = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IGroupBox21 = New Ixleza.Controls.IGroupBox
        Me.ILabel57 = New Ixleza.Controls.ILabel
        Me.txtPocetCRPOK = New Ixleza.Controls.ITextEditor
        Me.ILabel69 = New Ixleza.Controls.ILabel
        Me.txtPokladnaKod = New Ixleza.Controls.ITextEditor
        Me.ILabel70 = New Ixleza.Controls.ILabel
        Me.txtKodCRPOK = New Ixleza.Controls.ITextEditor
        Me.ILabel71 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciPOK = New Ixleza.Controls.ITextEditor
        Me.ILabel72 = New Ixleza.Controls.ILabel
        Me.ILabel73 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoPOK = New Ixleza.Controls.ITextEditor
        Me.ILabel74 = New Ixleza.Controls.ILabel
        Me.txtPredkontacePOK = New Ixleza.Controls.ITextEditor
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnXsltSablonaPOK = New Ixleza.Controls.IStandardButton
        Me.ILabel59 = New Ixleza.Controls.ILabel
        Me.BtnStornoPOK = New Ixleza.Controls.IStandardButton
        Me.BtnOKPOK = New Ixleza.Controls.IStandardButton
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.IGroupBox14 = New Ixleza.Controls.IGroupBox
        Me.ILabel43 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemPRDPZ = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel42 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypPRDPZ = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.IButton7 = New Ixleza.Controls.IStandardButton
        Me.ILabel44 = New Ixleza.Controls.ILabel
        Me.IButton4 = New Ixleza.Controls.IStandardButton
        Me.BtnOKPRDPZ = New Ixleza.Controls.IStandardButton
        Me.IGroupBox15 = New Ixleza.Controls.IGroupBox
        Me.ILabel46 = New Ixleza.Controls.ILabel
        Me.txtKonstSymPRDPZ = New Ixleza.Controls.ITextEditor
        Me.ILabel47 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciPRDPZ = New Ixleza.Controls.ITextEditor
        Me.ILabel48 = New Ixleza.Controls.ILabel
        Me.ILabel49 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoPRDPZ = New Ixleza.Controls.ITextEditor
        Me.ILabel50 = New Ixleza.Controls.ILabel
        Me.txtPredkontacePRDPZ = New Ixleza.Controls.ITextEditor
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.IGroupBox11 = New Ixleza.Controls.IGroupBox
        Me.ILabel34 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemPRDP = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel35 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypPRDP = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnXsltSablonaDPP = New Ixleza.Controls.IStandardButton
        Me.ILabel36 = New Ixleza.Controls.ILabel
        Me.BtnStornoPRDP = New Ixleza.Controls.IStandardButton
        Me.BtnOKPRDP = New Ixleza.Controls.IStandardButton
        Me.IGroupBox12 = New Ixleza.Controls.IGroupBox
        Me.ILabel38 = New Ixleza.Controls.ILabel
        Me.txtKonstSymPRDP = New Ixleza.Controls.ITextEditor
        Me.ILabel39 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciPRDP = New Ixleza.Controls.ITextEditor
        Me.ILabel40 = New Ixleza.Controls.ILabel
        Me.ILabel41 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoPRDP = New Ixleza.Controls.ITextEditor
        Me.ILabel33 = New Ixleza.Controls.ILabel
        Me.txtPredkontacePRDP = New Ixleza.Controls.ITextEditor
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.IGroupBox8 = New Ixleza.Controls.IGroupBox
        Me.ILabel25 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemPRZA = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel26 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypPRZA = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.IButton5 = New Ixleza.Controls.IStandardButton
        Me.ILabel27 = New Ixleza.Controls.ILabel
        Me.BtnStornoPRZA = New Ixleza.Controls.IStandardButton
        Me.BtnOKPRZA = New Ixleza.Controls.IStandardButton
        Me.IGroupBox9 = New Ixleza.Controls.IGroupBox
        Me.ILabel29 = New Ixleza.Controls.ILabel
        Me.txtKonstSymPRZA = New Ixleza.Controls.ITextEditor
        Me.ILabel30 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciPRZA = New Ixleza.Controls.ITextEditor
        Me.ILabel31 = New Ixleza.Controls.ILabel
        Me.ILabel32 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoPRZA = New Ixleza.Controls.ITextEditor
        Me.ILabel24 = New Ixleza.Controls.ILabel
        Me.txtPredkontacePRZA = New Ixleza.Controls.ITextEditor
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.IGroupBox5 = New Ixleza.Controls.IGroupBox
        Me.ILabel16 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemPR = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel17 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypPR = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnXsltSablonaFP = New Ixleza.Controls.IStandardButton
        Me.ILabel18 = New Ixleza.Controls.ILabel
        Me.BtnStornoPR = New Ixleza.Controls.IStandardButton
        Me.BtnOKPR = New Ixleza.Controls.IStandardButton
        Me.IGroupBox6 = New Ixleza.Controls.IGroupBox
        Me.ILabel20 = New Ixleza.Controls.ILabel
        Me.txtKonstSymPR = New Ixleza.Controls.ITextEditor
        Me.ILabel21 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciPR = New Ixleza.Controls.ITextEditor
        Me.ILabel22 = New Ixleza.Controls.ILabel
        Me.ILabel23 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoPR = New Ixleza.Controls.ITextEditor
        Me.ILabel15 = New Ixleza.Controls.ILabel
        Me.txtPredkontacePR = New Ixleza.Controls.ITextEditor
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.IGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.txtKonstSymDP = New Ixleza.Controls.ITextEditor
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahraniciDP = New Ixleza.Controls.ITextEditor
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.ILabel10 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemskoDP = New Ixleza.Controls.ITextEditor
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.txtPredkontaceDP = New Ixleza.Controls.ITextEditor
        Me.IGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.ILabel12 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_CelkemDP = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel13 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_TypDP = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnXsltSablonaDP = New Ixleza.Controls.IStandardButton
        Me.ILabel14 = New Ixleza.Controls.ILabel
        Me.IButton2 = New Ixleza.Controls.IStandardButton
        Me.BtnOKDP = New Ixleza.Controls.IStandardButton
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label27 = New Ixleza.Controls.ILabel
        Me.CboZoakrouh_Celkem_Typ = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnXsltSablona = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.txtKonstSym = New Ixleza.Controls.ITextEditor
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.txtCleneniZahranici = New Ixleza.Controls.ITextEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtCleneniTuzemsko = New Ixleza.Controls.ITextEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.txtPredkontace = New Ixleza.Controls.ITextEditor
        Me.tabDoklady = New System.Windows.Forms.TabControl
        Me.TabPage7.SuspendLayout()
        CType(Me.IGroupBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox20.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox21.SuspendLayout()
        CType(Me.txtPocetCRPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPokladnaKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodCRPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoPOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontacePOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.IGroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox14.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemPRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypPRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.IGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox15.SuspendLayout()
        CType(Me.txtKonstSymPRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciPRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoPRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontacePRDPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.IGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox11.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemPRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypPRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.IGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox12.SuspendLayout()
        CType(Me.txtKonstSymPRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciPRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoPRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontacePRDP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.IGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox8.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemPRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypPRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.IGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox9.SuspendLayout()
        CType(Me.txtKonstSymPRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciPRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoPRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontacePRZA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox5.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox6.SuspendLayout()
        CType(Me.txtKonstSymPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontacePR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox2.SuspendLayout()
        CType(Me.txtKonstSymDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahraniciDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemskoDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontaceDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox3.SuspendLayout()
        CType(Me.CboZoakrouh_CelkemDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_TypDP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtKonstSym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniZahranici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCleneniTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDoklady.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.IGroupBox20)
        Me.TabPage7.Controls.Add(Me.IGroupBox21)
        Me.TabPage7.Controls.Add(Me.Panel8)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(513, 344)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Paragony vydané"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'IGroupBox20
        '
        Me.IGroupBox20.AutoTranslate = True
        Me.IGroupBox20.Controls.Add(Me.ILabel67)
        Me.IGroupBox20.Controls.Add(Me.CboZoakrouh_CelkemPOK)
        Me.IGroupBox20.Controls.Add(Me.ILabel68)
        Me.IGroupBox20.Controls.Add(Me.CboZoakrouh_Celkem_TypPOK)
        Me.IGroupBox20.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox20.Name = "IGroupBox20"
        Me.IGroupBox20.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox20.TabIndex = 485
        Me.IGroupBox20.Tag = ""
        Me.IGroupBox20.Text = "Zaokrouhlování částek"
        '
        'ILabel67
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Me.ILabel67.Appearance = Appearance1
        Me.ILabel67.AutoTranslate = True
        Me.ILabel67.Location = New System.Drawing.Point(4, 48)
        Me.ILabel67.Name = "ILabel67"
        Me.ILabel67.Size = New System.Drawing.Size(100, 18)
        Me.ILabel67.TabIndex = 221
        Me.ILabel67.Tag = ""
        Me.ILabel67.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemPOK
        '
        Me.CboZoakrouh_CelkemPOK.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemPOK.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemPOK.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemPOK.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemPOK.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemPOK.Name = "CboZoakrouh_CelkemPOK"
        Me.CboZoakrouh_CelkemPOK.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemPOK.TabIndex = 218
        '
        'ILabel68
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.ILabel68.Appearance = Appearance8
        Me.ILabel68.AutoTranslate = True
        Me.ILabel68.Location = New System.Drawing.Point(4, 27)
        Me.ILabel68.Name = "ILabel68"
        Me.ILabel68.Size = New System.Drawing.Size(100, 18)
        Me.ILabel68.TabIndex = 118
        Me.ILabel68.Tag = ""
        Me.ILabel68.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypPOK
        '
        Me.CboZoakrouh_Celkem_TypPOK.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypPOK.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypPOK.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypPOK.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypPOK.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypPOK.Name = "CboZoakrouh_Celkem_TypPOK"
        Me.CboZoakrouh_Celkem_TypPOK.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypPOK.TabIndex = 220
        '
        'IGroupBox21
        '
        Me.IGroupBox21.AutoTranslate = True
        Me.IGroupBox21.Controls.Add(Me.ILabel57)
        Me.IGroupBox21.Controls.Add(Me.txtPocetCRPOK)
        Me.IGroupBox21.Controls.Add(Me.ILabel69)
        Me.IGroupBox21.Controls.Add(Me.txtPokladnaKod)
        Me.IGroupBox21.Controls.Add(Me.ILabel70)
        Me.IGroupBox21.Controls.Add(Me.txtKodCRPOK)
        Me.IGroupBox21.Controls.Add(Me.ILabel71)
        Me.IGroupBox21.Controls.Add(Me.txtCleneniZahraniciPOK)
        Me.IGroupBox21.Controls.Add(Me.ILabel72)
        Me.IGroupBox21.Controls.Add(Me.ILabel73)
        Me.IGroupBox21.Controls.Add(Me.txtCleneniTuzemskoPOK)
        Me.IGroupBox21.Controls.Add(Me.ILabel74)
        Me.IGroupBox21.Controls.Add(Me.txtPredkontacePOK)
        Me.IGroupBox21.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox21.Name = "IGroupBox21"
        Me.IGroupBox21.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox21.TabIndex = 484
        Me.IGroupBox21.Tag = ""
        Me.IGroupBox21.Text = "Nastaveni exportovaných konstant pro export vydaných dokladů do IS Money"
        '
        'ILabel57
        '
        Me.ILabel57.AutoSize = True
        Me.ILabel57.AutoTranslate = True
        Me.ILabel57.Location = New System.Drawing.Point(62, 83)
        Me.ILabel57.Name = "ILabel57"
        Me.ILabel57.Size = New System.Drawing.Size(70, 14)
        Me.ILabel57.TabIndex = 488
        Me.ILabel57.Text = "Čísel v řadě :"
        '
        'txtPocetCRPOK
        '
        Me.txtPocetCRPOK.AutoTranslate = True
        Me.txtPocetCRPOK.Location = New System.Drawing.Point(138, 79)
        Me.txtPocetCRPOK.MaxLength = 10
        Me.txtPocetCRPOK.Name = "txtPocetCRPOK"
        Me.txtPocetCRPOK.Size = New System.Drawing.Size(63, 21)
        Me.txtPocetCRPOK.TabIndex = 489
        Me.txtPocetCRPOK.Text = "5"
        '
        'ILabel69
        '
        Me.ILabel69.AutoSize = True
        Me.ILabel69.AutoTranslate = True
        Me.ILabel69.Location = New System.Drawing.Point(75, 158)
        Me.ILabel69.Name = "ILabel69"
        Me.ILabel69.Size = New System.Drawing.Size(58, 14)
        Me.ILabel69.TabIndex = 486
        Me.ILabel69.Text = "Pokladna :"
        '
        'txtPokladnaKod
        '
        Me.txtPokladnaKod.AutoTranslate = True
        Me.txtPokladnaKod.Location = New System.Drawing.Point(139, 154)
        Me.txtPokladnaKod.MaxLength = 10
        Me.txtPokladnaKod.Name = "txtPokladnaKod"
        Me.txtPokladnaKod.Size = New System.Drawing.Size(143, 21)
        Me.txtPokladnaKod.TabIndex = 487
        Me.txtPokladnaKod.Text = "POK"
        '
        'ILabel70
        '
        Me.ILabel70.AutoSize = True
        Me.ILabel70.AutoTranslate = True
        Me.ILabel70.Location = New System.Drawing.Point(39, 56)
        Me.ILabel70.Name = "ILabel70"
        Me.ILabel70.Size = New System.Drawing.Size(94, 14)
        Me.ILabel70.TabIndex = 482
        Me.ILabel70.Text = "Kod číselné řady :"
        '
        'txtKodCRPOK
        '
        Me.txtKodCRPOK.AutoTranslate = True
        Me.txtKodCRPOK.Location = New System.Drawing.Point(138, 52)
        Me.txtKodCRPOK.MaxLength = 10
        Me.txtKodCRPOK.Name = "txtKodCRPOK"
        Me.txtKodCRPOK.Size = New System.Drawing.Size(63, 21)
        Me.txtKodCRPOK.TabIndex = 483
        Me.txtKodCRPOK.Text = "CPrr"
        '
        'ILabel71
        '
        Me.ILabel71.AutoSize = True
        Me.ILabel71.AutoTranslate = True
        Me.ILabel71.Location = New System.Drawing.Point(291, 106)
        Me.ILabel71.Name = "ILabel71"
        Me.ILabel71.Size = New System.Drawing.Size(51, 14)
        Me.ILabel71.TabIndex = 479
        Me.ILabel71.Text = "Zahraničí"
        '
        'txtCleneniZahraniciPOK
        '
        Me.txtCleneniZahraniciPOK.AutoTranslate = True
        Me.txtCleneniZahraniciPOK.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciPOK.MaxLength = 10
        Me.txtCleneniZahraniciPOK.Name = "txtCleneniZahraniciPOK"
        Me.txtCleneniZahraniciPOK.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciPOK.TabIndex = 478
        '
        'ILabel72
        '
        Me.ILabel72.AutoSize = True
        Me.ILabel72.AutoTranslate = True
        Me.ILabel72.Location = New System.Drawing.Point(160, 106)
        Me.ILabel72.Name = "ILabel72"
        Me.ILabel72.Size = New System.Drawing.Size(56, 14)
        Me.ILabel72.TabIndex = 477
        Me.ILabel72.Text = "Tuzemsko"
        '
        'ILabel73
        '
        Me.ILabel73.AutoSize = True
        Me.ILabel73.AutoTranslate = True
        Me.ILabel73.Location = New System.Drawing.Point(56, 130)
        Me.ILabel73.Name = "ILabel73"
        Me.ILabel73.Size = New System.Drawing.Size(76, 14)
        Me.ILabel73.TabIndex = 475
        Me.ILabel73.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoPOK
        '
        Me.txtCleneniTuzemskoPOK.AutoTranslate = True
        Me.txtCleneniTuzemskoPOK.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoPOK.MaxLength = 10
        Me.txtCleneniTuzemskoPOK.Name = "txtCleneniTuzemskoPOK"
        Me.txtCleneniTuzemskoPOK.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoPOK.TabIndex = 476
        '
        'ILabel74
        '
        Me.ILabel74.AutoSize = True
        Me.ILabel74.AutoTranslate = True
        Me.ILabel74.Location = New System.Drawing.Point(59, 28)
        Me.ILabel74.Name = "ILabel74"
        Me.ILabel74.Size = New System.Drawing.Size(74, 14)
        Me.ILabel74.TabIndex = 452
        Me.ILabel74.Text = "Předkontace :"
        '
        'txtPredkontacePOK
        '
        Me.txtPredkontacePOK.AutoTranslate = True
        Me.txtPredkontacePOK.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontacePOK.MaxLength = 10
        Me.txtPredkontacePOK.Name = "txtPredkontacePOK"
        Me.txtPredkontacePOK.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontacePOK.TabIndex = 453
        Me.txtPredkontacePOK.Text = "PP003"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.btnXsltSablonaPOK)
        Me.Panel8.Controls.Add(Me.ILabel59)
        Me.Panel8.Controls.Add(Me.BtnStornoPOK)
        Me.Panel8.Controls.Add(Me.BtnOKPOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(3, 297)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(507, 44)
        Me.Panel8.TabIndex = 480
        '
        'btnXsltSablonaPOK
        '
        Me.btnXsltSablonaPOK.AutoTranslate = True
        Me.btnXsltSablonaPOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXsltSablonaPOK.Location = New System.Drawing.Point(12, 9)
        Me.btnXsltSablonaPOK.Name = "btnXsltSablonaPOK"
        Me.btnXsltSablonaPOK.ShowOutline = False
        Me.btnXsltSablonaPOK.Size = New System.Drawing.Size(100, 25)
        Me.btnXsltSablonaPOK.TabIndex = 469
        Me.btnXsltSablonaPOK.Tag = ""
        Me.btnXsltSablonaPOK.Text = "XSLT šablona"
        '
        'ILabel59
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel59.Appearance = Appearance9
        Me.ILabel59.AutoTranslate = True
        Me.ILabel59.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel59.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel59.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel59.Location = New System.Drawing.Point(0, 0)
        Me.ILabel59.Name = "ILabel59"
        Me.ILabel59.Size = New System.Drawing.Size(507, 1)
        Me.ILabel59.TabIndex = 8
        Me.ILabel59.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel59.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStornoPOK
        '
        Me.BtnStornoPOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStornoPOK.AutoTranslate = True
        Me.BtnStornoPOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStornoPOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStornoPOK.Location = New System.Drawing.Point(425, 9)
        Me.BtnStornoPOK.Name = "BtnStornoPOK"
        Me.BtnStornoPOK.ShowOutline = False
        Me.BtnStornoPOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnStornoPOK.TabIndex = 34
        Me.BtnStornoPOK.Tag = ""
        Me.BtnStornoPOK.Text = "Zavřít"
        '
        'BtnOKPOK
        '
        Me.BtnOKPOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKPOK.AutoTranslate = True
        Me.BtnOKPOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKPOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKPOK.Location = New System.Drawing.Point(347, 9)
        Me.BtnOKPOK.Name = "BtnOKPOK"
        Me.BtnOKPOK.ShowOutline = False
        Me.BtnOKPOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKPOK.TabIndex = 33
        Me.BtnOKPOK.Tag = ""
        Me.BtnOKPOK.Text = "Uložit"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.IGroupBox14)
        Me.TabPage6.Controls.Add(Me.Panel5)
        Me.TabPage6.Controls.Add(Me.IGroupBox15)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(513, 344)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Dobropisy přijaté zahraniční"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'IGroupBox14
        '
        Me.IGroupBox14.AutoTranslate = True
        Me.IGroupBox14.Controls.Add(Me.ILabel43)
        Me.IGroupBox14.Controls.Add(Me.CboZoakrouh_CelkemPRDPZ)
        Me.IGroupBox14.Controls.Add(Me.ILabel42)
        Me.IGroupBox14.Controls.Add(Me.CboZoakrouh_Celkem_TypPRDPZ)
        Me.IGroupBox14.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox14.Name = "IGroupBox14"
        Me.IGroupBox14.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox14.TabIndex = 485
        Me.IGroupBox14.Tag = ""
        Me.IGroupBox14.Text = "Zaokrouhlování částek"
        '
        'ILabel43
        '
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Appearance90.TextHAlignAsString = "Right"
        Me.ILabel43.Appearance = Appearance90
        Me.ILabel43.AutoTranslate = True
        Me.ILabel43.Location = New System.Drawing.Point(4, 48)
        Me.ILabel43.Name = "ILabel43"
        Me.ILabel43.Size = New System.Drawing.Size(100, 18)
        Me.ILabel43.TabIndex = 221
        Me.ILabel43.Tag = ""
        Me.ILabel43.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemPRDPZ
        '
        Me.CboZoakrouh_CelkemPRDPZ.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemPRDPZ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemPRDPZ.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemPRDPZ.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemPRDPZ.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemPRDPZ.Name = "CboZoakrouh_CelkemPRDPZ"
        Me.CboZoakrouh_CelkemPRDPZ.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemPRDPZ.TabIndex = 218
        '
        'ILabel42
        '
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Appearance91.TextHAlignAsString = "Right"
        Me.ILabel42.Appearance = Appearance91
        Me.ILabel42.AutoTranslate = True
        Me.ILabel42.Location = New System.Drawing.Point(4, 27)
        Me.ILabel42.Name = "ILabel42"
        Me.ILabel42.Size = New System.Drawing.Size(100, 18)
        Me.ILabel42.TabIndex = 118
        Me.ILabel42.Tag = ""
        Me.ILabel42.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypPRDPZ
        '
        Me.CboZoakrouh_Celkem_TypPRDPZ.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypPRDPZ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypPRDPZ.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypPRDPZ.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypPRDPZ.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypPRDPZ.Name = "CboZoakrouh_Celkem_TypPRDPZ"
        Me.CboZoakrouh_Celkem_TypPRDPZ.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypPRDPZ.TabIndex = 220
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.IButton7)
        Me.Panel5.Controls.Add(Me.ILabel44)
        Me.Panel5.Controls.Add(Me.IButton4)
        Me.Panel5.Controls.Add(Me.BtnOKPRDPZ)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 297)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(507, 44)
        Me.Panel5.TabIndex = 483
        '
        'IButton7
        '
        Me.IButton7.AutoTranslate = True
        Me.IButton7.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.IButton7.Location = New System.Drawing.Point(9, 9)
        Me.IButton7.Name = "IButton7"
        Me.IButton7.ShowOutline = False
        Me.IButton7.Size = New System.Drawing.Size(100, 25)
        Me.IButton7.TabIndex = 469
        Me.IButton7.Tag = ""
        Me.IButton7.Text = "XSLT šablona"
        '
        'ILabel44
        '
        Appearance92.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance92.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance92.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel44.Appearance = Appearance92
        Me.ILabel44.AutoTranslate = True
        Me.ILabel44.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel44.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel44.Location = New System.Drawing.Point(0, 0)
        Me.ILabel44.Name = "ILabel44"
        Me.ILabel44.Size = New System.Drawing.Size(507, 1)
        Me.ILabel44.TabIndex = 8
        Me.ILabel44.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IButton4
        '
        Me.IButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IButton4.AutoTranslate = True
        Me.IButton4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.IButton4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.IButton4.Location = New System.Drawing.Point(425, 9)
        Me.IButton4.Name = "IButton4"
        Me.IButton4.ShowOutline = False
        Me.IButton4.Size = New System.Drawing.Size(72, 25)
        Me.IButton4.TabIndex = 34
        Me.IButton4.Tag = ""
        Me.IButton4.Text = "Zavřít"
        '
        'BtnOKPRDPZ
        '
        Me.BtnOKPRDPZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKPRDPZ.AutoTranslate = True
        Me.BtnOKPRDPZ.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKPRDPZ.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKPRDPZ.Location = New System.Drawing.Point(347, 9)
        Me.BtnOKPRDPZ.Name = "BtnOKPRDPZ"
        Me.BtnOKPRDPZ.ShowOutline = False
        Me.BtnOKPRDPZ.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKPRDPZ.TabIndex = 33
        Me.BtnOKPRDPZ.Tag = ""
        Me.BtnOKPRDPZ.Text = "Uložit"
        '
        'IGroupBox15
        '
        Me.IGroupBox15.AutoTranslate = True
        Me.IGroupBox15.Controls.Add(Me.ILabel46)
        Me.IGroupBox15.Controls.Add(Me.txtKonstSymPRDPZ)
        Me.IGroupBox15.Controls.Add(Me.ILabel47)
        Me.IGroupBox15.Controls.Add(Me.txtCleneniZahraniciPRDPZ)
        Me.IGroupBox15.Controls.Add(Me.ILabel48)
        Me.IGroupBox15.Controls.Add(Me.ILabel49)
        Me.IGroupBox15.Controls.Add(Me.txtCleneniTuzemskoPRDPZ)
        Me.IGroupBox15.Controls.Add(Me.ILabel50)
        Me.IGroupBox15.Controls.Add(Me.txtPredkontacePRDPZ)
        Me.IGroupBox15.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox15.Name = "IGroupBox15"
        Me.IGroupBox15.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox15.TabIndex = 482
        Me.IGroupBox15.Tag = ""
        Me.IGroupBox15.Text = "Nastaveni exportovaných konstant pro export přijatých zahraničních dobropisů do I" & _
            "S Money"
        '
        'ILabel46
        '
        Me.ILabel46.AutoSize = True
        Me.ILabel46.AutoTranslate = True
        Me.ILabel46.Location = New System.Drawing.Point(31, 55)
        Me.ILabel46.Name = "ILabel46"
        Me.ILabel46.Size = New System.Drawing.Size(103, 14)
        Me.ILabel46.TabIndex = 480
        Me.ILabel46.Text = "Konstantní symbol :"
        '
        'txtKonstSymPRDPZ
        '
        Me.txtKonstSymPRDPZ.AutoTranslate = True
        Me.txtKonstSymPRDPZ.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSymPRDPZ.MaxLength = 10
        Me.txtKonstSymPRDPZ.Name = "txtKonstSymPRDPZ"
        Me.txtKonstSymPRDPZ.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSymPRDPZ.TabIndex = 481
        '
        'ILabel47
        '
        Me.ILabel47.AutoSize = True
        Me.ILabel47.AutoTranslate = True
        Me.ILabel47.Location = New System.Drawing.Point(291, 106)
        Me.ILabel47.Name = "ILabel47"
        Me.ILabel47.Size = New System.Drawing.Size(51, 14)
        Me.ILabel47.TabIndex = 479
        Me.ILabel47.Text = "Zahraničí"
        '
        'txtCleneniZahraniciPRDPZ
        '
        Me.txtCleneniZahraniciPRDPZ.AutoTranslate = True
        Me.txtCleneniZahraniciPRDPZ.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciPRDPZ.MaxLength = 10
        Me.txtCleneniZahraniciPRDPZ.Name = "txtCleneniZahraniciPRDPZ"
        Me.txtCleneniZahraniciPRDPZ.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciPRDPZ.TabIndex = 478
        '
        'ILabel48
        '
        Me.ILabel48.AutoSize = True
        Me.ILabel48.AutoTranslate = True
        Me.ILabel48.Location = New System.Drawing.Point(160, 106)
        Me.ILabel48.Name = "ILabel48"
        Me.ILabel48.Size = New System.Drawing.Size(56, 14)
        Me.ILabel48.TabIndex = 477
        Me.ILabel48.Text = "Tuzemsko"
        '
        'ILabel49
        '
        Me.ILabel49.AutoSize = True
        Me.ILabel49.AutoTranslate = True
        Me.ILabel49.Location = New System.Drawing.Point(57, 130)
        Me.ILabel49.Name = "ILabel49"
        Me.ILabel49.Size = New System.Drawing.Size(76, 14)
        Me.ILabel49.TabIndex = 475
        Me.ILabel49.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoPRDPZ
        '
        Me.txtCleneniTuzemskoPRDPZ.AutoTranslate = True
        Me.txtCleneniTuzemskoPRDPZ.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoPRDPZ.MaxLength = 10
        Me.txtCleneniTuzemskoPRDPZ.Name = "txtCleneniTuzemskoPRDPZ"
        Me.txtCleneniTuzemskoPRDPZ.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoPRDPZ.TabIndex = 476
        '
        'ILabel50
        '
        Me.ILabel50.AutoSize = True
        Me.ILabel50.AutoTranslate = True
        Me.ILabel50.Location = New System.Drawing.Point(59, 28)
        Me.ILabel50.Name = "ILabel50"
        Me.ILabel50.Size = New System.Drawing.Size(74, 14)
        Me.ILabel50.TabIndex = 452
        Me.ILabel50.Text = "Předkontace :"
        '
        'txtPredkontacePRDPZ
        '
        Me.txtPredkontacePRDPZ.AutoTranslate = True
        Me.txtPredkontacePRDPZ.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontacePRDPZ.MaxLength = 10
        Me.txtPredkontacePRDPZ.Name = "txtPredkontacePRDPZ"
        Me.txtPredkontacePRDPZ.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontacePRDPZ.TabIndex = 453
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.IGroupBox11)
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.Controls.Add(Me.IGroupBox12)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(513, 344)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Dobropisy přijaté"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'IGroupBox11
        '
        Me.IGroupBox11.AutoTranslate = True
        Me.IGroupBox11.Controls.Add(Me.ILabel34)
        Me.IGroupBox11.Controls.Add(Me.CboZoakrouh_CelkemPRDP)
        Me.IGroupBox11.Controls.Add(Me.ILabel35)
        Me.IGroupBox11.Controls.Add(Me.CboZoakrouh_Celkem_TypPRDP)
        Me.IGroupBox11.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox11.Name = "IGroupBox11"
        Me.IGroupBox11.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox11.TabIndex = 481
        Me.IGroupBox11.Tag = ""
        Me.IGroupBox11.Text = "Zaokrouhlování částek"
        '
        'ILabel34
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Me.ILabel34.Appearance = Appearance10
        Me.ILabel34.AutoTranslate = True
        Me.ILabel34.Location = New System.Drawing.Point(4, 48)
        Me.ILabel34.Name = "ILabel34"
        Me.ILabel34.Size = New System.Drawing.Size(100, 18)
        Me.ILabel34.TabIndex = 221
        Me.ILabel34.Tag = ""
        Me.ILabel34.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemPRDP
        '
        Me.CboZoakrouh_CelkemPRDP.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemPRDP.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemPRDP.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemPRDP.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemPRDP.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemPRDP.Name = "CboZoakrouh_CelkemPRDP"
        Me.CboZoakrouh_CelkemPRDP.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemPRDP.TabIndex = 218
        '
        'ILabel35
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Right"
        Me.ILabel35.Appearance = Appearance11
        Me.ILabel35.AutoTranslate = True
        Me.ILabel35.Location = New System.Drawing.Point(4, 27)
        Me.ILabel35.Name = "ILabel35"
        Me.ILabel35.Size = New System.Drawing.Size(100, 18)
        Me.ILabel35.TabIndex = 118
        Me.ILabel35.Tag = ""
        Me.ILabel35.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypPRDP
        '
        Me.CboZoakrouh_Celkem_TypPRDP.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypPRDP.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypPRDP.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypPRDP.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypPRDP.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypPRDP.Name = "CboZoakrouh_Celkem_TypPRDP"
        Me.CboZoakrouh_Celkem_TypPRDP.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypPRDP.TabIndex = 220
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnXsltSablonaDPP)
        Me.Panel4.Controls.Add(Me.ILabel36)
        Me.Panel4.Controls.Add(Me.BtnStornoPRDP)
        Me.Panel4.Controls.Add(Me.BtnOKPRDP)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 300)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(513, 44)
        Me.Panel4.TabIndex = 479
        '
        'btnXsltSablonaDPP
        '
        Me.btnXsltSablonaDPP.AutoTranslate = True
        Me.btnXsltSablonaDPP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXsltSablonaDPP.Location = New System.Drawing.Point(12, 9)
        Me.btnXsltSablonaDPP.Name = "btnXsltSablonaDPP"
        Me.btnXsltSablonaDPP.ShowOutline = False
        Me.btnXsltSablonaDPP.Size = New System.Drawing.Size(100, 25)
        Me.btnXsltSablonaDPP.TabIndex = 469
        Me.btnXsltSablonaDPP.Tag = ""
        Me.btnXsltSablonaDPP.Text = "XSLT šablona"
        '
        'ILabel36
        '
        Appearance73.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance73.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance73.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel36.Appearance = Appearance73
        Me.ILabel36.AutoTranslate = True
        Me.ILabel36.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel36.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel36.Location = New System.Drawing.Point(0, 0)
        Me.ILabel36.Name = "ILabel36"
        Me.ILabel36.Size = New System.Drawing.Size(513, 1)
        Me.ILabel36.TabIndex = 8
        Me.ILabel36.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStornoPRDP
        '
        Me.BtnStornoPRDP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStornoPRDP.AutoTranslate = True
        Me.BtnStornoPRDP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStornoPRDP.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStornoPRDP.Location = New System.Drawing.Point(431, 9)
        Me.BtnStornoPRDP.Name = "BtnStornoPRDP"
        Me.BtnStornoPRDP.ShowOutline = False
        Me.BtnStornoPRDP.Size = New System.Drawing.Size(72, 25)
        Me.BtnStornoPRDP.TabIndex = 34
        Me.BtnStornoPRDP.Tag = ""
        Me.BtnStornoPRDP.Text = "Zavřít"
        '
        'BtnOKPRDP
        '
        Me.BtnOKPRDP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKPRDP.AutoTranslate = True
        Me.BtnOKPRDP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKPRDP.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKPRDP.Location = New System.Drawing.Point(353, 9)
        Me.BtnOKPRDP.Name = "BtnOKPRDP"
        Me.BtnOKPRDP.ShowOutline = False
        Me.BtnOKPRDP.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKPRDP.TabIndex = 33
        Me.BtnOKPRDP.Tag = ""
        Me.BtnOKPRDP.Text = "Uložit"
        '
        'IGroupBox12
        '
        Me.IGroupBox12.AutoTranslate = True
        Me.IGroupBox12.Controls.Add(Me.ILabel38)
        Me.IGroupBox12.Controls.Add(Me.txtKonstSymPRDP)
        Me.IGroupBox12.Controls.Add(Me.ILabel39)
        Me.IGroupBox12.Controls.Add(Me.txtCleneniZahraniciPRDP)
        Me.IGroupBox12.Controls.Add(Me.ILabel40)
        Me.IGroupBox12.Controls.Add(Me.ILabel41)
        Me.IGroupBox12.Controls.Add(Me.txtCleneniTuzemskoPRDP)
        Me.IGroupBox12.Controls.Add(Me.ILabel33)
        Me.IGroupBox12.Controls.Add(Me.txtPredkontacePRDP)
        Me.IGroupBox12.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox12.Name = "IGroupBox12"
        Me.IGroupBox12.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox12.TabIndex = 478
        Me.IGroupBox12.Tag = ""
        Me.IGroupBox12.Text = "Nastaveni exportovaných konstant pro export přijatých dobropisů do IS Money"
        '
        'ILabel38
        '
        Me.ILabel38.AutoSize = True
        Me.ILabel38.AutoTranslate = True
        Me.ILabel38.Location = New System.Drawing.Point(31, 55)
        Me.ILabel38.Name = "ILabel38"
        Me.ILabel38.Size = New System.Drawing.Size(103, 14)
        Me.ILabel38.TabIndex = 480
        Me.ILabel38.Text = "Konstantní symbol :"
        '
        'txtKonstSymPRDP
        '
        Me.txtKonstSymPRDP.AutoTranslate = True
        Me.txtKonstSymPRDP.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSymPRDP.MaxLength = 10
        Me.txtKonstSymPRDP.Name = "txtKonstSymPRDP"
        Me.txtKonstSymPRDP.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSymPRDP.TabIndex = 481
        Me.txtKonstSymPRDP.Text = "0008"
        '
        'ILabel39
        '
        Me.ILabel39.AutoSize = True
        Me.ILabel39.AutoTranslate = True
        Me.ILabel39.Location = New System.Drawing.Point(291, 106)
        Me.ILabel39.Name = "ILabel39"
        Me.ILabel39.Size = New System.Drawing.Size(51, 14)
        Me.ILabel39.TabIndex = 479
        Me.ILabel39.Text = "Zahraničí"
        '
        'txtCleneniZahraniciPRDP
        '
        Me.txtCleneniZahraniciPRDP.AutoTranslate = True
        Me.txtCleneniZahraniciPRDP.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciPRDP.MaxLength = 10
        Me.txtCleneniZahraniciPRDP.Name = "txtCleneniZahraniciPRDP"
        Me.txtCleneniZahraniciPRDP.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciPRDP.TabIndex = 478
        '
        'ILabel40
        '
        Me.ILabel40.AutoSize = True
        Me.ILabel40.AutoTranslate = True
        Me.ILabel40.Location = New System.Drawing.Point(160, 106)
        Me.ILabel40.Name = "ILabel40"
        Me.ILabel40.Size = New System.Drawing.Size(56, 14)
        Me.ILabel40.TabIndex = 477
        Me.ILabel40.Text = "Tuzemsko"
        '
        'ILabel41
        '
        Me.ILabel41.AutoSize = True
        Me.ILabel41.AutoTranslate = True
        Me.ILabel41.Location = New System.Drawing.Point(57, 130)
        Me.ILabel41.Name = "ILabel41"
        Me.ILabel41.Size = New System.Drawing.Size(76, 14)
        Me.ILabel41.TabIndex = 475
        Me.ILabel41.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoPRDP
        '
        Me.txtCleneniTuzemskoPRDP.AutoTranslate = True
        Me.txtCleneniTuzemskoPRDP.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoPRDP.MaxLength = 10
        Me.txtCleneniTuzemskoPRDP.Name = "txtCleneniTuzemskoPRDP"
        Me.txtCleneniTuzemskoPRDP.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoPRDP.TabIndex = 476
        '
        'ILabel33
        '
        Me.ILabel33.AutoSize = True
        Me.ILabel33.AutoTranslate = True
        Me.ILabel33.Location = New System.Drawing.Point(59, 28)
        Me.ILabel33.Name = "ILabel33"
        Me.ILabel33.Size = New System.Drawing.Size(74, 14)
        Me.ILabel33.TabIndex = 452
        Me.ILabel33.Text = "Předkontace :"
        '
        'txtPredkontacePRDP
        '
        Me.txtPredkontacePRDP.AutoTranslate = True
        Me.txtPredkontacePRDP.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontacePRDP.MaxLength = 10
        Me.txtPredkontacePRDP.Name = "txtPredkontacePRDP"
        Me.txtPredkontacePRDP.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontacePRDP.TabIndex = 453
        Me.txtPredkontacePRDP.Text = "PF007"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.IGroupBox8)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.IGroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(513, 344)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Faktury přijaté zahraniční"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'IGroupBox8
        '
        Me.IGroupBox8.AutoTranslate = True
        Me.IGroupBox8.Controls.Add(Me.ILabel25)
        Me.IGroupBox8.Controls.Add(Me.CboZoakrouh_CelkemPRZA)
        Me.IGroupBox8.Controls.Add(Me.ILabel26)
        Me.IGroupBox8.Controls.Add(Me.CboZoakrouh_Celkem_TypPRZA)
        Me.IGroupBox8.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox8.Name = "IGroupBox8"
        Me.IGroupBox8.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox8.TabIndex = 481
        Me.IGroupBox8.Tag = ""
        Me.IGroupBox8.Text = "Zaokrouhlování částek"
        '
        'ILabel25
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Me.ILabel25.Appearance = Appearance12
        Me.ILabel25.AutoTranslate = True
        Me.ILabel25.Location = New System.Drawing.Point(4, 48)
        Me.ILabel25.Name = "ILabel25"
        Me.ILabel25.Size = New System.Drawing.Size(100, 18)
        Me.ILabel25.TabIndex = 221
        Me.ILabel25.Tag = ""
        Me.ILabel25.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemPRZA
        '
        Me.CboZoakrouh_CelkemPRZA.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemPRZA.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemPRZA.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemPRZA.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemPRZA.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemPRZA.Name = "CboZoakrouh_CelkemPRZA"
        Me.CboZoakrouh_CelkemPRZA.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemPRZA.TabIndex = 218
        '
        'ILabel26
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.TextHAlignAsString = "Right"
        Me.ILabel26.Appearance = Appearance93
        Me.ILabel26.AutoTranslate = True
        Me.ILabel26.Location = New System.Drawing.Point(4, 27)
        Me.ILabel26.Name = "ILabel26"
        Me.ILabel26.Size = New System.Drawing.Size(100, 18)
        Me.ILabel26.TabIndex = 118
        Me.ILabel26.Tag = ""
        Me.ILabel26.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypPRZA
        '
        Me.CboZoakrouh_Celkem_TypPRZA.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypPRZA.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypPRZA.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypPRZA.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypPRZA.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypPRZA.Name = "CboZoakrouh_Celkem_TypPRZA"
        Me.CboZoakrouh_Celkem_TypPRZA.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypPRZA.TabIndex = 220
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.IButton5)
        Me.Panel3.Controls.Add(Me.ILabel27)
        Me.Panel3.Controls.Add(Me.BtnStornoPRZA)
        Me.Panel3.Controls.Add(Me.BtnOKPRZA)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 300)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(513, 44)
        Me.Panel3.TabIndex = 479
        '
        'IButton5
        '
        Me.IButton5.AutoTranslate = True
        Me.IButton5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.IButton5.Location = New System.Drawing.Point(12, 9)
        Me.IButton5.Name = "IButton5"
        Me.IButton5.ShowOutline = False
        Me.IButton5.Size = New System.Drawing.Size(100, 25)
        Me.IButton5.TabIndex = 469
        Me.IButton5.Tag = ""
        Me.IButton5.Text = "XSLT šablona"
        '
        'ILabel27
        '
        Appearance94.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance94.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance94.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel27.Appearance = Appearance94
        Me.ILabel27.AutoTranslate = True
        Me.ILabel27.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel27.Location = New System.Drawing.Point(0, 0)
        Me.ILabel27.Name = "ILabel27"
        Me.ILabel27.Size = New System.Drawing.Size(513, 1)
        Me.ILabel27.TabIndex = 8
        Me.ILabel27.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStornoPRZA
        '
        Me.BtnStornoPRZA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStornoPRZA.AutoTranslate = True
        Me.BtnStornoPRZA.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStornoPRZA.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStornoPRZA.Location = New System.Drawing.Point(431, 9)
        Me.BtnStornoPRZA.Name = "BtnStornoPRZA"
        Me.BtnStornoPRZA.ShowOutline = False
        Me.BtnStornoPRZA.Size = New System.Drawing.Size(72, 25)
        Me.BtnStornoPRZA.TabIndex = 34
        Me.BtnStornoPRZA.Tag = ""
        Me.BtnStornoPRZA.Text = "Zavřít"
        '
        'BtnOKPRZA
        '
        Me.BtnOKPRZA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKPRZA.AutoTranslate = True
        Me.BtnOKPRZA.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKPRZA.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKPRZA.Location = New System.Drawing.Point(353, 9)
        Me.BtnOKPRZA.Name = "BtnOKPRZA"
        Me.BtnOKPRZA.ShowOutline = False
        Me.BtnOKPRZA.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKPRZA.TabIndex = 33
        Me.BtnOKPRZA.Tag = ""
        Me.BtnOKPRZA.Text = "Uložit"
        '
        'IGroupBox9
        '
        Me.IGroupBox9.AutoTranslate = True
        Me.IGroupBox9.Controls.Add(Me.ILabel29)
        Me.IGroupBox9.Controls.Add(Me.txtKonstSymPRZA)
        Me.IGroupBox9.Controls.Add(Me.ILabel30)
        Me.IGroupBox9.Controls.Add(Me.txtCleneniZahraniciPRZA)
        Me.IGroupBox9.Controls.Add(Me.ILabel31)
        Me.IGroupBox9.Controls.Add(Me.ILabel32)
        Me.IGroupBox9.Controls.Add(Me.txtCleneniTuzemskoPRZA)
        Me.IGroupBox9.Controls.Add(Me.ILabel24)
        Me.IGroupBox9.Controls.Add(Me.txtPredkontacePRZA)
        Me.IGroupBox9.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox9.Name = "IGroupBox9"
        Me.IGroupBox9.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox9.TabIndex = 478
        Me.IGroupBox9.Tag = ""
        Me.IGroupBox9.Text = "Nastaveni exportovaných konstant pro export přijatých zahraničních faktur do IS M" & _
            "oney"
        '
        'ILabel29
        '
        Me.ILabel29.AutoSize = True
        Me.ILabel29.AutoTranslate = True
        Me.ILabel29.Location = New System.Drawing.Point(31, 55)
        Me.ILabel29.Name = "ILabel29"
        Me.ILabel29.Size = New System.Drawing.Size(103, 14)
        Me.ILabel29.TabIndex = 480
        Me.ILabel29.Text = "Konstantní symbol :"
        '
        'txtKonstSymPRZA
        '
        Me.txtKonstSymPRZA.AutoTranslate = True
        Me.txtKonstSymPRZA.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSymPRZA.MaxLength = 10
        Me.txtKonstSymPRZA.Name = "txtKonstSymPRZA"
        Me.txtKonstSymPRZA.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSymPRZA.TabIndex = 481
        '
        'ILabel30
        '
        Me.ILabel30.AutoSize = True
        Me.ILabel30.AutoTranslate = True
        Me.ILabel30.Location = New System.Drawing.Point(291, 106)
        Me.ILabel30.Name = "ILabel30"
        Me.ILabel30.Size = New System.Drawing.Size(51, 14)
        Me.ILabel30.TabIndex = 479
        Me.ILabel30.Text = "Zahraničí"
        '
        'txtCleneniZahraniciPRZA
        '
        Me.txtCleneniZahraniciPRZA.AutoTranslate = True
        Me.txtCleneniZahraniciPRZA.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciPRZA.MaxLength = 10
        Me.txtCleneniZahraniciPRZA.Name = "txtCleneniZahraniciPRZA"
        Me.txtCleneniZahraniciPRZA.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciPRZA.TabIndex = 478
        '
        'ILabel31
        '
        Me.ILabel31.AutoSize = True
        Me.ILabel31.AutoTranslate = True
        Me.ILabel31.Location = New System.Drawing.Point(160, 106)
        Me.ILabel31.Name = "ILabel31"
        Me.ILabel31.Size = New System.Drawing.Size(56, 14)
        Me.ILabel31.TabIndex = 477
        Me.ILabel31.Text = "Tuzemsko"
        '
        'ILabel32
        '
        Me.ILabel32.AutoSize = True
        Me.ILabel32.AutoTranslate = True
        Me.ILabel32.Location = New System.Drawing.Point(57, 130)
        Me.ILabel32.Name = "ILabel32"
        Me.ILabel32.Size = New System.Drawing.Size(76, 14)
        Me.ILabel32.TabIndex = 475
        Me.ILabel32.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoPRZA
        '
        Me.txtCleneniTuzemskoPRZA.AutoTranslate = True
        Me.txtCleneniTuzemskoPRZA.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoPRZA.MaxLength = 10
        Me.txtCleneniTuzemskoPRZA.Name = "txtCleneniTuzemskoPRZA"
        Me.txtCleneniTuzemskoPRZA.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoPRZA.TabIndex = 476
        '
        'ILabel24
        '
        Me.ILabel24.AutoSize = True
        Me.ILabel24.AutoTranslate = True
        Me.ILabel24.Location = New System.Drawing.Point(59, 28)
        Me.ILabel24.Name = "ILabel24"
        Me.ILabel24.Size = New System.Drawing.Size(74, 14)
        Me.ILabel24.TabIndex = 452
        Me.ILabel24.Text = "Předkontace :"
        '
        'txtPredkontacePRZA
        '
        Me.txtPredkontacePRZA.AutoTranslate = True
        Me.txtPredkontacePRZA.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontacePRZA.MaxLength = 10
        Me.txtPredkontacePRZA.Name = "txtPredkontacePRZA"
        Me.txtPredkontacePRZA.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontacePRZA.TabIndex = 453
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.IGroupBox5)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.IGroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(513, 344)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Faktury přijaté"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'IGroupBox5
        '
        Me.IGroupBox5.AutoTranslate = True
        Me.IGroupBox5.Controls.Add(Me.ILabel16)
        Me.IGroupBox5.Controls.Add(Me.CboZoakrouh_CelkemPR)
        Me.IGroupBox5.Controls.Add(Me.ILabel17)
        Me.IGroupBox5.Controls.Add(Me.CboZoakrouh_Celkem_TypPR)
        Me.IGroupBox5.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox5.Name = "IGroupBox5"
        Me.IGroupBox5.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox5.TabIndex = 481
        Me.IGroupBox5.Tag = ""
        Me.IGroupBox5.Text = "Zaokrouhlování částek"
        '
        'ILabel16
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.ILabel16.Appearance = Appearance2
        Me.ILabel16.AutoTranslate = True
        Me.ILabel16.Location = New System.Drawing.Point(4, 48)
        Me.ILabel16.Name = "ILabel16"
        Me.ILabel16.Size = New System.Drawing.Size(100, 18)
        Me.ILabel16.TabIndex = 221
        Me.ILabel16.Tag = ""
        Me.ILabel16.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemPR
        '
        Me.CboZoakrouh_CelkemPR.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemPR.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemPR.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemPR.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemPR.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemPR.Name = "CboZoakrouh_CelkemPR"
        Me.CboZoakrouh_CelkemPR.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemPR.TabIndex = 218
        '
        'ILabel17
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Me.ILabel17.Appearance = Appearance3
        Me.ILabel17.AutoTranslate = True
        Me.ILabel17.Location = New System.Drawing.Point(4, 27)
        Me.ILabel17.Name = "ILabel17"
        Me.ILabel17.Size = New System.Drawing.Size(100, 18)
        Me.ILabel17.TabIndex = 118
        Me.ILabel17.Tag = ""
        Me.ILabel17.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypPR
        '
        Me.CboZoakrouh_Celkem_TypPR.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypPR.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypPR.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypPR.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypPR.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypPR.Name = "CboZoakrouh_Celkem_TypPR"
        Me.CboZoakrouh_Celkem_TypPR.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypPR.TabIndex = 220
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnXsltSablonaFP)
        Me.Panel2.Controls.Add(Me.ILabel18)
        Me.Panel2.Controls.Add(Me.BtnStornoPR)
        Me.Panel2.Controls.Add(Me.BtnOKPR)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 297)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(507, 44)
        Me.Panel2.TabIndex = 479
        '
        'btnXsltSablonaFP
        '
        Me.btnXsltSablonaFP.AutoTranslate = True
        Me.btnXsltSablonaFP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXsltSablonaFP.Location = New System.Drawing.Point(9, 9)
        Me.btnXsltSablonaFP.Name = "btnXsltSablonaFP"
        Me.btnXsltSablonaFP.ShowOutline = False
        Me.btnXsltSablonaFP.Size = New System.Drawing.Size(100, 25)
        Me.btnXsltSablonaFP.TabIndex = 469
        Me.btnXsltSablonaFP.Tag = ""
        Me.btnXsltSablonaFP.Text = "XSLT šablona"
        '
        'ILabel18
        '
        Appearance95.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance95.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance95.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel18.Appearance = Appearance95
        Me.ILabel18.AutoTranslate = True
        Me.ILabel18.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel18.Location = New System.Drawing.Point(0, 0)
        Me.ILabel18.Name = "ILabel18"
        Me.ILabel18.Size = New System.Drawing.Size(507, 1)
        Me.ILabel18.TabIndex = 8
        Me.ILabel18.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStornoPR
        '
        Me.BtnStornoPR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStornoPR.AutoTranslate = True
        Me.BtnStornoPR.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStornoPR.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStornoPR.Location = New System.Drawing.Point(425, 9)
        Me.BtnStornoPR.Name = "BtnStornoPR"
        Me.BtnStornoPR.ShowOutline = False
        Me.BtnStornoPR.Size = New System.Drawing.Size(72, 25)
        Me.BtnStornoPR.TabIndex = 34
        Me.BtnStornoPR.Tag = ""
        Me.BtnStornoPR.Text = "Zavřít"
        '
        'BtnOKPR
        '
        Me.BtnOKPR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKPR.AutoTranslate = True
        Me.BtnOKPR.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKPR.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKPR.Location = New System.Drawing.Point(347, 9)
        Me.BtnOKPR.Name = "BtnOKPR"
        Me.BtnOKPR.ShowOutline = False
        Me.BtnOKPR.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKPR.TabIndex = 33
        Me.BtnOKPR.Tag = ""
        Me.BtnOKPR.Text = "Uložit"
        '
        'IGroupBox6
        '
        Me.IGroupBox6.AutoTranslate = True
        Me.IGroupBox6.Controls.Add(Me.ILabel20)
        Me.IGroupBox6.Controls.Add(Me.txtKonstSymPR)
        Me.IGroupBox6.Controls.Add(Me.ILabel21)
        Me.IGroupBox6.Controls.Add(Me.txtCleneniZahraniciPR)
        Me.IGroupBox6.Controls.Add(Me.ILabel22)
        Me.IGroupBox6.Controls.Add(Me.ILabel23)
        Me.IGroupBox6.Controls.Add(Me.txtCleneniTuzemskoPR)
        Me.IGroupBox6.Controls.Add(Me.ILabel15)
        Me.IGroupBox6.Controls.Add(Me.txtPredkontacePR)
        Me.IGroupBox6.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox6.Name = "IGroupBox6"
        Me.IGroupBox6.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox6.TabIndex = 478
        Me.IGroupBox6.Tag = ""
        Me.IGroupBox6.Text = "Nastaveni exportovaných konstant pro export přijatých faktur do IS Money"
        '
        'ILabel20
        '
        Me.ILabel20.AutoSize = True
        Me.ILabel20.AutoTranslate = True
        Me.ILabel20.Location = New System.Drawing.Point(31, 55)
        Me.ILabel20.Name = "ILabel20"
        Me.ILabel20.Size = New System.Drawing.Size(103, 14)
        Me.ILabel20.TabIndex = 480
        Me.ILabel20.Text = "Konstantní symbol :"
        '
        'txtKonstSymPR
        '
        Me.txtKonstSymPR.AutoTranslate = True
        Me.txtKonstSymPR.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSymPR.MaxLength = 10
        Me.txtKonstSymPR.Name = "txtKonstSymPR"
        Me.txtKonstSymPR.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSymPR.TabIndex = 481
        Me.txtKonstSymPR.Text = "0008"
        '
        'ILabel21
        '
        Me.ILabel21.AutoSize = True
        Me.ILabel21.AutoTranslate = True
        Me.ILabel21.Location = New System.Drawing.Point(291, 106)
        Me.ILabel21.Name = "ILabel21"
        Me.ILabel21.Size = New System.Drawing.Size(51, 14)
        Me.ILabel21.TabIndex = 479
        Me.ILabel21.Text = "Zahraničí"
        '
        'txtCleneniZahraniciPR
        '
        Me.txtCleneniZahraniciPR.AutoTranslate = True
        Me.txtCleneniZahraniciPR.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciPR.MaxLength = 10
        Me.txtCleneniZahraniciPR.Name = "txtCleneniZahraniciPR"
        Me.txtCleneniZahraniciPR.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciPR.TabIndex = 478
        '
        'ILabel22
        '
        Me.ILabel22.AutoSize = True
        Me.ILabel22.AutoTranslate = True
        Me.ILabel22.Location = New System.Drawing.Point(160, 106)
        Me.ILabel22.Name = "ILabel22"
        Me.ILabel22.Size = New System.Drawing.Size(56, 14)
        Me.ILabel22.TabIndex = 477
        Me.ILabel22.Text = "Tuzemsko"
        '
        'ILabel23
        '
        Me.ILabel23.AutoSize = True
        Me.ILabel23.AutoTranslate = True
        Me.ILabel23.Location = New System.Drawing.Point(57, 130)
        Me.ILabel23.Name = "ILabel23"
        Me.ILabel23.Size = New System.Drawing.Size(76, 14)
        Me.ILabel23.TabIndex = 475
        Me.ILabel23.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoPR
        '
        Me.txtCleneniTuzemskoPR.AutoTranslate = True
        Me.txtCleneniTuzemskoPR.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoPR.MaxLength = 10
        Me.txtCleneniTuzemskoPR.Name = "txtCleneniTuzemskoPR"
        Me.txtCleneniTuzemskoPR.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoPR.TabIndex = 476
        '
        'ILabel15
        '
        Me.ILabel15.AutoSize = True
        Me.ILabel15.AutoTranslate = True
        Me.ILabel15.Location = New System.Drawing.Point(59, 28)
        Me.ILabel15.Name = "ILabel15"
        Me.ILabel15.Size = New System.Drawing.Size(74, 14)
        Me.ILabel15.TabIndex = 452
        Me.ILabel15.Text = "Předkontace :"
        '
        'txtPredkontacePR
        '
        Me.txtPredkontacePR.AutoTranslate = True
        Me.txtPredkontacePR.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontacePR.MaxLength = 10
        Me.txtPredkontacePR.Name = "txtPredkontacePR"
        Me.txtPredkontacePR.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontacePR.TabIndex = 453
        Me.txtPredkontacePR.Text = "PF007"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.IGroupBox2)
        Me.TabPage2.Controls.Add(Me.IGroupBox3)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(513, 344)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dobropisy"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'IGroupBox2
        '
        Me.IGroupBox2.AutoTranslate = True
        Me.IGroupBox2.Controls.Add(Me.ILabel7)
        Me.IGroupBox2.Controls.Add(Me.txtKonstSymDP)
        Me.IGroupBox2.Controls.Add(Me.ILabel8)
        Me.IGroupBox2.Controls.Add(Me.txtCleneniZahraniciDP)
        Me.IGroupBox2.Controls.Add(Me.ILabel9)
        Me.IGroupBox2.Controls.Add(Me.ILabel10)
        Me.IGroupBox2.Controls.Add(Me.txtCleneniTuzemskoDP)
        Me.IGroupBox2.Controls.Add(Me.ILabel11)
        Me.IGroupBox2.Controls.Add(Me.txtPredkontaceDP)
        Me.IGroupBox2.Location = New System.Drawing.Point(12, 6)
        Me.IGroupBox2.Name = "IGroupBox2"
        Me.IGroupBox2.Size = New System.Drawing.Size(485, 190)
        Me.IGroupBox2.TabIndex = 478
        Me.IGroupBox2.Tag = ""
        Me.IGroupBox2.Text = "Nastaveni exportovaných konstant pro export dobropisu do IS Money"
        '
        'ILabel7
        '
        Me.ILabel7.AutoSize = True
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(31, 55)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(103, 14)
        Me.ILabel7.TabIndex = 480
        Me.ILabel7.Text = "Konstantní symbol :"
        '
        'txtKonstSymDP
        '
        Me.txtKonstSymDP.AutoTranslate = True
        Me.txtKonstSymDP.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSymDP.MaxLength = 10
        Me.txtKonstSymDP.Name = "txtKonstSymDP"
        Me.txtKonstSymDP.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSymDP.TabIndex = 481
        Me.txtKonstSymDP.Text = "0008"
        '
        'ILabel8
        '
        Me.ILabel8.AutoSize = True
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(291, 106)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(51, 14)
        Me.ILabel8.TabIndex = 479
        Me.ILabel8.Text = "Zahraničí"
        '
        'txtCleneniZahraniciDP
        '
        Me.txtCleneniZahraniciDP.AutoTranslate = True
        Me.txtCleneniZahraniciDP.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahraniciDP.MaxLength = 10
        Me.txtCleneniZahraniciDP.Name = "txtCleneniZahraniciDP"
        Me.txtCleneniZahraniciDP.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahraniciDP.TabIndex = 478
        '
        'ILabel9
        '
        Me.ILabel9.AutoSize = True
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(160, 106)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(56, 14)
        Me.ILabel9.TabIndex = 477
        Me.ILabel9.Text = "Tuzemsko"
        '
        'ILabel10
        '
        Me.ILabel10.AutoSize = True
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(57, 130)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(76, 14)
        Me.ILabel10.TabIndex = 475
        Me.ILabel10.Text = "Členění DPH :"
        '
        'txtCleneniTuzemskoDP
        '
        Me.txtCleneniTuzemskoDP.AutoTranslate = True
        Me.txtCleneniTuzemskoDP.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemskoDP.MaxLength = 10
        Me.txtCleneniTuzemskoDP.Name = "txtCleneniTuzemskoDP"
        Me.txtCleneniTuzemskoDP.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemskoDP.TabIndex = 476
        '
        'ILabel11
        '
        Me.ILabel11.AutoSize = True
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(59, 28)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(74, 14)
        Me.ILabel11.TabIndex = 452
        Me.ILabel11.Text = "Předkontace :"
        '
        'txtPredkontaceDP
        '
        Me.txtPredkontaceDP.AutoTranslate = True
        Me.txtPredkontaceDP.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontaceDP.MaxLength = 10
        Me.txtPredkontaceDP.Name = "txtPredkontaceDP"
        Me.txtPredkontaceDP.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontaceDP.TabIndex = 453
        Me.txtPredkontaceDP.Text = "FV001"
        '
        'IGroupBox3
        '
        Me.IGroupBox3.AutoTranslate = True
        Me.IGroupBox3.Controls.Add(Me.ILabel12)
        Me.IGroupBox3.Controls.Add(Me.CboZoakrouh_CelkemDP)
        Me.IGroupBox3.Controls.Add(Me.ILabel13)
        Me.IGroupBox3.Controls.Add(Me.CboZoakrouh_Celkem_TypDP)
        Me.IGroupBox3.Location = New System.Drawing.Point(12, 202)
        Me.IGroupBox3.Name = "IGroupBox3"
        Me.IGroupBox3.Size = New System.Drawing.Size(485, 84)
        Me.IGroupBox3.TabIndex = 481
        Me.IGroupBox3.Tag = ""
        Me.IGroupBox3.Text = "Zaokrouhlování částek"
        '
        'ILabel12
        '
        Appearance96.BackColor = System.Drawing.Color.Transparent
        Appearance96.TextHAlignAsString = "Right"
        Me.ILabel12.Appearance = Appearance96
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.Location = New System.Drawing.Point(4, 48)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(100, 18)
        Me.ILabel12.TabIndex = 221
        Me.ILabel12.Tag = ""
        Me.ILabel12.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_CelkemDP
        '
        Me.CboZoakrouh_CelkemDP.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_CelkemDP.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_CelkemDP.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_CelkemDP.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_CelkemDP.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_CelkemDP.Name = "CboZoakrouh_CelkemDP"
        Me.CboZoakrouh_CelkemDP.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_CelkemDP.TabIndex = 218
        '
        'ILabel13
        '
        Appearance97.BackColor = System.Drawing.Color.Transparent
        Appearance97.TextHAlignAsString = "Right"
        Me.ILabel13.Appearance = Appearance97
        Me.ILabel13.AutoTranslate = True
        Me.ILabel13.Location = New System.Drawing.Point(4, 27)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Size = New System.Drawing.Size(100, 18)
        Me.ILabel13.TabIndex = 118
        Me.ILabel13.Tag = ""
        Me.ILabel13.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_TypDP
        '
        Me.CboZoakrouh_Celkem_TypDP.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_TypDP.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_TypDP.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_TypDP.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_TypDP.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_TypDP.Name = "CboZoakrouh_Celkem_TypDP"
        Me.CboZoakrouh_Celkem_TypDP.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_TypDP.TabIndex = 220
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnXsltSablonaDP)
        Me.Panel1.Controls.Add(Me.ILabel14)
        Me.Panel1.Controls.Add(Me.IButton2)
        Me.Panel1.Controls.Add(Me.BtnOKDP)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(507, 44)
        Me.Panel1.TabIndex = 479
        '
        'btnXsltSablonaDP
        '
        Me.btnXsltSablonaDP.AutoTranslate = True
        Me.btnXsltSablonaDP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXsltSablonaDP.Location = New System.Drawing.Point(9, 9)
        Me.btnXsltSablonaDP.Name = "btnXsltSablonaDP"
        Me.btnXsltSablonaDP.ShowOutline = False
        Me.btnXsltSablonaDP.Size = New System.Drawing.Size(100, 25)
        Me.btnXsltSablonaDP.TabIndex = 469
        Me.btnXsltSablonaDP.Tag = ""
        Me.btnXsltSablonaDP.Text = "XSLT šablona"
        '
        'ILabel14
        '
        Appearance98.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance98.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance98.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.ILabel14.Appearance = Appearance98
        Me.ILabel14.AutoTranslate = True
        Me.ILabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel14.Location = New System.Drawing.Point(0, 0)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Size = New System.Drawing.Size(507, 1)
        Me.ILabel14.TabIndex = 8
        Me.ILabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IButton2
        '
        Me.IButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IButton2.AutoTranslate = True
        Me.IButton2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.IButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.IButton2.Location = New System.Drawing.Point(425, 9)
        Me.IButton2.Name = "IButton2"
        Me.IButton2.ShowOutline = False
        Me.IButton2.Size = New System.Drawing.Size(72, 25)
        Me.IButton2.TabIndex = 34
        Me.IButton2.Tag = ""
        Me.IButton2.Text = "Zavřít"
        '
        'BtnOKDP
        '
        Me.BtnOKDP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKDP.AutoTranslate = True
        Me.BtnOKDP.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKDP.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKDP.Location = New System.Drawing.Point(347, 9)
        Me.BtnOKDP.Name = "BtnOKDP"
        Me.BtnOKDP.ShowOutline = False
        Me.BtnOKDP.Size = New System.Drawing.Size(72, 25)
        Me.BtnOKDP.TabIndex = 33
        Me.BtnOKDP.Tag = ""
        Me.BtnOKDP.Text = "Uložit"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraGroupBox1)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.UltraGroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(513, 344)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Faktury"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.CboZoakrouh_Celkem)
        Me.UltraGroupBox1.Controls.Add(Me.Label27)
        Me.UltraGroupBox1.Controls.Add(Me.CboZoakrouh_Celkem_Typ)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 202)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(488, 84)
        Me.UltraGroupBox1.TabIndex = 477
        Me.UltraGroupBox1.Tag = ""
        Me.UltraGroupBox1.Text = "Zaokrouhlování částek"
        '
        'UltraLabel2
        '
        Appearance99.BackColor = System.Drawing.Color.Transparent
        Appearance99.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance99
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(4, 48)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 18)
        Me.UltraLabel2.TabIndex = 221
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Typ zaokrouhlení :"
        '
        'CboZoakrouh_Celkem
        '
        Me.CboZoakrouh_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem.Location = New System.Drawing.Point(111, 27)
        Me.CboZoakrouh_Celkem.Name = "CboZoakrouh_Celkem"
        Me.CboZoakrouh_Celkem.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem.TabIndex = 218
        '
        'Label27
        '
        Appearance100.BackColor = System.Drawing.Color.Transparent
        Appearance100.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance100
        Me.Label27.AutoTranslate = True
        Me.Label27.Location = New System.Drawing.Point(4, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 18)
        Me.Label27.TabIndex = 118
        Me.Label27.Tag = ""
        Me.Label27.Text = "Styl zaokrouhlení :"
        '
        'CboZoakrouh_Celkem_Typ
        '
        Me.CboZoakrouh_Celkem_Typ.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.CboZoakrouh_Celkem_Typ.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZoakrouh_Celkem_Typ.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZoakrouh_Celkem_Typ.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZoakrouh_Celkem_Typ.Location = New System.Drawing.Point(111, 48)
        Me.CboZoakrouh_Celkem_Typ.Name = "CboZoakrouh_Celkem_Typ"
        Me.CboZoakrouh_Celkem_Typ.Size = New System.Drawing.Size(182, 19)
        Me.CboZoakrouh_Celkem_Typ.TabIndex = 220
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnXsltSablona)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 297)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(507, 44)
        Me.Panel6.TabIndex = 475
        '
        'btnXsltSablona
        '
        Me.btnXsltSablona.AutoTranslate = True
        Me.btnXsltSablona.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnXsltSablona.Location = New System.Drawing.Point(9, 9)
        Me.btnXsltSablona.Name = "btnXsltSablona"
        Me.btnXsltSablona.ShowOutline = False
        Me.btnXsltSablona.Size = New System.Drawing.Size(100, 25)
        Me.btnXsltSablona.TabIndex = 468
        Me.btnXsltSablona.Tag = ""
        Me.btnXsltSablona.Text = "XSLT šablona"
        '
        'UltraLabel7
        '
        Appearance101.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance101.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance101.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance101
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(507, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(425, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(347, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.ILabel2)
        Me.UltraGroupBox2.Controls.Add(Me.txtKonstSym)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel5)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniZahranici)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel4)
        Me.UltraGroupBox2.Controls.Add(Me.ILabel3)
        Me.UltraGroupBox2.Controls.Add(Me.txtCleneniTuzemsko)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.txtPredkontace)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 6)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(488, 190)
        Me.UltraGroupBox2.TabIndex = 474
        Me.UltraGroupBox2.Tag = ""
        Me.UltraGroupBox2.Text = "Nastaveni exportovaných konstant pro export faktur do IS Money"
        '
        'ILabel2
        '
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(31, 55)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(103, 14)
        Me.ILabel2.TabIndex = 480
        Me.ILabel2.Text = "Konstantní symbol :"
        '
        'txtKonstSym
        '
        Me.txtKonstSym.AutoTranslate = True
        Me.txtKonstSym.Location = New System.Drawing.Point(138, 52)
        Me.txtKonstSym.MaxLength = 10
        Me.txtKonstSym.Name = "txtKonstSym"
        Me.txtKonstSym.Size = New System.Drawing.Size(143, 21)
        Me.txtKonstSym.TabIndex = 481
        Me.txtKonstSym.Text = "0008"
        '
        'ILabel5
        '
        Me.ILabel5.AutoSize = True
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(291, 106)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(51, 14)
        Me.ILabel5.TabIndex = 479
        Me.ILabel5.Text = "Zahraničí"
        '
        'txtCleneniZahranici
        '
        Me.txtCleneniZahranici.AutoTranslate = True
        Me.txtCleneniZahranici.Location = New System.Drawing.Point(269, 126)
        Me.txtCleneniZahranici.MaxLength = 10
        Me.txtCleneniZahranici.Name = "txtCleneniZahranici"
        Me.txtCleneniZahranici.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniZahranici.TabIndex = 478
        '
        'ILabel4
        '
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(160, 106)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(56, 14)
        Me.ILabel4.TabIndex = 477
        Me.ILabel4.Text = "Tuzemsko"
        '
        'ILabel3
        '
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(57, 130)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(76, 14)
        Me.ILabel3.TabIndex = 475
        Me.ILabel3.Text = "Členění DPH :"
        '
        'txtCleneniTuzemsko
        '
        Me.txtCleneniTuzemsko.AutoTranslate = True
        Me.txtCleneniTuzemsko.Location = New System.Drawing.Point(140, 126)
        Me.txtCleneniTuzemsko.MaxLength = 10
        Me.txtCleneniTuzemsko.Name = "txtCleneniTuzemsko"
        Me.txtCleneniTuzemsko.Size = New System.Drawing.Size(100, 21)
        Me.txtCleneniTuzemsko.TabIndex = 476
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(59, 28)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(74, 14)
        Me.UltraLabel6.TabIndex = 452
        Me.UltraLabel6.Text = "Předkontace :"
        '
        'txtPredkontace
        '
        Me.txtPredkontace.AutoTranslate = True
        Me.txtPredkontace.Location = New System.Drawing.Point(138, 25)
        Me.txtPredkontace.MaxLength = 10
        Me.txtPredkontace.Name = "txtPredkontace"
        Me.txtPredkontace.Size = New System.Drawing.Size(143, 21)
        Me.txtPredkontace.TabIndex = 453
        Me.txtPredkontace.Text = "FV001"
        '
        'tabDoklady
        '
        Me.tabDoklady.AccessibleName = ""
        Me.tabDoklady.Controls.Add(Me.TabPage1)
        Me.tabDoklady.Controls.Add(Me.TabPage2)
        Me.tabDoklady.Controls.Add(Me.TabPage3)
        Me.tabDoklady.Controls.Add(Me.TabPage4)
        Me.tabDoklady.Controls.Add(Me.TabPage5)
        Me.tabDoklady.Controls.Add(Me.TabPage6)
        Me.tabDoklady.Controls.Add(Me.TabPage7)
        Me.tabDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDoklady.Location = New System.Drawing.Point(0, 0)
        Me.tabDoklady.Name = "tabDoklady"
        Me.tabDoklady.SelectedIndex = 0
        Me.tabDoklady.Size = New System.Drawing.Size(521, 370)
        Me.tabDoklady.TabIndex = 0
        Me.tabDoklady.Tag = ""
        '
        'setMoney
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 370)
        Me.Controls.Add(Me.tabDoklady)
        Me.Name = "setMoney"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení exportu Money"
        Me.TabPage7.ResumeLayout(False)
        CType(Me.IGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox20.ResumeLayout(False)
        Me.IGroupBox20.PerformLayout()
        CType(Me.CboZoakrouh_CelkemPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox21.ResumeLayout(False)
        Me.IGroupBox21.PerformLayout()
        CType(Me.txtPocetCRPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPokladnaKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodCRPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoPOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontacePOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.IGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox14.ResumeLayout(False)
        Me.IGroupBox14.PerformLayout()
        CType(Me.CboZoakrouh_CelkemPRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypPRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.IGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox15.ResumeLayout(False)
        Me.IGroupBox15.PerformLayout()
        CType(Me.txtKonstSymPRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciPRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoPRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontacePRDPZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.IGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox11.ResumeLayout(False)
        Me.IGroupBox11.PerformLayout()
        CType(Me.CboZoakrouh_CelkemPRDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypPRDP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.IGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox12.ResumeLayout(False)
        Me.IGroupBox12.PerformLayout()
        CType(Me.txtKonstSymPRDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciPRDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoPRDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontacePRDP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.IGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox8.ResumeLayout(False)
        Me.IGroupBox8.PerformLayout()
        CType(Me.CboZoakrouh_CelkemPRZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypPRZA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.IGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox9.ResumeLayout(False)
        Me.IGroupBox9.PerformLayout()
        CType(Me.txtKonstSymPRZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciPRZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoPRZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontacePRZA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox5.ResumeLayout(False)
        Me.IGroupBox5.PerformLayout()
        CType(Me.CboZoakrouh_CelkemPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypPR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox6.ResumeLayout(False)
        Me.IGroupBox6.PerformLayout()
        CType(Me.txtKonstSymPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontacePR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox2.ResumeLayout(False)
        Me.IGroupBox2.PerformLayout()
        CType(Me.txtKonstSymDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahraniciDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemskoDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontaceDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox3.ResumeLayout(False)
        Me.IGroupBox3.PerformLayout()
        CType(Me.CboZoakrouh_CelkemDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_TypDP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboZoakrouh_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZoakrouh_Celkem_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtKonstSym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniZahranici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCleneniTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDoklady.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
