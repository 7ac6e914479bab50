' Declares, as fields of a form class built on Ixleza.Controls.IForm, the panels, labels, editors,
' combo boxes, buttons, tab controls and toolbar dock areas that the form works with. Nearly every
' field is WithEvents, so any method of this class whose Handles clause names one of them is wired
' to whatever object the field holds at that moment. Every field starts as Nothing, and nothing
' here creates, sizes or places a control. Because the class is Partial, these fields belong to
' the same type and the same instances as every other Partial declaration of Doklad_Paragon.
Partial Public Class Doklad_Paragon
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' This field's type comes from the Core namespace rather than Ixleza.Controls. Like the others
    ''' it is WithEvents, so assigning a new object moves Handles-bound handlers from the old object
    ''' to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Doklady_Poznamky1 As Core.Notes
    Friend WithEvents Doklad_Paragon_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnProvereni As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblVystavil As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' UltraLabel3, UltraLabel10, CboMesic and UltraLabel12 are Public, so code outside the
    ''' assembly can reach them, while the Friend fields around them stay inside it. Narrowing any
    ''' of these four to Friend would break any outside code that uses them.
    ''' </summary>
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' This combo and the other UltraComboEditor fields come straight from Infragistics
    ''' UltraWinEditors, not from the Ixleza.Controls wrappers. Their events and properties are
    ''' therefore the Infragistics ones.
    ''' </summary>
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' Each suffix _1 to _3 pairs a combo box with a text editor of the same suffix, and three
    ''' buttons numbered 1 to 3 sit beside them. These are separate fields, not an array, so code
    ''' that treats all three sets alike must name each field.
    ''' </summary>
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CtlOdberatel1 As ctlOdberatel
    Friend WithEvents CtlPrijemce1 As ctlPrijemce
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Zalohy1 and CtlPolozkyDokladu1 use types from IxleZa.Vydej, while most controls use
    ''' Ixleza.Controls. Visual Basic resolves names without regard to case, so IxleZa and Ixleza
    ''' name the same root namespace.
    ''' </summary>
    Friend WithEvents Zalohy1 As IxleZa.Vydej.Zalohy
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents nText2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents nText1 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnPredpis As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents PnCiziMena As System.Windows.Forms.Panel
    Friend WithEvents LblCelkemCizi As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz_Ucetni As Ixleza.Controls.INumericEditor
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents lblDatumVystaveni As Ixleza.Controls.ILabel
    Friend WithEvents chkUseBonusSystem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ItemsList_Panel As System.Windows.Forms.Panel
    Friend WithEvents btnsCRM As Ixleza.Controls.IStandardButton
    Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents tbItems As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The four _UltraTabPageControl2_ fields each cover one edge: Left, Right, Top and Bottom.
    ''' They are Infragistics dock areas, into which a toolbars manager docks toolbars along that
    ''' edge.
    ''' </summary>
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The field is typed as Ixleza.Controls.IToolbar, so any handler bound to it through Handles
    ''' receives the events that type exposes.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    ''' <summary>
    ''' The _Doklad_Faktura_ dock areas follow the same pattern, with one field for each of the four
    ''' edges.
    ''' </summary>
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnIntrastat As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' Unlike the other buttons, this field is typed Ixleza.Controls.NButton, so its events and
    ''' properties come from that type rather than from IStandardButton.
    ''' </summary>
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar

#Region "Declarations"

    ''' <summary>
    ''' Being Private and not WithEvents, this container raises no events into the class. Components
    ''' added to it can be disposed together through it, and it stays Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents CtlPolozkyDokladu1 As IxleZa.Vydej.ctlPolozkyDokladu
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
#End Region

End Class
