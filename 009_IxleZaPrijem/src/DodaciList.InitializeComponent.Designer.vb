Partial Class DodaciList
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton10 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DodaciList))
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.btnPriceDetail = New Ixleza.Controls.IStandardButton()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.nm_Celkem = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel()
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.nm_sDPH_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel()
        Me.nm_sDPH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_Celkem_Cizi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.btnZmenitStredisko = New Ixleza.Controls.NButton(Me.components)
        Me.btnZkopirovatInterniCislo = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.lblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.UltraLabel36 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.ChkDoruceno = New Ixleza.Controls.IStandardCheckBox()
        Me.LblIntCislo = New Ixleza.Controls.ILabel()
        Me.CboVyrizuje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DT_Dodano = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.lblZavedl = New Ixleza.Controls.ILabel()
        Me.Label30 = New Ixleza.Controls.ILabel()
        Me.lblStredisko = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label27 = New Ixleza.Controls.ILabel()
        Me.UltraLabel16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel15 = New Ixleza.Controls.ILabel()
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl34 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl35 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Doklad_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TbcMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor2 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor3 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.UltraLabel18 = New Ixleza.Controls.ILabel()
        Me.UltraLabel19 = New Ixleza.Controls.ILabel()
        Me.UltraLabel20 = New Ixleza.Controls.ILabel()
        Me.UltraLabel21 = New Ixleza.Controls.ILabel()
        Me.UltraLabel22 = New Ixleza.Controls.ILabel()
        Me.UltraLabel23 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor5 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor6 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor7 = New Ixleza.Controls.ITextEditor()
        Me.RadioButton1 = New Ixleza.Controls.IStandardOption()
        Me.UltraTextEditor8 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel24 = New Ixleza.Controls.ILabel()
        Me.RadioButton2 = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTextEditor9 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor10 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor11 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor12 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel26 = New Ixleza.Controls.ILabel()
        Me.UltraLabel27 = New Ixleza.Controls.ILabel()
        Me.UltraLabel28 = New Ixleza.Controls.ILabel()
        Me.UltraLabel29 = New Ixleza.Controls.ILabel()
        Me.UltraLabel30 = New Ixleza.Controls.ILabel()
        Me.UltraLabel31 = New Ixleza.Controls.ILabel()
        Me.UltraLabel32 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor13 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor14 = New Ixleza.Controls.ITextEditor()
        Me.UltraTextEditor15 = New Ixleza.Controls.ITextEditor()
        Me.RadioButton3 = New Ixleza.Controls.IStandardOption()
        Me.UltraTextEditor16 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel33 = New Ixleza.Controls.ILabel()
        Me.RadioButton4 = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnPrintPrijemka = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel47 = New Ixleza.Controls.ILabel()
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton()
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton()
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor()
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel48 = New Ixleza.Controls.ILabel()
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor()
        Me.pnMainMenu = New System.Windows.Forms.Panel()
        Me.UltraExplorerBar1 = New Ixleza.Controls.IExplorerBar()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlLevelLock21 = New Core.ctlLevelLock2()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.AX_Prijem_Polozky1 = New AX_Prijem_Polozky()
        Me.Prijem_Chyby1 = New Prijem_Chyby()
        Me.Prijem_Prejimka1 = New Prijem_Prejimka()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl22.SuspendLayout()
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox2.SuspendLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDoruceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Dodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.UltraTabPageControl23.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.Doklad_Fill_Panel.SuspendLayout()
        CType(Me.TbcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcMain.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl20.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        Me.UltraTabPageControl26.SuspendLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl29.SuspendLayout()
        Me.UltraTabPageControl31.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainMenu.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.AutoScroll = True
        Me.UltraTabPageControl22.Controls.Add(Me.IGroupBox2)
        Me.UltraTabPageControl22.Controls.Add(Me.IGroupBox1)
        Me.UltraTabPageControl22.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl22.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl22.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(954, 530)
        '
        'IGroupBox2
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.IGroupBox2.Appearance = Appearance1
        Me.IGroupBox2.AutoTranslate = True
        Me.IGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.IGroupBox2.ContentAreaAppearance = Appearance2
        Me.IGroupBox2.ContentPadding.Top = 3
        Me.IGroupBox2.Controls.Add(Me.CtlLevelLock21)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.FontData.BoldAsString = "True"
        Me.IGroupBox2.HeaderAppearance = Appearance3
        Me.IGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IGroupBox2.Location = New System.Drawing.Point(21, 228)
        Me.IGroupBox2.Name = "IGroupBox2"
        Me.IGroupBox2.Size = New System.Drawing.Size(385, 215)
        Me.IGroupBox2.TabIndex = 439
        Me.IGroupBox2.Text = "Dodavatel"
        Me.IGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'IGroupBox1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BackColor2 = System.Drawing.Color.Transparent
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.IGroupBox1.Appearance = Appearance4
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.IGroupBox1.ContentAreaAppearance = Appearance5
        Me.IGroupBox1.ContentPadding.Top = 3
        Me.IGroupBox1.Controls.Add(Me.btnPriceDetail)
        Me.IGroupBox1.Controls.Add(Me.Label24)
        Me.IGroupBox1.Controls.Add(Me.nm_Celkem)
        Me.IGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.IGroupBox1.Controls.Add(Me.LblMena_Cizi_4)
        Me.IGroupBox1.Controls.Add(Me.LblMena_Nase_5)
        Me.IGroupBox1.Controls.Add(Me.Label20)
        Me.IGroupBox1.Controls.Add(Me.nm_sDPH_Cizi)
        Me.IGroupBox1.Controls.Add(Me.LblMena_Cizi_7)
        Me.IGroupBox1.Controls.Add(Me.nm_sDPH)
        Me.IGroupBox1.Controls.Add(Me.nm_Celkem_Cizi)
        Me.IGroupBox1.Controls.Add(Me.LblMena_Nase_2)
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.FontData.BoldAsString = "True"
        Me.IGroupBox1.HeaderAppearance = Appearance6
        Me.IGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IGroupBox1.Location = New System.Drawing.Point(439, 304)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(493, 139)
        Me.IGroupBox1.TabIndex = 438
        Me.IGroupBox1.Text = "Rekapitulace"
        Me.IGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnPriceDetail
        '
        Me.btnPriceDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.Image = My.Resources.Resources.Info_161
        Me.btnPriceDetail.Appearance = Appearance7
        Me.btnPriceDetail.AutoTranslate = True
        Me.btnPriceDetail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPriceDetail.Location = New System.Drawing.Point(284, 88)
        Me.btnPriceDetail.Name = "btnPriceDetail"
        Me.btnPriceDetail.ShowOutline = False
        Me.btnPriceDetail.Size = New System.Drawing.Size(125, 30)
        Me.btnPriceDetail.TabIndex = 352
        Me.btnPriceDetail.Tag = ""
        Me.btnPriceDetail.Text = "Detaily částek"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance8
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(23, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 283
        Me.Label24.Tag = "<LS:1007#>"
        Me.Label24.Text = "Celkem s DPH :"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.nm_Celkem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Me.nm_Celkem.Appearance = Appearance9
        Me.nm_Celkem.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem.FormatString = "# ### ##0.00"
        Me.nm_Celkem.Location = New System.Drawing.Point(140, 61)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem.ReadOnly = True
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 274
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.ForeColor = System.Drawing.Color.Silver
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Location = New System.Drawing.Point(21, 57)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel1.TabIndex = 304
        '
        'LblMena_Cizi_4
        '
        Me.LblMena_Cizi_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_4.Appearance = Appearance11
        Me.LblMena_Cizi_4.AutoTranslate = False
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(413, 35)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 289
        Me.LblMena_Cizi_4.Text = "---"
        '
        'LblMena_Nase_5
        '
        Me.LblMena_Nase_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.TextHAlignAsString = "Left"
        Me.LblMena_Nase_5.Appearance = Appearance12
        Me.LblMena_Nase_5.AutoTranslate = False
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(265, 35)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 288
        Me.LblMena_Nase_5.Text = "---"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.FontData.ItalicAsString = "False"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance13
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(23, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 275
        Me.Label20.Tag = "<LS:1010#>"
        Me.Label20.Text = "Celkem k úhradě :"
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.nm_sDPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.BackColor2 = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.Appearance = Appearance14
        Me.nm_sDPH_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_sDPH_Cizi.FormatString = "# ### ##0.00"
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(299, 34)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_sDPH_Cizi.ReadOnly = True
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_sDPH_Cizi.TabIndex = 301
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_7
        '
        Me.LblMena_Cizi_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.TextHAlignAsString = "Left"
        Me.LblMena_Cizi_7.Appearance = Appearance15
        Me.LblMena_Cizi_7.AutoTranslate = False
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(413, 62)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 298
        Me.LblMena_Cizi_7.Text = "---"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.nm_sDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BackColor2 = System.Drawing.Color.Transparent
        Me.nm_sDPH.Appearance = Appearance16
        Me.nm_sDPH.BackColor = System.Drawing.Color.Transparent
        Me.nm_sDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_sDPH.FormatString = "# ### ##0.00"
        Me.nm_sDPH.Location = New System.Drawing.Point(140, 34)
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_sDPH.ReadOnly = True
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_sDPH.TabIndex = 282
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.nm_Celkem_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Me.nm_Celkem_Cizi.Appearance = Appearance17
        Me.nm_Celkem_Cizi.BackColor = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nm_Celkem_Cizi.FormatString = "# ### ##0.00"
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(299, 61)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Celkem_Cizi.ReadOnly = True
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 296
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_2
        '
        Me.LblMena_Nase_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.TextHAlignAsString = "Left"
        Me.LblMena_Nase_2.Appearance = Appearance18
        Me.LblMena_Nase_2.AutoTranslate = False
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(265, 62)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 291
        Me.LblMena_Nase_2.Text = "---"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(432, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 472)
        Me.Panel2.TabIndex = 437
        '
        'UltraGroupBox1
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BackColor2 = System.Drawing.Color.Transparent
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox1.Appearance = Appearance19
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance20
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.btnZmenitStredisko)
        Me.UltraGroupBox1.Controls.Add(Me.btnZkopirovatInterniCislo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.TxtPoznamka)
        Me.UltraGroupBox1.Controls.Add(Me.lblDatumZavedeni)
        Me.UltraGroupBox1.Controls.Add(Me.Label21)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel36)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.ChkDoruceno)
        Me.UltraGroupBox1.Controls.Add(Me.LblIntCislo)
        Me.UltraGroupBox1.Controls.Add(Me.CboVyrizuje)
        Me.UltraGroupBox1.Controls.Add(Me.DT_Vystaveni)
        Me.UltraGroupBox1.Controls.Add(Me.DT_Dodano)
        Me.UltraGroupBox1.Controls.Add(Me.lblZavedl)
        Me.UltraGroupBox1.Controls.Add(Me.Label30)
        Me.UltraGroupBox1.Controls.Add(Me.lblStredisko)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label27)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Controls.Add(Me.TxtCisloDokladu)
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.FontData.BoldAsString = "True"
        Me.UltraGroupBox1.HeaderAppearance = Appearance21
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGroupBox1.Location = New System.Drawing.Point(439, 20)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(493, 250)
        Me.UltraGroupBox1.TabIndex = 415
        Me.UltraGroupBox1.Text = "Obecné"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnZmenitStredisko
        '
        Me.btnZmenitStredisko.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.LightGray
        Appearance22.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance22.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance22.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.btnZmenitStredisko.Appearance = Appearance22
        Me.btnZmenitStredisko.AutoTranslate = True
        Me.btnZmenitStredisko.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZmenitStredisko.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnZmenitStredisko.Checked = False
        Appearance23.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance23.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.btnZmenitStredisko.HotTrackAppearance = Appearance23
        Me.btnZmenitStredisko.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZmenitStredisko.Location = New System.Drawing.Point(455, 24)
        Me.btnZmenitStredisko.Name = "btnZmenitStredisko"
        Me.btnZmenitStredisko.Size = New System.Drawing.Size(35, 17)
        Me.btnZmenitStredisko.TabIndex = 437
        Me.btnZmenitStredisko.Text = "..."
        Me.btnZmenitStredisko.UseAppStyling = False
        Me.btnZmenitStredisko.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZmenitStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZkopirovatInterniCislo
        '
        Appearance24.BackColor = System.Drawing.Color.LightGray
        Appearance24.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance24.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance24.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.btnZkopirovatInterniCislo.Appearance = Appearance24
        Me.btnZkopirovatInterniCislo.AutoTranslate = True
        Me.btnZkopirovatInterniCislo.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZkopirovatInterniCislo.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnZkopirovatInterniCislo.Checked = False
        Appearance25.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance25.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.btnZkopirovatInterniCislo.HotTrackAppearance = Appearance25
        Me.btnZkopirovatInterniCislo.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZkopirovatInterniCislo.Location = New System.Drawing.Point(280, 124)
        Me.btnZkopirovatInterniCislo.Name = "btnZkopirovatInterniCislo"
        Me.btnZkopirovatInterniCislo.Size = New System.Drawing.Size(157, 19)
        Me.btnZkopirovatInterniCislo.TabIndex = 7
        Me.btnZkopirovatInterniCislo.Text = "Zkopírovat interní číslo"
        Me.btnZkopirovatInterniCislo.UseAppStyling = False
        Me.btnZkopirovatInterniCislo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZkopirovatInterniCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance26
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(19, 190)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel2.TabIndex = 336
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(139, 190)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(298, 38)
        Me.TxtPoznamka.TabIndex = 335
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDatumZavedeni
        '
        Me.lblDatumZavedeni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.FontData.SizeInPoints = 8.25!
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.TextHAlignAsString = "Left"
        Me.lblDatumZavedeni.Appearance = Appearance27
        Me.lblDatumZavedeni.AutoTranslate = True
        Me.lblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.lblDatumZavedeni.Location = New System.Drawing.Point(142, 65)
        Me.lblDatumZavedeni.Name = "lblDatumZavedeni"
        Me.lblDatumZavedeni.Size = New System.Drawing.Size(346, 17)
        Me.lblDatumZavedeni.TabIndex = 333
        Me.lblDatumZavedeni.Text = "2003001001"
        Me.lblDatumZavedeni.WrapText = False
        '
        'Label21
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance28
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(27, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 327
        Me.Label21.Tag = "<LS:226#>"
        Me.Label21.Text = "Interní číslo :"
        '
        'UltraLabel36
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel36.Appearance = Appearance29
        Me.UltraLabel36.AutoTranslate = True
        Me.UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel36.Location = New System.Drawing.Point(27, 61)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel36.TabIndex = 332
        Me.UltraLabel36.Tag = "<LS:229#>"
        Me.UltraLabel36.Text = "Datum zavedení :"
        '
        'Label2
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance30
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(18, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 18)
        Me.Label2.TabIndex = 114
        Me.Label2.Tag = "<LS:232#>"
        Me.Label2.Text = "Číslo dokladu :"
        '
        'ChkDoruceno
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.ChkDoruceno.Appearance = Appearance31
        Me.ChkDoruceno.AutoTranslate = True
        Me.ChkDoruceno.BackColor = System.Drawing.Color.Transparent
        Me.ChkDoruceno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDoruceno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDoruceno.ForeColor = System.Drawing.Color.Crimson
        Me.ChkDoruceno.Location = New System.Drawing.Point(0, 167)
        Me.ChkDoruceno.Name = "ChkDoruceno"
        Me.ChkDoruceno.Size = New System.Drawing.Size(137, 20)
        Me.ChkDoruceno.TabIndex = 292
        Me.ChkDoruceno.Tag = "<LS:234#>"
        Me.ChkDoruceno.Text = "Zboží je doručeno"
        '
        'LblIntCislo
        '
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.FontData.SizeInPoints = 8.25!
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.TextHAlignAsString = "Left"
        Me.LblIntCislo.Appearance = Appearance32
        Me.LblIntCislo.AutoTranslate = True
        Me.LblIntCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblIntCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblIntCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblIntCislo.Location = New System.Drawing.Point(142, 22)
        Me.LblIntCislo.Name = "LblIntCislo"
        Me.LblIntCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblIntCislo.TabIndex = 326
        Me.LblIntCislo.Text = "2003001001"
        Me.LblIntCislo.WrapText = False
        '
        'CboVyrizuje
        '
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Me.CboVyrizuje.Appearance = Appearance33
        Me.CboVyrizuje.BackColor = System.Drawing.Color.White
        Me.CboVyrizuje.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboVyrizuje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboVyrizuje.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.CboVyrizuje.Location = New System.Drawing.Point(139, 145)
        Me.CboVyrizuje.Name = "CboVyrizuje"
        Me.CboVyrizuje.Size = New System.Drawing.Size(298, 19)
        Me.CboVyrizuje.TabIndex = 292
        '
        'DT_Vystaveni
        '
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance34
        Me.DT_Vystaveni.BackColor = System.Drawing.Color.White
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Vystaveni.DateButtons.Add(DateButton1)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(139, 101)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(88, 21)
        Me.DT_Vystaveni.TabIndex = 285
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Dodano
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.DT_Dodano.Appearance = Appearance35
        Me.DT_Dodano.BackColor = System.Drawing.Color.White
        Me.DT_Dodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Dodano.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Dodano.DateButtons.Add(DateButton2)
        Me.DT_Dodano.Location = New System.Drawing.Point(139, 166)
        Me.DT_Dodano.Name = "DT_Dodano"
        Me.DT_Dodano.NonAutoSizeHeight = 23
        Me.DT_Dodano.Size = New System.Drawing.Size(88, 21)
        Me.DT_Dodano.TabIndex = 305
        Me.DT_Dodano.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'lblZavedl
        '
        Me.lblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.FontData.Name = "Tahoma"
        Appearance36.FontData.SizeInPoints = 8.25!
        Appearance36.ForeColor = System.Drawing.Color.Black
        Appearance36.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance36
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZavedl.ForeColor = System.Drawing.Color.Crimson
        Me.lblZavedl.Location = New System.Drawing.Point(143, 44)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(346, 17)
        Me.lblZavedl.TabIndex = 331
        Me.lblZavedl.Text = "2003001001"
        Me.lblZavedl.WrapText = False
        '
        'Label30
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.Label30.Appearance = Appearance37
        Me.Label30.AutoTranslate = True
        Me.Label30.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(18, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(119, 18)
        Me.Label30.TabIndex = 256
        Me.Label30.Tag = "<LS:231#>"
        Me.Label30.Text = "Datum :"
        '
        'lblStredisko
        '
        Me.lblStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.FontData.Name = "Tahoma"
        Appearance38.FontData.SizeInPoints = 8.25!
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.TextHAlignAsString = "Left"
        Me.lblStredisko.Appearance = Appearance38
        Me.lblStredisko.AutoTranslate = True
        Me.lblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.lblStredisko.Location = New System.Drawing.Point(318, 24)
        Me.lblStredisko.Name = "lblStredisko"
        Me.lblStredisko.Size = New System.Drawing.Size(141, 17)
        Me.lblStredisko.TabIndex = 330
        Me.lblStredisko.Text = "2003001001"
        Me.lblStredisko.WrapText = False
        '
        'Label6
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance39
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(18, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 18)
        Me.Label6.TabIndex = 116
        Me.Label6.Tag = "<LS:233#>"
        Me.Label6.Text = "Vyřizuje :"
        '
        'Label27
        '
        Appearance40.TextHAlignAsString = "Left"
        Me.Label27.Appearance = Appearance40
        Me.Label27.AutoTranslate = True
        Me.Label27.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(139, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 262
        Me.Label27.Tag = "<LS:230#>"
        Me.Label27.Text = "Vystavení"
        '
        'UltraLabel16
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance41
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Location = New System.Drawing.Point(28, 40)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel16.TabIndex = 328
        Me.UltraLabel16.Tag = "<LS:228#>"
        Me.UltraLabel16.Text = "Zavedl :"
        '
        'UltraLabel15
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance42
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Location = New System.Drawing.Point(240, 21)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel15.TabIndex = 329
        Me.UltraLabel15.Tag = "<LS:227#>"
        Me.UltraLabel15.Text = "Středisko :"
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.TxtCisloDokladu.Appearance = Appearance43
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BackColor = System.Drawing.Color.White
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(139, 124)
        Me.TxtCisloDokladu.MaxLength = 40
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(135, 19)
        Me.TxtCisloDokladu.TabIndex = 271
        '
        'UltraGroupBox3
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.BackColor2 = System.Drawing.Color.Transparent
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox3.Appearance = Appearance44
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance45
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.AX_Zakaznik1)
        Appearance46.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance46.FontData.BoldAsString = "True"
        Me.UltraGroupBox3.HeaderAppearance = Appearance46
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGroupBox3.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(385, 187)
        Me.UltraGroupBox3.TabIndex = 414
        Me.UltraGroupBox3.Text = "Dodavatel"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.AX_Prijem_Polozky1)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(954, 530)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Prijem_Prejimka1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(954, 530)
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.Prijem_Chyby1)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(954, 530)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(954, 530)
        '
        'UltraTabPageControl34
        '
        Me.UltraTabPageControl34.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl34.Name = "UltraTabPageControl34"
        Me.UltraTabPageControl34.Size = New System.Drawing.Size(440, 198)
        '
        'UltraTabPageControl35
        '
        Me.UltraTabPageControl35.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl35.Name = "UltraTabPageControl35"
        Me.UltraTabPageControl35.Size = New System.Drawing.Size(440, 198)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(440, 222)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1107, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:249#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.Image = My.Resources.Resources.Save1
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance47
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(1029, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:248#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Doklad_Fill_Panel
        '
        Me.Doklad_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Fill_Panel.Controls.Add(Me.TbcMain)
        Me.Doklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Fill_Panel.Location = New System.Drawing.Point(236, 65)
        Me.Doklad_Fill_Panel.Name = "Doklad_Fill_Panel"
        Me.Doklad_Fill_Panel.Size = New System.Drawing.Size(954, 530)
        Me.Doklad_Fill_Panel.TabIndex = 0
        '
        'TbcMain
        '
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = CType(37, Infragistics.Win.GradientStyle)
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.TbcMain.ActiveTabAppearance = Appearance48
        Me.TbcMain.AllowTabClosing = False
        Appearance49.BackColor = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.BorderColor2 = System.Drawing.Color.Silver
        Appearance49.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance49.Cursor = System.Windows.Forms.Cursors.Default
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.TextHAlignAsString = "Left"
        Me.TbcMain.Appearance = Appearance49
        Me.TbcMain.AutoTranslate = True
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.BorderColor2 = System.Drawing.Color.White
        Appearance50.BorderColor3DBase = System.Drawing.Color.White
        Me.TbcMain.ClientAreaAppearance = Appearance50
        Me.TbcMain.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl22)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl23)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl24)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl6)
        Me.TbcMain.Controls.Add(Me.UltraTabPageControl8)
        Me.TbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance51.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance51.FontData.UnderlineAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.Gray
        Me.TbcMain.HotTrackAppearance = Appearance51
        Me.TbcMain.ImageSize = New System.Drawing.Size(24, 24)
        Me.TbcMain.Location = New System.Drawing.Point(0, 0)
        Me.TbcMain.Name = "TbcMain"
        Me.TbcMain.NavigationStyle = CType(2, Infragistics.Win.UltraWinTabControl.NavigationStyle)
        Me.TbcMain.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.TbcMain.ScrollButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.TbcMain.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbcMain.ShowButtonSeparators = True
        Me.TbcMain.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.TbcMain.Size = New System.Drawing.Size(954, 530)
        Me.TbcMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TbcMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TbcMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TbcMain.TabButtonStyle = CType(22, Infragistics.Win.UIElementButtonStyle)
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.TbcMain.TabHeaderAreaAppearance = Appearance52
        Me.TbcMain.TabIndex = 412
        Me.TbcMain.TabLayoutStyle = CType(3, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.TbcMain.TabOrientation = CType(5, Infragistics.Win.UltraWinTabs.TabOrientation)
        Me.TbcMain.TabPadding = New System.Drawing.Size(5, 1)
        Appearance53.BackColor = System.Drawing.Color.White
        Appearance53.Image = My.Resources.Resources.Document
        UltraTab1.Appearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.White
        UltraTab1.ClientAreaAppearance = Appearance54
        UltraTab1.Key = "Obecne"
        UltraTab1.TabPage = Me.UltraTabPageControl22
        UltraTab1.Tag = "<LS:256#>"
        UltraTab1.Text = "Obecné"
        Appearance55.Image = My.Resources.Resources.Text_Document
        UltraTab2.Appearance = Appearance55
        UltraTab2.Key = "Items"
        UltraTab2.TabPage = Me.UltraTabPageControl23
        UltraTab2.Tag = "<LS:257#>"
        UltraTab2.Text = "Položky"
        Appearance56.Image = My.Resources.Resources.Text_Document_Security_Check
        UltraTab3.Appearance = Appearance56
        UltraTab3.Key = "ItemCheck"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Přejímka"
        Appearance57.Image = My.Resources.Resources.Text_Document_Error
        UltraTab4.Appearance = Appearance57
        UltraTab4.Key = "Errors"
        UltraTab4.TabPage = Me.UltraTabPageControl24
        UltraTab4.Tag = "<LS:258#>"
        UltraTab4.Text = "Protokol chyb"
        Appearance58.Image = My.Resources.Resources.Shortcut_24
        UltraTab5.Appearance = Appearance58
        UltraTab5.Key = "Vazby"
        UltraTab5.TabPage = Me.UltraTabPageControl8
        UltraTab5.Text = "Vazby"
        Me.TbcMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TbcMain.TabStop = False
        Me.TbcMain.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.TbcMain.UseAppStyling = False
        Me.TbcMain.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.TbcMain.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.TbcMain.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbcMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Me.TbcMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(954, 530)
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor2)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor3)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor5)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor6)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor7)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor8)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton2)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(448, 190)
        '
        'UltraTextEditor1
        '
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor1.Appearance = Appearance59
        Me.UltraTextEditor1.AutoTranslate = True
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance60
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.UltraTextEditor1.ButtonsRight.Add(EditorButton1)
        Me.UltraTextEditor1.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor1.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor1.MaxLength = 30
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor1.TabIndex = 349
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor2
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Appearance61.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance61.BackColorDisabled = System.Drawing.Color.White
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor2.Appearance = Appearance61
        Me.UltraTextEditor2.AutoTranslate = True
        Me.UltraTextEditor2.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance62.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance62
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.UltraTextEditor2.ButtonsRight.Add(EditorButton2)
        Me.UltraTextEditor2.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor2.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor2.MaxLength = 255
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.ReadOnly = True
        Me.UltraTextEditor2.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor2.TabIndex = 348
        Me.UltraTextEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor3
        '
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor3.Appearance = Appearance63
        Me.UltraTextEditor3.AutoTranslate = True
        Me.UltraTextEditor3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance64
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        EditorButton3.Width = 20
        Me.UltraTextEditor3.ButtonsRight.Add(EditorButton3)
        Me.UltraTextEditor3.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor3.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor3.MaxLength = 15
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor3.TabIndex = 347
        Me.UltraTextEditor3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor4
        '
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor4.Appearance = Appearance65
        Me.UltraTextEditor4.AutoTranslate = True
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor4.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor4.MaxLength = 50
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor4.TabIndex = 346
        '
        'UltraLabel17
        '
        Appearance66.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance66
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel17.TabIndex = 345
        Me.UltraLabel17.Text = "Spisová značka :"
        '
        'UltraLabel18
        '
        Appearance67.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance67
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel18.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel18.TabIndex = 140
        Me.UltraLabel18.Text = "Ulice :"
        '
        'UltraLabel19
        '
        Appearance68.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance68
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel19.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel19.TabIndex = 139
        Me.UltraLabel19.Text = "Město :"
        '
        'UltraLabel20
        '
        Appearance69.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance69
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel20.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel20.TabIndex = 138
        Me.UltraLabel20.Text = "PSČ :"
        '
        'UltraLabel21
        '
        Appearance70.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = Appearance70
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel21.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel21.TabIndex = 136
        Me.UltraLabel21.Text = "Kraj :"
        '
        'UltraLabel22
        '
        Appearance71.TextHAlignAsString = "Right"
        Me.UltraLabel22.Appearance = Appearance71
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel22.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel22.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel22.TabIndex = 218
        Me.UltraLabel22.Text = "DIČ :"
        '
        'UltraLabel23
        '
        Appearance72.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance72
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel23.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel23.TabIndex = 137
        Me.UltraLabel23.Text = "Stát :"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.AcceptsReturn = True
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor5.Appearance = Appearance73
        Me.UltraTextEditor5.AutoTranslate = True
        Me.UltraTextEditor5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor5.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor5.MaxLength = 100
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor5.TabIndex = 222
        '
        'UltraTextEditor6
        '
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor6.Appearance = Appearance74
        Me.UltraTextEditor6.AutoTranslate = True
        Me.UltraTextEditor6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance75.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance75
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton4.Key = "Get"
        EditorButton4.Text = "..."
        EditorButton4.Width = 20
        Me.UltraTextEditor6.ButtonsRight.Add(EditorButton4)
        Me.UltraTextEditor6.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor6.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor6.MaxLength = 80
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor6.TabIndex = 212
        Me.UltraTextEditor6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor7
        '
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor7.Appearance = Appearance76
        Me.UltraTextEditor7.AutoTranslate = True
        Me.UltraTextEditor7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor7.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor7.MaxLength = 20
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor7.TabIndex = 220
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoTranslate = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton1.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton1.TabIndex = 248
        Me.RadioButton1.Text = "Neplátce DPH"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'UltraTextEditor8
        '
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor8.Appearance = Appearance77
        Me.UltraTextEditor8.AutoTranslate = True
        Me.UltraTextEditor8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance78.TextHAlignAsString = "Center"
        Appearance78.TextVAlignAsString = "Middle"
        EditorButton5.Appearance = Appearance78
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton5.Key = "Get"
        EditorButton5.Text = "z internetu"
        Me.UltraTextEditor8.ButtonsRight.Add(EditorButton5)
        Me.UltraTextEditor8.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor8.MaxLength = 20
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        Me.UltraTextEditor8.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor8.TabIndex = 219
        Me.UltraTextEditor8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel24
        '
        Appearance79.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance79
        Me.UltraLabel24.AutoTranslate = True
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel24.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel24.Size = New System.Drawing.Size(49, 17)
        Me.UltraLabel24.TabIndex = 217
        Me.UltraLabel24.Text = "IČ :"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoTranslate = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton2.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton2.TabIndex = 247
        Me.RadioButton2.Text = "Plátce DPH"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(448, 190)
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(448, 190)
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
        Me.TextBox1.Size = New System.Drawing.Size(448, 190)
        Me.TextBox1.TabIndex = 197
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(448, 190)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(448, 190)
        Me.TextBox2.TabIndex = 198
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor9)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor10)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor11)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor12)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel27)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor13)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor14)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor15)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton3)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor16)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton4)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(417, 190)
        '
        'UltraTextEditor9
        '
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor9.Appearance = Appearance80
        Me.UltraTextEditor9.AutoTranslate = True
        Me.UltraTextEditor9.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.TextHAlignAsString = "Center"
        EditorButton6.Appearance = Appearance81
        EditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton6.Key = "Get"
        EditorButton6.Text = "..."
        EditorButton6.Width = 20
        Me.UltraTextEditor9.ButtonsRight.Add(EditorButton6)
        Me.UltraTextEditor9.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor9.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor9.MaxLength = 30
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor9.TabIndex = 349
        Me.UltraTextEditor9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor10
        '
        Appearance82.BackColor = System.Drawing.Color.White
        Appearance82.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance82.BackColorDisabled = System.Drawing.Color.White
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor10.Appearance = Appearance82
        Me.UltraTextEditor10.AutoTranslate = True
        Me.UltraTextEditor10.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor10.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.TextHAlignAsString = "Center"
        EditorButton7.Appearance = Appearance83
        EditorButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton7.Key = "Get"
        EditorButton7.Text = "..."
        EditorButton7.Width = 20
        Me.UltraTextEditor10.ButtonsRight.Add(EditorButton7)
        Me.UltraTextEditor10.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor10.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor10.MaxLength = 255
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.ReadOnly = True
        Me.UltraTextEditor10.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor10.TabIndex = 348
        Me.UltraTextEditor10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor11
        '
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor11.Appearance = Appearance84
        Me.UltraTextEditor11.AutoTranslate = True
        Me.UltraTextEditor11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.TextHAlignAsString = "Center"
        EditorButton8.Appearance = Appearance85
        EditorButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton8.Key = "Get"
        EditorButton8.Text = "..."
        EditorButton8.Width = 20
        Me.UltraTextEditor11.ButtonsRight.Add(EditorButton8)
        Me.UltraTextEditor11.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor11.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor11.MaxLength = 15
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor11.TabIndex = 347
        Me.UltraTextEditor11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor12
        '
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor12.Appearance = Appearance86
        Me.UltraTextEditor12.AutoTranslate = True
        Me.UltraTextEditor12.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor12.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor12.MaxLength = 50
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor12.TabIndex = 346
        '
        'UltraLabel26
        '
        Appearance87.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance87
        Me.UltraLabel26.AutoTranslate = True
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel26.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel26.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel26.TabIndex = 345
        Me.UltraLabel26.Text = "Spisová značka :"
        '
        'UltraLabel27
        '
        Appearance88.TextHAlignAsString = "Right"
        Me.UltraLabel27.Appearance = Appearance88
        Me.UltraLabel27.AutoTranslate = True
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel27.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel27.TabIndex = 140
        Me.UltraLabel27.Text = "Ulice :"
        '
        'UltraLabel28
        '
        Appearance89.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance89
        Me.UltraLabel28.AutoTranslate = True
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel28.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel28.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel28.TabIndex = 139
        Me.UltraLabel28.Text = "Město :"
        '
        'UltraLabel29
        '
        Appearance90.TextHAlignAsString = "Right"
        Me.UltraLabel29.Appearance = Appearance90
        Me.UltraLabel29.AutoTranslate = True
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel29.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel29.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel29.TabIndex = 138
        Me.UltraLabel29.Text = "PSČ :"
        '
        'UltraLabel30
        '
        Appearance91.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance91
        Me.UltraLabel30.AutoTranslate = True
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel30.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel30.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel30.TabIndex = 136
        Me.UltraLabel30.Text = "Kraj :"
        '
        'UltraLabel31
        '
        Appearance92.TextHAlignAsString = "Right"
        Me.UltraLabel31.Appearance = Appearance92
        Me.UltraLabel31.AutoTranslate = True
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel31.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel31.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel31.TabIndex = 218
        Me.UltraLabel31.Text = "DIČ :"
        '
        'UltraLabel32
        '
        Appearance93.TextHAlignAsString = "Right"
        Me.UltraLabel32.Appearance = Appearance93
        Me.UltraLabel32.AutoTranslate = True
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel32.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel32.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel32.TabIndex = 137
        Me.UltraLabel32.Text = "Stát :"
        '
        'UltraTextEditor13
        '
        Me.UltraTextEditor13.AcceptsReturn = True
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor13.Appearance = Appearance94
        Me.UltraTextEditor13.AutoTranslate = True
        Me.UltraTextEditor13.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor13.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor13.MaxLength = 100
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor13.TabIndex = 222
        '
        'UltraTextEditor14
        '
        Appearance95.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor14.Appearance = Appearance95
        Me.UltraTextEditor14.AutoTranslate = True
        Me.UltraTextEditor14.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.TextHAlignAsString = "Center"
        EditorButton9.Appearance = Appearance96
        EditorButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton9.Key = "Get"
        EditorButton9.Text = "..."
        EditorButton9.Width = 20
        Me.UltraTextEditor14.ButtonsRight.Add(EditorButton9)
        Me.UltraTextEditor14.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor14.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor14.MaxLength = 80
        Me.UltraTextEditor14.Name = "UltraTextEditor14"
        Me.UltraTextEditor14.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor14.TabIndex = 212
        Me.UltraTextEditor14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor15
        '
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor15.Appearance = Appearance97
        Me.UltraTextEditor15.AutoTranslate = True
        Me.UltraTextEditor15.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor15.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor15.MaxLength = 20
        Me.UltraTextEditor15.Name = "UltraTextEditor15"
        Me.UltraTextEditor15.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor15.TabIndex = 220
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoTranslate = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton3.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton3.TabIndex = 248
        Me.RadioButton3.Text = "Neplátce DPH"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'UltraTextEditor16
        '
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor16.Appearance = Appearance98
        Me.UltraTextEditor16.AutoTranslate = True
        Me.UltraTextEditor16.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.TextHAlignAsString = "Center"
        Appearance99.TextVAlignAsString = "Middle"
        EditorButton10.Appearance = Appearance99
        EditorButton10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton10.Key = "Get"
        EditorButton10.Text = "z internetu"
        Me.UltraTextEditor16.ButtonsRight.Add(EditorButton10)
        Me.UltraTextEditor16.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor16.MaxLength = 20
        Me.UltraTextEditor16.Name = "UltraTextEditor16"
        Me.UltraTextEditor16.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor16.TabIndex = 219
        Me.UltraTextEditor16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel33
        '
        Appearance100.TextHAlignAsString = "Right"
        Me.UltraLabel33.Appearance = Appearance100
        Me.UltraLabel33.AutoTranslate = True
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel33.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel33.Size = New System.Drawing.Size(49, 17)
        Me.UltraLabel33.TabIndex = 217
        Me.UltraLabel33.Text = "IČ :"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoTranslate = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton4.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton4.TabIndex = 247
        Me.RadioButton4.Text = "Plátce DPH"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl28
        '
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(417, 190)
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.TextBox3)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(417, 190)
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
        Me.TextBox3.Size = New System.Drawing.Size(417, 190)
        Me.TextBox3.TabIndex = 197
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(417, 190)
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.MaxLength = 500
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(417, 190)
        Me.TextBox4.TabIndex = 198
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(419, 113)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPrintPrijemka)
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 595)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1190, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnPrintPrijemka
        '
        Me.btnPrintPrijemka.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance101.Image = My.Resources.Resources.Printer_16
        Me.btnPrintPrijemka.Appearance = Appearance101
        Me.btnPrintPrijemka.AutoTranslate = True
        Me.btnPrintPrijemka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPrintPrijemka.Location = New System.Drawing.Point(909, 10)
        Me.btnPrintPrijemka.Name = "btnPrintPrijemka"
        Me.btnPrintPrijemka.ShowOutline = False
        Me.btnPrintPrijemka.Size = New System.Drawing.Size(114, 25)
        Me.btnPrintPrijemka.TabIndex = 354
        Me.btnPrintPrijemka.Tag = "<LS:246#>"
        Me.btnPrintPrijemka.Text = "Tisk příjemky"
        '
        'UltraLabel14
        '
        Appearance102.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance102.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraLabel14.Appearance = Appearance102
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(1190, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel47)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel48)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label25)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(492, 217)
        '
        'btnCisDokDod3
        '
        Appearance103.Image = CType(resources.GetObject("Appearance103.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance103
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'UltraLabel47
        '
        Appearance104.TextHAlignAsString = "Right"
        Me.UltraLabel47.Appearance = Appearance104
        Me.UltraLabel47.AutoTranslate = True
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Location = New System.Drawing.Point(3, 12)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel47.TabIndex = 252
        Me.UltraLabel47.Text = "Doklad 1 :"
        '
        'btnCisDokDod2
        '
        Appearance105.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance105
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(431, 34)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        '
        'CboDokladDodavatele_1
        '
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance106
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
        Appearance107.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance107
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(431, 12)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        '
        'TxtDokladDodavatele_1
        '
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance108
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDokladDodavatele_3
        '
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance109
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel48
        '
        Appearance110.TextHAlignAsString = "Right"
        Me.UltraLabel48.Appearance = Appearance110
        Me.UltraLabel48.AutoTranslate = True
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Location = New System.Drawing.Point(3, 34)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel48.TabIndex = 280
        Me.UltraLabel48.Text = "Doklad 2 :"
        '
        'CboDokladDodavatele_3
        '
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance111
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_2
        '
        Appearance112.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance112
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label25
        '
        Appearance113.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance113
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(3, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Text = "Doklad 3 :"
        '
        'TxtDokladDodavatele_2
        '
        Appearance114.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance114
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnMainMenu
        '
        Me.pnMainMenu.Controls.Add(Me.UltraExplorerBar1)
        Me.pnMainMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMainMenu.Location = New System.Drawing.Point(0, 65)
        Me.pnMainMenu.Name = "pnMainMenu"
        Me.pnMainMenu.Size = New System.Drawing.Size(235, 530)
        Me.pnMainMenu.TabIndex = 432
        Me.pnMainMenu.Text = "Panel1"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Appearance115.BackColor = System.Drawing.Color.White
        Me.UltraExplorerBar1.Appearance = Appearance115
        Me.UltraExplorerBar1.AutoTranslate = True
        Me.UltraExplorerBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraExplorerBar1.ColumnSpacing = 0
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExplorerBar1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarItem1.Key = "Obecne"
        UltraExplorerBarItem1.Text = "Dodavatel & rekapitulace"
        UltraExplorerBarItem2.Key = "Items"
        UltraExplorerBarItem2.Text = "Položky dokladu"
        UltraExplorerBarItem3.Key = "ItemCheck"
        UltraExplorerBarItem3.Text = "Přejímka zboží"
        UltraExplorerBarItem4.Key = "Overeni"
        UltraExplorerBarItem4.Text = "Ověření položek"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4})
        UltraExplorerBarGroup1.Text = "Obecné"
        UltraExplorerBarItem5.Key = "CRM"
        Appearance116.Image = My.Resources.Resources.Business_Partners_Blue_Male_Red_Female
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance116
        UltraExplorerBarItem5.Text = "CRM"
        UltraExplorerBarItem6.Key = "Files"
        Appearance117.Image = My.Resources.Resources.attachment_16
        UltraExplorerBarItem6.Settings.AppearancesSmall.Appearance = Appearance117
        UltraExplorerBarItem6.Text = "Dokumenty (přílohy)"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem5, UltraExplorerBarItem6})
        UltraExplorerBarGroup2.Text = "Globální"
        UltraExplorerBarItem7.Key = "kontrola"
        Appearance118.Image = My.Resources.Resources.ok_161
        UltraExplorerBarItem7.Settings.AppearancesSmall.Appearance = Appearance118
        UltraExplorerBarItem7.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        UltraExplorerBarItem7.Text = "Kontrola vykrytí"
        UltraExplorerBarItem8.Key = "vydejka"
        Appearance119.Image = My.Resources.Resources.Document_Move_Up
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance119
        UltraExplorerBarItem8.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        UltraExplorerBarItem8.Text = "Vytvořit výdejku"
        UltraExplorerBarItem9.Key = "faktura"
        Appearance120.Image = My.Resources.Resources.Document_Move_Up
        UltraExplorerBarItem9.Settings.AppearancesSmall.Appearance = Appearance120
        UltraExplorerBarItem9.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        UltraExplorerBarItem9.Text = "Vytvořit /fakturu/paragon"
        UltraExplorerBarItem10.Key = "Prevod"
        Appearance121.Image = My.Resources.Resources.Document_Move_Right
        UltraExplorerBarItem10.Settings.AppearancesSmall.Appearance = Appearance121
        UltraExplorerBarItem10.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        UltraExplorerBarItem10.Text = "Převod chyb v dodávce"
        UltraExplorerBarItem11.Key = "pozice"
        Appearance122.Image = My.Resources.Resources.location_16
        UltraExplorerBarItem11.Settings.AppearancesSmall.Appearance = Appearance122
        UltraExplorerBarItem11.Text = "Přiřazení pozic"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10, UltraExplorerBarItem11})
        UltraExplorerBarGroup3.Text = "Nástroje"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Appearance123.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance123.BackColor2 = System.Drawing.Color.Transparent
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance123.ForeColor = System.Drawing.Color.DimGray
        Me.UltraExplorerBar1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance123
        Me.UltraExplorerBar1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraExplorerBar1.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.UltraExplorerBar1.GroupSettings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.UltraExplorerBar1.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.GroupSpacing = 0
        Me.UltraExplorerBar1.ItemSettings.AllowDragCopy = CType(1, Infragistics.Win.UltraWinExplorerBar.ItemDragStyle)
        Me.UltraExplorerBar1.ItemSettings.AllowDragMove = CType(1, Infragistics.Win.UltraWinExplorerBar.ItemDragStyle)
        Me.UltraExplorerBar1.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.Color.LightSkyBlue
        Appearance124.BackColor2 = System.Drawing.Color.DeepSkyBlue
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance124.ForeColor = System.Drawing.Color.White
        Me.UltraExplorerBar1.ItemSettings.AppearancesSmall.ActiveAppearance = Appearance124
        Appearance125.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance125.BorderColor2 = System.Drawing.Color.Gray
        Appearance125.FontData.BoldAsString = "False"
        Appearance125.FontData.SizeInPoints = 9.0!
        Me.UltraExplorerBar1.ItemSettings.AppearancesSmall.Appearance = Appearance125
        Appearance126.BackColor = System.Drawing.Color.LightSkyBlue
        Appearance126.BackColor2 = System.Drawing.Color.DeepSkyBlue
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance126.BorderColor = System.Drawing.Color.Transparent
        Appearance126.FontData.UnderlineAsString = "True"
        Appearance126.ForeColor = System.Drawing.Color.White
        Me.UltraExplorerBar1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance126
        Me.UltraExplorerBar1.ItemSettings.Height = 26
        Me.UltraExplorerBar1.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraExplorerBar1.ItemSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraExplorerBar1.ItemSettings.HotTrackStyle = CType(3, Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle)
        Me.UltraExplorerBar1.ItemSettings.Indent = 0
        Me.UltraExplorerBar1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.UltraExplorerBar1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Margins.Left = 0
        Me.UltraExplorerBar1.Margins.Right = 0
        Me.UltraExplorerBar1.Margins.Top = 0
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.ShowDefaultContextMenu = False
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(235, 530)
        Me.UltraExplorerBar1.StyleSetName = "ExpBar_SubControler"
        Me.UltraExplorerBar1.TabIndex = 369
        Me.UltraExplorerBar1.UseAppStyling = False
        Me.UltraExplorerBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.ViewStyle = CType(6, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 11, 30, 10, 12, 7, 420)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 11, 30, 10, 12, 7, 420)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Move_Down1
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 30)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1190, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisYear
        Me.ICaptionEditForm1.TabIndex = 433
        Me.ICaptionEditForm1.Text = "Dodací list"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(235, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 530)
        Me.Panel1.TabIndex = 436
        '
        'CtlLevelLock21
        '
        Me.CtlLevelLock21.AutoScroll = True
        Me.CtlLevelLock21.BackColor = System.Drawing.Color.White
        Me.CtlLevelLock21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlLevelLock21.Level1Text = "Obecné informace"
        Me.CtlLevelLock21.Level2Text = "Navedení položek"
        Me.CtlLevelLock21.Level3Text = "Přejímací protokol"
        Me.CtlLevelLock21.Level4Text = "Formální správnost"
        Me.CtlLevelLock21.Level5Text = "Příjem na sklad"
        Me.CtlLevelLock21.Level6Text = "Schválení úhrady"
        Me.CtlLevelLock21.Level7Text = ""
        Me.CtlLevelLock21.Level8Text = ""
        Me.CtlLevelLock21.Location = New System.Drawing.Point(1, 21)
        Me.CtlLevelLock21.Name = "CtlLevelLock21"
        Me.CtlLevelLock21.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.CtlLevelLock21.Size = New System.Drawing.Size(383, 193)
        Me.CtlLevelLock21.TabIndex = 428
        Me.CtlLevelLock21.ViewLevel1 = True
        Me.CtlLevelLock21.ViewLevel2 = True
        Me.CtlLevelLock21.ViewLevel3 = True
        Me.CtlLevelLock21.ViewLevel4 = True
        Me.CtlLevelLock21.ViewLevel5 = True
        Me.CtlLevelLock21.ViewLevel6 = False
        Me.CtlLevelLock21.ViewLevel7 = False
        Me.CtlLevelLock21.ViewLevel8 = False
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(1, 21)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(383, 165)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = False
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'AX_Prijem_Polozky1
        '
        Me.AX_Prijem_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Prijem_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Prijem_Polozky1.Name = "AX_Prijem_Polozky1"
        Me.AX_Prijem_Polozky1.Size = New System.Drawing.Size(954, 530)
        Me.AX_Prijem_Polozky1.TabIndex = 0
        '
        'Prijem_Chyby1
        '
        Me.Prijem_Chyby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Chyby1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Chyby1.Name = "Prijem_Chyby1"
        Me.Prijem_Chyby1.Size = New System.Drawing.Size(954, 530)
        Me.Prijem_Chyby1.TabIndex = 0
        '
        'Prijem_Prejimka1
        '
        Me.Prijem_Prejimka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Prejimka1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Prejimka1.Name = "Prijem_Prejimka1"
        Me.Prijem_Prejimka1.Size = New System.Drawing.Size(954, 530)
        Me.Prijem_Prejimka1.TabIndex = 0
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1190, 30)
        Me.IxlezaInfoPanel1.TabIndex = 434
        Me.IxlezaInfoPanel1.Visible = False
        '
        'DodaciList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1190, 639)
        Me.Controls.Add(Me.Doklad_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnMainMenu)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Name = "DodaciList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:224#>"
        Me.Text = "Přijatý doklad"
        Me.UltraTabPageControl22.ResumeLayout(False)
        CType(Me.IGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox2.ResumeLayout(False)
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.nm_Celkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_sDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Celkem_Cizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDoruceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Dodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraTabPageControl23.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.Doklad_Fill_Panel.ResumeLayout(False)
        CType(Me.TbcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcMain.ResumeLayout(False)
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.UltraTabPageControl20.PerformLayout()
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl26.PerformLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl29.ResumeLayout(False)
        Me.UltraTabPageControl29.PerformLayout()
        Me.UltraTabPageControl31.ResumeLayout(False)
        Me.UltraTabPageControl31.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMainMenu.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
