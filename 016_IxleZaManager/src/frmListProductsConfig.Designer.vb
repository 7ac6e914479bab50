<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListProductsConfig
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkBase_MJDispoziceDodavatelSlouceny = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_CasObjednavky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_MJSkladem = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_MJRezervace = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_MJDispozice = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_DispozicePobocky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkBase_MJDispoziceDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkNC_View = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNC_NakupniCena = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNC_MarzekMOCProcenta = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNC_MarzekMOCCastka = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNC_MarzekPCCastka = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkPC_DPHSazba = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_Priplatky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_PCsDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_MOCBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_PCbezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_MOCsDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPC_SlevaProcenta = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkNahrady_RefCenaBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_JenSkladem = New Ixleza.Controls.IStandardCheckBox()
        Me.nmNahrady = New System.Windows.Forms.NumericUpDown()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.chkNahrady_MOCsDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_PCsDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_MarzekPC = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_MarzekMOC = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_MOCbezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNahrady_PCbezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.chkNahrady_MJDispoziceDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkBase_MJDispoziceDodavatelSlouceny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_CasObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_MJSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_MJRezervace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_MJDispozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_DispozicePobocky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBase_MJDispoziceDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.chkNC_View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNC_NakupniCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNC_MarzekMOCProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNC_MarzekMOCCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNC_MarzekPCCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chkPC_DPHSazba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_Priplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_PCsDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_MOCBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_PCbezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_MOCsDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC_SlevaProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkNahrady_RefCenaBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_JenSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_MOCsDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_PCsDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_MarzekPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_MarzekMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_MOCbezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNahrady_PCbezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.chkNahrady_MJDispoziceDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_MJDispoziceDodavatelSlouceny)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_CasObjednavky)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_MJSkladem)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_MJRezervace)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_MJDispozice)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_DispozicePobocky)
        Me.UltraTabPageControl2.Controls.Add(Me.chkBase_MJDispoziceDodavatel)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(468, 309)
        '
        'chkBase_MJDispoziceDodavatelSlouceny
        '
        Me.chkBase_MJDispoziceDodavatelSlouceny.AutoTranslate = True
        Me.chkBase_MJDispoziceDodavatelSlouceny.Location = New System.Drawing.Point(3, 133)
        Me.chkBase_MJDispoziceDodavatelSlouceny.Name = "chkBase_MJDispoziceDodavatelSlouceny"
        Me.chkBase_MJDispoziceDodavatelSlouceny.Size = New System.Drawing.Size(476, 20)
        Me.chkBase_MJDispoziceDodavatelSlouceny.TabIndex = 10021
        Me.chkBase_MJDispoziceDodavatelSlouceny.Text = "Zobrazit sloupec MJ Dispozice distribuční sklad (sloučený dodavatel)"
        '
        'chkBase_CasObjednavky
        '
        Me.chkBase_CasObjednavky.AutoTranslate = True
        Me.chkBase_CasObjednavky.Location = New System.Drawing.Point(3, 159)
        Me.chkBase_CasObjednavky.Name = "chkBase_CasObjednavky"
        Me.chkBase_CasObjednavky.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_CasObjednavky.TabIndex = 10020
        Me.chkBase_CasObjednavky.Text = "Hraniční čas objednávky u dodavatele"
        '
        'chkBase_MJSkladem
        '
        Me.chkBase_MJSkladem.AutoTranslate = True
        Me.chkBase_MJSkladem.Location = New System.Drawing.Point(3, 3)
        Me.chkBase_MJSkladem.Name = "chkBase_MJSkladem"
        Me.chkBase_MJSkladem.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_MJSkladem.TabIndex = 10004
        Me.chkBase_MJSkladem.Text = "Zobrazit sloupec MJ Skladem"
        '
        'chkBase_MJRezervace
        '
        Me.chkBase_MJRezervace.AutoTranslate = True
        Me.chkBase_MJRezervace.Location = New System.Drawing.Point(3, 29)
        Me.chkBase_MJRezervace.Name = "chkBase_MJRezervace"
        Me.chkBase_MJRezervace.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_MJRezervace.TabIndex = 10005
        Me.chkBase_MJRezervace.Text = "Zobrazit sloupec MJ Rezervace"
        '
        'chkBase_MJDispozice
        '
        Me.chkBase_MJDispozice.AutoTranslate = True
        Me.chkBase_MJDispozice.Location = New System.Drawing.Point(3, 55)
        Me.chkBase_MJDispozice.Name = "chkBase_MJDispozice"
        Me.chkBase_MJDispozice.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_MJDispozice.TabIndex = 10006
        Me.chkBase_MJDispozice.Text = "Zobrazit sloupec MJ Dispozice"
        '
        'chkBase_DispozicePobocky
        '
        Me.chkBase_DispozicePobocky.AutoTranslate = True
        Me.chkBase_DispozicePobocky.Location = New System.Drawing.Point(3, 81)
        Me.chkBase_DispozicePobocky.Name = "chkBase_DispozicePobocky"
        Me.chkBase_DispozicePobocky.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_DispozicePobocky.TabIndex = 10007
        Me.chkBase_DispozicePobocky.Text = "Zobrazit sloupec MJ Dispozice pobočky"
        '
        'chkBase_MJDispoziceDodavatel
        '
        Me.chkBase_MJDispoziceDodavatel.AutoTranslate = True
        Me.chkBase_MJDispoziceDodavatel.Location = New System.Drawing.Point(3, 107)
        Me.chkBase_MJDispoziceDodavatel.Name = "chkBase_MJDispoziceDodavatel"
        Me.chkBase_MJDispoziceDodavatel.Size = New System.Drawing.Size(397, 20)
        Me.chkBase_MJDispoziceDodavatel.TabIndex = 10008
        Me.chkBase_MJDispoziceDodavatel.Text = "Zobrazit sloupec MJ Dispozice dodavatel"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.chkNC_View)
        Me.UltraTabPageControl4.Controls.Add(Me.chkNC_NakupniCena)
        Me.UltraTabPageControl4.Controls.Add(Me.chkNC_MarzekMOCProcenta)
        Me.UltraTabPageControl4.Controls.Add(Me.chkNC_MarzekMOCCastka)
        Me.UltraTabPageControl4.Controls.Add(Me.chkNC_MarzekPCCastka)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(468, 309)
        '
        'chkNC_View
        '
        Me.chkNC_View.AutoTranslate = True
        Me.chkNC_View.Location = New System.Drawing.Point(3, 3)
        Me.chkNC_View.Name = "chkNC_View"
        Me.chkNC_View.Size = New System.Drawing.Size(484, 20)
        Me.chkNC_View.TabIndex = 10009
        Me.chkNC_View.Text = "Zobrazit nákupní ceny"
        '
        'chkNC_NakupniCena
        '
        Me.chkNC_NakupniCena.AutoTranslate = True
        Me.chkNC_NakupniCena.Location = New System.Drawing.Point(26, 29)
        Me.chkNC_NakupniCena.Name = "chkNC_NakupniCena"
        Me.chkNC_NakupniCena.Size = New System.Drawing.Size(484, 20)
        Me.chkNC_NakupniCena.TabIndex = 10010
        Me.chkNC_NakupniCena.Text = "Nákupní cena"
        '
        'chkNC_MarzekMOCProcenta
        '
        Me.chkNC_MarzekMOCProcenta.AutoTranslate = True
        Me.chkNC_MarzekMOCProcenta.Location = New System.Drawing.Point(26, 55)
        Me.chkNC_MarzekMOCProcenta.Name = "chkNC_MarzekMOCProcenta"
        Me.chkNC_MarzekMOCProcenta.Size = New System.Drawing.Size(484, 20)
        Me.chkNC_MarzekMOCProcenta.TabIndex = 10011
        Me.chkNC_MarzekMOCProcenta.Text = "Marže k pultové ceně v procentech"
        '
        'chkNC_MarzekMOCCastka
        '
        Me.chkNC_MarzekMOCCastka.AutoTranslate = True
        Me.chkNC_MarzekMOCCastka.Location = New System.Drawing.Point(26, 81)
        Me.chkNC_MarzekMOCCastka.Name = "chkNC_MarzekMOCCastka"
        Me.chkNC_MarzekMOCCastka.Size = New System.Drawing.Size(484, 20)
        Me.chkNC_MarzekMOCCastka.TabIndex = 10012
        Me.chkNC_MarzekMOCCastka.Text = "Marže k pultové ceně"
        '
        'chkNC_MarzekPCCastka
        '
        Me.chkNC_MarzekPCCastka.AutoTranslate = True
        Me.chkNC_MarzekPCCastka.Location = New System.Drawing.Point(26, 107)
        Me.chkNC_MarzekPCCastka.Name = "chkNC_MarzekPCCastka"
        Me.chkNC_MarzekPCCastka.Size = New System.Drawing.Size(484, 20)
        Me.chkNC_MarzekPCCastka.TabIndex = 10013
        Me.chkNC_MarzekPCCastka.Text = "Marže v procentech k ceně zákazníka"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_DPHSazba)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_Priplatky)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_PCsDPH)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_MOCBezDPH)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_PCbezDPH)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_MOCsDPH)
        Me.UltraTabPageControl3.Controls.Add(Me.chkPC_SlevaProcenta)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(468, 309)
        '
        'chkPC_DPHSazba
        '
        Me.chkPC_DPHSazba.AutoTranslate = True
        Me.chkPC_DPHSazba.Location = New System.Drawing.Point(3, 159)
        Me.chkPC_DPHSazba.Name = "chkPC_DPHSazba"
        Me.chkPC_DPHSazba.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_DPHSazba.TabIndex = 10020
        Me.chkPC_DPHSazba.Text = "DPH sazba"
        '
        'chkPC_Priplatky
        '
        Me.chkPC_Priplatky.AutoTranslate = True
        Me.chkPC_Priplatky.Location = New System.Drawing.Point(3, 3)
        Me.chkPC_Priplatky.Name = "chkPC_Priplatky"
        Me.chkPC_Priplatky.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_Priplatky.TabIndex = 10014
        Me.chkPC_Priplatky.Text = "Příplatky"
        '
        'chkPC_PCsDPH
        '
        Me.chkPC_PCsDPH.AutoTranslate = True
        Me.chkPC_PCsDPH.Location = New System.Drawing.Point(3, 133)
        Me.chkPC_PCsDPH.Name = "chkPC_PCsDPH"
        Me.chkPC_PCsDPH.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_PCsDPH.TabIndex = 10019
        Me.chkPC_PCsDPH.Text = "PC s DPH (prodejní cena zákazníka)"
        '
        'chkPC_MOCBezDPH
        '
        Me.chkPC_MOCBezDPH.AutoTranslate = True
        Me.chkPC_MOCBezDPH.Location = New System.Drawing.Point(3, 29)
        Me.chkPC_MOCBezDPH.Name = "chkPC_MOCBezDPH"
        Me.chkPC_MOCBezDPH.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_MOCBezDPH.TabIndex = 10015
        Me.chkPC_MOCBezDPH.Text = "MOC bez DPH (maloobchodní cena)"
        '
        'chkPC_PCbezDPH
        '
        Me.chkPC_PCbezDPH.AutoTranslate = True
        Me.chkPC_PCbezDPH.Location = New System.Drawing.Point(3, 107)
        Me.chkPC_PCbezDPH.Name = "chkPC_PCbezDPH"
        Me.chkPC_PCbezDPH.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_PCbezDPH.TabIndex = 10018
        Me.chkPC_PCbezDPH.Text = "PC bez DPH (prodejní cena zákazníka)"
        '
        'chkPC_MOCsDPH
        '
        Me.chkPC_MOCsDPH.AutoTranslate = True
        Me.chkPC_MOCsDPH.Location = New System.Drawing.Point(3, 55)
        Me.chkPC_MOCsDPH.Name = "chkPC_MOCsDPH"
        Me.chkPC_MOCsDPH.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_MOCsDPH.TabIndex = 10016
        Me.chkPC_MOCsDPH.Text = "MOC s DPH (maloobchodní cena)"
        '
        'chkPC_SlevaProcenta
        '
        Me.chkPC_SlevaProcenta.AutoTranslate = True
        Me.chkPC_SlevaProcenta.Location = New System.Drawing.Point(3, 81)
        Me.chkPC_SlevaProcenta.Name = "chkPC_SlevaProcenta"
        Me.chkPC_SlevaProcenta.Size = New System.Drawing.Size(484, 20)
        Me.chkPC_SlevaProcenta.TabIndex = 10017
        Me.chkPC_SlevaProcenta.Text = "Sleva zákazníka v procentech"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_MJDispoziceDodavatel)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_RefCenaBezDPH)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_JenSkladem)
        Me.UltraTabPageControl1.Controls.Add(Me.nmNahrady)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_MOCsDPH)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_PCsDPH)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_MarzekPC)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_MarzekMOC)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_MOCbezDPH)
        Me.UltraTabPageControl1.Controls.Add(Me.chkNahrady_PCbezDPH)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(17, 51)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(468, 309)
        '
        'chkNahrady_RefCenaBezDPH
        '
        Me.chkNahrady_RefCenaBezDPH.AutoTranslate = True
        Me.chkNahrady_RefCenaBezDPH.Location = New System.Drawing.Point(3, 1)
        Me.chkNahrady_RefCenaBezDPH.Name = "chkNahrady_RefCenaBezDPH"
        Me.chkNahrady_RefCenaBezDPH.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_RefCenaBezDPH.TabIndex = 10015
        Me.chkNahrady_RefCenaBezDPH.Text = "Referenční cena bez DPH"
        '
        'chkNahrady_JenSkladem
        '
        Me.chkNahrady_JenSkladem.AutoTranslate = True
        Me.chkNahrady_JenSkladem.Location = New System.Drawing.Point(170, 247)
        Me.chkNahrady_JenSkladem.Name = "chkNahrady_JenSkladem"
        Me.chkNahrady_JenSkladem.Size = New System.Drawing.Size(275, 22)
        Me.chkNahrady_JenSkladem.TabIndex = 10014
        Me.chkNahrady_JenSkladem.Text = "Zobrazit náhrady jen skladem"
        '
        'nmNahrady
        '
        Me.nmNahrady.Location = New System.Drawing.Point(170, 221)
        Me.nmNahrady.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nmNahrady.Name = "nmNahrady"
        Me.nmNahrady.Size = New System.Drawing.Size(50, 20)
        Me.nmNahrady.TabIndex = 10013
        Me.nmNahrady.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 221)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 20)
        Me.UltraLabel3.TabIndex = 10012
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Počet úrovní v náhradách"
        '
        'chkNahrady_MOCsDPH
        '
        Me.chkNahrady_MOCsDPH.AutoTranslate = True
        Me.chkNahrady_MOCsDPH.Location = New System.Drawing.Point(3, 51)
        Me.chkNahrady_MOCsDPH.Name = "chkNahrady_MOCsDPH"
        Me.chkNahrady_MOCsDPH.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_MOCsDPH.TabIndex = 10011
        Me.chkNahrady_MOCsDPH.Text = "MOC s DPH"
        '
        'chkNahrady_PCsDPH
        '
        Me.chkNahrady_PCsDPH.AutoTranslate = True
        Me.chkNahrady_PCsDPH.Location = New System.Drawing.Point(3, 103)
        Me.chkNahrady_PCsDPH.Name = "chkNahrady_PCsDPH"
        Me.chkNahrady_PCsDPH.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_PCsDPH.TabIndex = 10010
        Me.chkNahrady_PCsDPH.Text = "PC s DPH"
        '
        'chkNahrady_MarzekPC
        '
        Me.chkNahrady_MarzekPC.AutoTranslate = True
        Me.chkNahrady_MarzekPC.Location = New System.Drawing.Point(3, 155)
        Me.chkNahrady_MarzekPC.Name = "chkNahrady_MarzekPC"
        Me.chkNahrady_MarzekPC.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_MarzekPC.TabIndex = 10009
        Me.chkNahrady_MarzekPC.Text = "Marže v procentech k PC"
        '
        'chkNahrady_MarzekMOC
        '
        Me.chkNahrady_MarzekMOC.AutoTranslate = True
        Me.chkNahrady_MarzekMOC.Location = New System.Drawing.Point(3, 129)
        Me.chkNahrady_MarzekMOC.Name = "chkNahrady_MarzekMOC"
        Me.chkNahrady_MarzekMOC.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_MarzekMOC.TabIndex = 10008
        Me.chkNahrady_MarzekMOC.Text = "Marže v procentech k MOC"
        '
        'chkNahrady_MOCbezDPH
        '
        Me.chkNahrady_MOCbezDPH.AutoTranslate = True
        Me.chkNahrady_MOCbezDPH.Location = New System.Drawing.Point(3, 25)
        Me.chkNahrady_MOCbezDPH.Name = "chkNahrady_MOCbezDPH"
        Me.chkNahrady_MOCbezDPH.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_MOCbezDPH.TabIndex = 10006
        Me.chkNahrady_MOCbezDPH.Text = "MOC bez DPH"
        '
        'chkNahrady_PCbezDPH
        '
        Me.chkNahrady_PCbezDPH.AutoTranslate = True
        Me.chkNahrady_PCbezDPH.Location = New System.Drawing.Point(3, 77)
        Me.chkNahrady_PCbezDPH.Name = "chkNahrady_PCbezDPH"
        Me.chkNahrady_PCbezDPH.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_PCbezDPH.TabIndex = 10007
        Me.chkNahrady_PCbezDPH.Text = "PC bez DPH"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Nastavení - kontaktní centrum"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Manager.My.Resources.Resources.gear_settings_cog_preferences_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(502, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ITabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(502, 377)
        Me.Panel2.TabIndex = 10022
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ImageBackground = Global.IxleZa.Manager.My.Resources.Resources._tab_active_28_B
        Appearance2.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.ITabControl1.ActiveTabAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.ImageBackground = Global.IxleZa.Manager.My.Resources.Resources._tab_inactive_28_C
        Me.ITabControl1.Appearance = Appearance3
        Me.ITabControl1.AutoTranslate = True
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.ImageBackground = Global.IxleZa.Manager.My.Resources.Resources._tab_content_28
        Appearance7.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Me.ITabControl1.ClientAreaAppearance = Appearance7
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(0, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance6
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(502, 377)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance4.BackColor = System.Drawing.Color.White
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance4
        Me.ITabControl1.TabIndex = 357
        Me.ITabControl1.TabLayoutStyle = CType(2, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        Me.ITabControl1.TabPageMargins.Bottom = 15
        Me.ITabControl1.TabPageMargins.Left = 15
        Me.ITabControl1.TabPageMargins.Right = 15
        Me.ITabControl1.TabPageMargins.Top = 15
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Základní informace"
        UltraTab2.Key = "NakupCeny"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Nákupní ceny"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Prodejní ceny"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Rychlé náhrady"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(468, 309)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'chkNahrady_MJDispoziceDodavatel
        '
        Me.chkNahrady_MJDispoziceDodavatel.AutoTranslate = True
        Me.chkNahrady_MJDispoziceDodavatel.Location = New System.Drawing.Point(3, 181)
        Me.chkNahrady_MJDispoziceDodavatel.Name = "chkNahrady_MJDispoziceDodavatel"
        Me.chkNahrady_MJDispoziceDodavatel.Size = New System.Drawing.Size(397, 20)
        Me.chkNahrady_MJDispoziceDodavatel.TabIndex = 10016
        Me.chkNahrady_MJDispoziceDodavatel.Text = "Zobrazit sloupec MJ Dispozice dodavatel"
        '
        'frmListProductsConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 419)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmListProductsConfig"
        Me.Text = "Konfigurace"
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.chkBase_MJDispoziceDodavatelSlouceny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_CasObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_MJSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_MJRezervace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_MJDispozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_DispozicePobocky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBase_MJDispoziceDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.chkNC_View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNC_NakupniCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNC_MarzekMOCProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNC_MarzekMOCCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNC_MarzekPCCastka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.chkPC_DPHSazba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_Priplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_PCsDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_MOCBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_PCbezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_MOCsDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC_SlevaProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.chkNahrady_RefCenaBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_JenSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmNahrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_MOCsDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_PCsDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_MarzekPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_MarzekMOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_MOCbezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNahrady_PCbezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.chkNahrady_MJDispoziceDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkBase_MJSkladem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBase_MJRezervace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBase_MJDispozice As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBase_DispozicePobocky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBase_MJDispoziceDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNC_View As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNC_NakupniCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNC_MarzekMOCProcenta As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNC_MarzekMOCCastka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNC_MarzekPCCastka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_Priplatky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_MOCBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_MOCsDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_SlevaProcenta As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_PCbezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_PCsDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBase_CasObjednavky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkNahrady_MarzekPC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_MarzekMOC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_MOCbezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_PCbezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkNahrady_MOCsDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_PCsDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPC_DPHSazba As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_JenSkladem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmNahrady As System.Windows.Forms.NumericUpDown
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkBase_MJDispoziceDodavatelSlouceny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_RefCenaBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNahrady_MJDispoziceDodavatel As Ixleza.Controls.IStandardCheckBox
End Class
