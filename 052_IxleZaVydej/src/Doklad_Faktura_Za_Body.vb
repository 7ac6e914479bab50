' Sets up a form for one document identified by ID and decides whether it may be edited. The
' constructor builds the designer controls, adds a drop-down entry to the main bar, stores the ID
' and the add-new flag, and then runs InitForm. InitForm calls Nacist, runs four status checks on
' the document (cancelled, printed, locked, sent by e-mail), shows a matching message in the info
' panel and sets IsReadOnly from the first case that applies. SetControls then applies that flag
' to the editing controls, and Loaded becomes True only after all of this has finished.
Imports Core
Imports Core.NETCore.Doklady.Vydane
Imports Core.Periody

Partial Class Doklad_Faktura_Za_Body
  Inherits Ixleza.Controls.IForm

#Region " Private Variables "

  Private iIDDopravaPoddoprava As Integer = -1
  ''' <summary>
  ''' Set only by the constructor. The constructor parameter has the same name and shadows this
  ''' field, which is why the assignment has to use Me.
  ''' </summary>
  Private AddNewMode As Boolean = False
  Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
#End Region

#Region " Properties "

  ''' <summary>
  ''' Stays False while the constructor, Nacist and SetControls run. InitForm sets it to True as its
  ''' very last step, after the controls have been enabled or disabled.
  ''' </summary>
  Private Loaded As Boolean = False
  ''' <summary>
  ''' Decided once in InitForm from the document's status and then read by SetControls. No other
  ''' shown code changes it, so calling SetControls again reapplies the same state.
  ''' </summary>
  Private IsReadOnly As Boolean = False

  ''' <summary>
  ''' Order matters: InitializeComponent must come first, the ID must be stored before InitForm, and
  ''' InitForm must run last because it reads ID and configures controls that already have to exist.
  ''' </summary>
  Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
    InitializeComponent()

    ' Runs after InitializeComponent because IFormMainBar1 is declared without New and must
    ' already exist when its CustomMenus collection is used. The entry has no caption and opens
    ' the drop-down menu keyed "pmTools".
    Dim CustomMenu As New Ixleza.Controls.IFormMainBarCustomMenu
    CustomMenu.IsDropDown = True
    CustomMenu.Key = "DocNumber"
    CustomMenu.DropDownMenuKey = "pmTools"
    CustomMenu.Text = ""
    IFormMainBar1.CustomMenus.Add(CustomMenu)


    ' ID must be set here, before InitForm, because all four status queries in InitForm are made
    ' with it.
    Me.ID = ID : Me.AddNewMode = AddNewMode
    InitForm()
  End Sub

  ''' <summary>
  ''' The If/ElseIf chain gives the states a fixed priority: cancelled, then printed, then sent by
  ''' e-mail without a lock, then locked. For example, a document that is both printed and cancelled
  ''' shows only the STORNO panel. In both cases the form ends up read-only.
  ''' </summary>
  Private Sub InitForm()
    Nacist()

    ' test zda byl doklad již vytisknut
    Dim IsStorno, IsTisknuto, IsUzamceno, IsOdeslanoemailem As Boolean
    ' All four flags are fetched before any branching, so each query runs on every load even when
    ' an earlier state already decides the outcome.
    IsStorno = Doklad.StornoDocumentSimple(ID)
    IsTisknuto = Doklad.Tisknuto(ID)
    IsUzamceno = Overovani.Uzamceno(ID)
    IsOdeslanoemailem = Doklad.SentByEmail(ID)
    If IsStorno Then
      IxlezaInfoPanel1.InitInfoPanel("STORNO", Translator.LocalizedString(1093), Core.IxlezaInfoPanel.LabelTypes.Error, CurrentConnection.mdCurrent.User.IsSupervisor)
      IsReadOnly = True
    ElseIf IsTisknuto Then
      ' A printed document gets a different message depending on whether it was also e-mailed, but
      ' it is read-only in either case.
      If IsOdeslanoemailem Then
        IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", "Doklad byl vytisknut a odeslán e-mailem. Nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Error, CBool(IIf(CurrentConnection.mdCurrent.User.IsSupervisor Or NETCore.Users.AccessRightManager.OveritOpravneni(373, False), True, False)))
        'Pokud je nastaveno Oprávnění editace vyfakturovaného dokladu - 373 umožní editovat doklad, i když je vystaven v jiném období
      Else
        IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", Translator.LocalizedString(1094), Core.IxlezaInfoPanel.LabelTypes.Error, CBool(IIf(CurrentConnection.mdCurrent.User.IsSupervisor Or NETCore.Users.AccessRightManager.OveritOpravneni(373, False), True, False)))
        'Pokud je nastaveno Oprávnění editace vyfakturovaného dokladu - 373 umožní editovat doklad, i když je vystaven v jiném období
      End If
      IsReadOnly = True
    ElseIf IsOdeslanoemailem AndAlso Not IsUzamceno Then
      IxlezaInfoPanel1.InitInfoPanel("INFO", "Doklad byl odeslán e-mailem.", Core.IxlezaInfoPanel.LabelTypes.Info, False)
      IsReadOnly = False
    ElseIf IsUzamceno Then
      ' A document that is locked but neither cancelled nor printed reaches this branch. The
      ' fourth argument is just the supervisor flag, without the permission 373 check used for
      ' printed documents.
      IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", Translator.LocalizedString(1095), Core.IxlezaInfoPanel.LabelTypes.Error, CurrentConnection.mdCurrent.User.IsSupervisor)
      IsReadOnly = True
    Else
      ' When no status applies, the panel is closed instead of being left with text from an
      ' earlier state.
      IxlezaInfoPanel1.CloseInfoPanel()
      IsReadOnly = False
    End If
    ' Called only after the chain has finished, so the controls receive the final value of
    ' IsReadOnly.
    SetControls()
    Loaded = True
  End Sub

  ''' <summary>
  ''' Public, so it can be called again after IsReadOnly changes. It only pushes the current flag
  ''' into the controls and reads nothing back.
  ''' </summary>
  Public Sub SetControls()
    Dim Enabler As Boolean = Not IsReadOnly

    ' These three composite controls are given the read-only flag itself through their own
    ' IsReadOnly property instead of having Enabled switched.
    CtlOdberatel1.IsReadOnly = IsReadOnly : CtlPrijemce1.IsReadOnly = IsReadOnly : Synaptic_Vydej_Polozky1.isReadOnly = IsReadOnly

    ' All remaining editors, combos and buttons use Enabled = Not IsReadOnly. When the document is
    ' read-only they are all disabled together, and when it is editable they are all enabled.
    Me.DT_Vystaveni.Enabled = Enabler : Me.DT_ZdanPlneni.Enabled = Enabler
    Me.DT_Splatnost.Enabled = Enabler : Me.CboDoprava.Enabled = Enabler : Me.cboDopravaPoddoprava.Enabled = Enabler : Me.CboFormaUhrady.Enabled = Enabler
    Me.CboMesic.Enabled = Enabler : Me.nm_Rok.Enabled = Enabler
    Rozpis_DPH1.Enabled = Enabler
    Me.TxtPoznamka.Enabled = Enabler
    Me.CboDokladDodavatele_1.Enabled = Enabler : Me.CboDokladDodavatele_2.Enabled = Enabler : Me.CboDokladDodavatele_3.Enabled = Enabler
    Me.TxtDokladDodavatele_1.Enabled = Enabler : Me.TxtDokladDodavatele_2.Enabled = Enabler : Me.TxtDokladDodavatele_3.Enabled = Enabler
    Me.btnCisDokDod1.Enabled = Enabler : Me.btnCisDokDod2.Enabled = Enabler : Me.btnCisDokDod3.Enabled = Enabler
  End Sub
#End Region

  ''' <summary>
  ''' Declared WithEvents so that event handlers using Handles clauses can attach to these controls
  ''' once InitializeComponent has assigned them.
  ''' </summary>
  Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents CtlPolozkyDokladuSmazane1 As IxleZa.Vydej.ctlPolozkyDokladuSmazane
  Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
  Friend WithEvents btnIntrastat As Ixleza.Controls.IStandardButton
  Friend WithEvents btnZmeny As Ixleza.Controls.NButton
  Friend WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
  Friend WithEvents Doklady_Poznamky1 As Core.Notes
  Friend WithEvents Zalohy1 As IxleZa.Vydej.Zalohy
  Friend WithEvents Doklad_Faktura_Fill_Panel As System.Windows.Forms.Panel
  Friend WithEvents pnPredpis As System.Windows.Forms.Panel
  Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
  Friend WithEvents Panel6 As System.Windows.Forms.Panel
  Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
  Friend WithEvents btnProvereni As Ixleza.Controls.IStandardButton
  Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
  Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents CtlOdberatel1 As IxleZa.Vydej.ctlOdberatel
  Friend WithEvents CtlPrijemce1 As IxleZa.Vydej.ctlPrijemce
  Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents CtlOdberatel2 As IxleZa.Vydej.ctlOdberatel
  Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents CtlPrijemce2 As IxleZa.Vydej.ctlPrijemce
  Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
  Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
  Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
  Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
  Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
  Friend WithEvents lblVystavil As Ixleza.Controls.ILabel
  Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
  Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents Panel5 As System.Windows.Forms.Panel
  Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
  Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents tbItems As Ixleza.Controls.ITabControl
  Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents ItemsList_Panel As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
  Friend WithEvents btnsCRM As Ixleza.Controls.IStandardButton
  Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
  Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Private components As System.ComponentModel.IContainer
  Friend WithEvents Label21 As Ixleza.Controls.ILabel
  Friend WithEvents Label5 As Ixleza.Controls.ILabel
  Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
  Private IsWorking As Boolean = False

End Class
