Imports Ixleza.Controls
Imports Infragistics.Win
Imports Core
Partial Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkGEIS_D12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkSobotniDoprava As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkGEIS_TelAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkGEIS_SMSAvizo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        Me.AddNewMode = AddNewMode
        Nacist()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents btnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents Files_Attached2 As Core.FilesView
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label32 As Ixleza.Controls.ILabel
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Label37 As Ixleza.Controls.ILabel
    Friend WithEvents Label38 As Ixleza.Controls.ILabel
    Friend WithEvents Label39 As Ixleza.Controls.ILabel
    Friend WithEvents Label40 As Ixleza.Controls.ILabel
    Friend WithEvents Label41 As Ixleza.Controls.ILabel
    Friend WithEvents Label42 As Ixleza.Controls.ILabel
    Friend WithEvents Label43 As Ixleza.Controls.ILabel
    Friend WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents Label45 As Ixleza.Controls.ILabel
    Friend WithEvents Prijemce_Email As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Mobil As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Fax As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Telefon As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_PSC As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_DIC As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_IC As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Stat As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Kraj As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Okres As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Mesto As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Ulice As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijemce_Nazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Email As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Mobil As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Fax As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Telefon As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_PSC As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_DIC As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_IC As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Stat As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Kraj As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Okres As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Mesto As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_Ulice As Ixleza.Controls.ITextEditor
    Friend WithEvents Odesilatel_NazevFirmy As Ixleza.Controls.ITextEditor
    Friend WithEvents Hodnota_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Hodnota_VarSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents Hodnota_SpecSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents Hodnota_KonstSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents Hodnota_CisloUctu As Ixleza.Controls.ITextEditor
    Friend WithEvents Label35 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Hodnota_KodBanky As Ixleza.Controls.ITextEditor
    Friend WithEvents Label46 As Ixleza.Controls.ILabel
    Friend WithEvents Label47 As Ixleza.Controls.ILabel

End Class
