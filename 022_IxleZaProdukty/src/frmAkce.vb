' Declares the fields of the partial form class frmAkce, which derives from Ixleza.Controls.IForm.
' The fields hold the form's controls: Infragistics combo editors, picture boxes, tab pages,
' panels and toolbar dock areas, along with Ixleza labels, check boxes, text editors and buttons.
' Every control field is declared WithEvents, so any method of the class can handle its events
' with a Handles clause. Reassigning such a field moves those handlers from the old control to the
' new one. No field is initialised here, so each stays Nothing until it is assigned, and using it
' earlier throws a NullReferenceException.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.Shared
Imports Infragistics.Win

Partial Public Class frmAkce
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Add_ProduktAkce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypCilovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTypAkce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' pnImageLarge is followed by an UltraPictureBox, an IToolbar manager and four
    ''' UltraToolbarsDockArea fields named for its left, right, top and bottom edges. The same
    ''' grouping repeats for pnImageSmall and again for Panel1, so a new picture area would need its
    ''' own manager and its own set of four dock areas.
    ''' </summary>
    Friend WithEvents pnImageLarge As System.Windows.Forms.Panel
    Friend WithEvents picbox_Image As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents _pnImageLarge_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnImageLarge_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnImageLarge_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnImageLarge_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pnImageSmall As System.Windows.Forms.Panel
    Friend WithEvents _pnImageSmall_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnImageSmall_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnImageSmall_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnImageSmall_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents picbox_smallimage As Infragistics.Win.UltraWinEditors.UltraPictureBox
    ''' <summary>
    ''' An UltraTabSharedControlsPage holds controls that are shown on every tab of an
    ''' UltraTabControl, while each UltraTabPageControl holds the controls of a single tab. Moving a
    ''' control between these pages therefore changes on which tabs it appears.
    ''' </summary>
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    ''' <summary>
    ''' UltraLabel2 and UltraLabel3 are Private, unlike the Friend fields around them. Code
    ''' elsewhere in the assembly cannot reach them, although methods of this class still can.
    ''' </summary>
    Private WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkDisableMinProfit As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboDorvoniaZobrazeniKde As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblDorvoniaZobrazit As Ixleza.Controls.ILabel
    Friend WithEvents chkShow_LoginPage As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkShow_Katalog As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkShow_WelcomePage As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnHTML As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents chkVzdyAkcniCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDoVyprodani As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' CtlSPECPolozky1, together with CenoveAkcePolozky1, CenoveAkcePolozkyZaBodySkupiny1 and
    ''' CenoveAkcePolozkyZaBodyKarty1 below, is typed by a name written without a namespace. Each of
    ''' those types must therefore resolve from this class's own namespace or from the imported Core
    ''' and Core.Shared namespaces.
    ''' </summary>
    Friend WithEvents CtlSPECPolozky1 As ctlSPECPolozky
    Friend WithEvents chkDoNotShowRightSideIfMainPage As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkShow_AtRightBanners As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkShow_SliderContent As Ixleza.Controls.IStandardCheckBox
    ''' <summary>
    ''' rbShowProds is an UltraOptionSet, which lets the user pick one item from several.
    ''' chkShowProds beside it is a separate check box, and the code here sets up no link between
    ''' the two.
    ''' </summary>
    Friend WithEvents rbShowProds As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents chkShowProds As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents picbox_slider As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager3 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chkShowAll As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkMaloobchod As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtAdresaProkliku As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboPageLink As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CenoveAkcePolozkyZaBodySkupiny1 As CenoveAkcePolozkyZaBodySkupiny
    Friend WithEvents CenoveAkcePolozkyZaBodyKarty1 As CenoveAkcePolozkyZaBodyKarty
    ''' <summary>
    ''' Unlike the controls, components is a Private IContainer and is not declared WithEvents. No
    ''' Handles clause can bind to it, and only code inside the class can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CenoveAkcePolozky1 As CenoveAkcePolozky
    ''' <summary>
    ''' Because these fields use WithEvents, any Handles clause must name ChkPotvritOdberatele,
    ''' BtnOK, BtnStorno and the other fields exactly as spelled. Renaming a field without updating
    ''' those clauses stops the class from compiling.
    ''' </summary>
    Friend WithEvents ChkPotvritOdberatele As Ixleza.Controls.IStandardCheckBox

End Class
