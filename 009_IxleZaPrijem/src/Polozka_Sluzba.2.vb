Option Explicit On
Imports IxleZa.Opravy
Imports Core.Data.SqlClient
Imports Core.Ciselniky
Imports Core.Shared
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.EDI
Imports Ixleza

Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' These fields are WithEvents, so any Handles clause on them follows whatever instance the
    ''' field holds. Assigning a new control moves those handlers to it, and assigning Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Label1, Label4, Label9, the lblMena_ labels and CboSluzba are Public rather than Friend, so
    ''' code in other assemblies can reach them. Narrowing them would break any such caller.
    ''' </summary>
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Each editor ending in _Cizi has a partner of the same name without that suffix.
    ''' nm_Sleva_Procenta is the only editor with no partner.
    ''' </summary>
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' The lblMena_Cizi, lblMena_ and LblKurz_ labels each form a numbered set of six, 1 through 6,
    ''' declared out of numeric order.
    ''' </summary>
    Public WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCiSluzby As Ixleza.Controls.IStandardButton
    Public WithEvents CboSluzba As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkMinusem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
End Class
