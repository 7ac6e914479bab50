' A wizard form for entering a received document, either an invoice, an advance or a delivery
' note, with its supplier, dates, currency, VAT options and cost centre. The constructor builds
' the designer controls and registers the form with the shared resource manager. It then checks
' the option that matches the requested document type and fills the month, year, date and
' cost-centre fields with defaults. Last, it loads the document kinds and updates the buttons. The
' read-only ID property reports the private iID value. The two EDI fields can hold parsed invoice
' or delivery-note data for the form to use.
Imports Core.Ciselniky
Imports IxleZa.EDI
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Periody
Imports Ixleza.Partneri
Imports IxleZa.EDI.Doklady
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinTabControl


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddDokladWizard
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Backing value for the read-only ID property. It starts at -1, and ID returns -1 until this
    ''' field is given another value.
    ''' </summary>
    Private iID As Integer = -1
    Private Loaded As Boolean = False
    Private EDIFileLoaded As Boolean = False
    ''' <summary>
    ''' EDI invoice data held by the form. It is Nothing until assigned, so any reader must check
    ''' for Nothing first.
    ''' </summary>
    Private ediFaktura As IxleZa.EDI.Doklady.Faktura.Faktura.FakturaData
    ''' <summary>
    ''' EDI delivery-note data, kept apart from the invoice data. Like ediFaktura, it starts as
    ''' Nothing.
    ''' </summary>
    Private ediDodaciList As IxleZa.EDI.Doklady.DodaciList.DodaciList.DodaciListData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CboDruhDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkZavazekMimoIS As Ixleza.Controls.IStandardCheckBox
    Public WithEvents ctlDodavatel As Ixleza.Partneri.ctlPartner
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents DT_DPH As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents CtlFakturuje As Ixleza.Partneri.ctlPartner
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents CboMena1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents OptFaktura As Ixleza.Controls.IStandardOption
    Friend WithEvents OptZaloha As Ixleza.Controls.IStandardOption
    Friend WithEvents OptDodaciList As Ixleza.Controls.IStandardOption
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Cbo_Mesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Rok_Mesic As Ixleza.Controls.INumericEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents tbWizard As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ChkOtevrit As Ixleza.Controls.IStandardCheckBox
    Public WithEvents BtnPrev As Ixleza.Controls.IStandardButton
    Public WithEvents BtnNext As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents OptPolozkyRucne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPolozkyObjednavky As Ixleza.Controls.IStandardOption

    ''' <summary>
    ''' Exposes iID to callers. The form offers no public setter, so outside code can only read it.
    ''' </summary>
    Public ReadOnly Property ID() As Integer
        Get
            ID = iID
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent must run first, because every control used below is created there and
    ''' would be Nothing before that call.
    ''' </summary>
    Public Sub New(ByVal TypPrijtehoDokladu As Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur)
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)


        ' Any enum value not listed here leaves all three type options as the designer set them.
        Select Case TypPrijtehoDokladu
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.FAKTURA
                OptFaktura.Checked = True
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.DODACI_LIST
                OptDodaciList.Checked = True
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.ZALOHA
                OptZaloha.Checked = True
        End Select

        ' Fills the month combo through the shared period helper, passing the current month. The
        ' year editor then gets the current year, so a new form opens on today's month and year.
        Core.Periody.UI.SeznamMesicu(Cbo_Mesic, Now.Month, False, True)
        nm_Rok_Mesic.Value = Now.Year
        ' All four dates default to the moment the form is built, including the time of day that
        ' Now carries.
        DT_Vystaveni.Value = Now
        DT_DUZP.Value = Now
        DT_Splatnost.Value = Now
        DT_DPH.Value = Now
        ' Lists the cost centres and passes the current session's cost-centre ID.
        Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

        ' Called only after the type option and the default values are set, so the document-kind
        ' list and the buttons start from that state.
        NacistDruhyDokladu(1, False)
        SetTlacitka()

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When disposing is False,
        ' only the base class cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
