Partial Class FrmInterniDoklad
    Inherits Ixleza.Controls.IForm

    Private iID As Integer = -1
    Private AddNewMode As Boolean = False
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Private Loaded As Boolean = False

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        Me.AddNewMode = AddNewMode
        iID = ID
        Nacist()
        Loaded = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents FrmInterniDoklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Ucto_Denik_Likvidace1 As Core.NETCore.Accounting.GUI.Ucto_Denik_Likvidace
    Friend WithEvents OptPohledavka As Ixleza.Controls.IStandardOption
    Friend WithEvents OptZavazek As Ixleza.Controls.IStandardOption
    Public WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents TxtVarSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Cbo_Zarazeni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtKonstSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSpecSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents OptVazbaZamKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVazbaAdrKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl10 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage10 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents OptNeutralni As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label799 As Ixleza.Controls.ILabel
    Friend WithEvents OptVazbaZadna As Ixleza.Controls.IStandardOption
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents nm_Castka_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents LblMena As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents LblMenaCizi As Ixleza.Controls.ILabel
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnUnlock7 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnUnlock6 As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents BtnPodpis7 As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum_SchvaleniUhrady As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel_SchvaleniUhrady As Ixleza.Controls.ILabel
    Friend WithEvents BtnPodpis6 As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum_Zauctovani As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel_Zauctovani As Ixleza.Controls.ILabel
    Friend WithEvents BtnUnlock4 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPodpis4 As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum_FormalniSpravnost As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel_FormalniSpravnost As Ixleza.Controls.ILabel
End Class
