' Declares part of a form class derived from Ixleza.Controls.IForm: its state fields, many control
' declarations, the constructor, and the helpers that lock and unlock editing. The constructor
' first stores the passed identifiers, exchange rate and mode. It then fills the currency labels
' and calls Nacist. Finally it checks right 386 and, if that right is refused, shows a warning and
' calls OnLock. Loaded becomes True only at the very end, so it is False throughout construction.
Imports Core.NETCore.Ciselniky
Imports Core
Imports Core.NETCore.Users

Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set from the constructor argument of the same name. The Me. qualifier there is needed
    ''' because the parameter hides this field.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private iUlozeno As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor's last statement, after loading and any locking are done.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' The value -1 means an identifier has not been assigned yet. The constructor overwrites this
    ''' field and the four below it with its arguments.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDObjednavka As Integer = -1
    Private iIDDodavatel As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' The default of 1.0 is replaced by the Kurz argument in the constructor.
    ''' </summary>
    Private iKurz As Double = 1.0R

    Public WithEvents ILabel5 As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmZruseno As Ixleza.Controls.INumericEditor
    Friend WithEvents nmDodano As Ixleza.Controls.INumericEditor
    Public WithEvents lblStav As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlBuyInfo1 As ctlBuyInfo
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' Like the other identifiers, starts at -1 and is set from the IDPripad argument.
    ''' </summary>
    Private iIDPripad As Integer = -1

#Region "CTOR"

    ''' <summary>
    ''' The arguments must be stored before Nacist runs, because that call comes after all the
    ''' assignments below.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDObjednavka As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal IDPripad As Integer)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.AddNewMode = AddNewMode
        iIDDodavatel = IDDodavatel
        iIDObjednavka = IDObjednavka
        iID = ID
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz
        iIDPripad = IDPripad

        ' Ciselnik.GetItem is called once for the foreign currency id. Its text is then copied
        ' into the other four labels, so all five show the same value.
        Me.lblMena_Cizi1.Text = Ciselnik.GetItem(iIDMenaCizi, 2)
        Me.lblMena_Cizi2.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi3.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi4.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi5.Text = Me.lblMena_Cizi1.Text

        ' Loading happens before the rights check, so the form is filled with data even when it
        ' ends up read-only.
        Me.Nacist()
        ' When OveritOpravneni returns False for right 386, the form stays open but cannot be
        ' edited.
        If Not AccessRightManager.OveritOpravneni(386, False) Then
            ' The supervisor flag of the current user is passed on to the info panel along with
            ' the warning.
            Me.IxlezaInfoPanel1.InitInfoPanel("Oprávnění", "Nemáte oprávnění pro provádění změn.", Core.IxlezaInfoPanel.LabelTypes.Warning, CurrentConnection.mdCurrent.User.IsSupervisor)
            Me.OnLock()
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' Disables the OK and retry buttons and the price panel, and marks three child controls
    ''' read-only. OnUnlock reverses exactly these settings, so a control added to one method must
    ''' also be added to the other.
    ''' </summary>
    Private Sub OnLock()
        BtnOK.Enabled = False
        BtnRetry.Enabled = False

        pnPirceInfo.Enabled = False

        Vazby_Objednavky_Odberatele1.iReadOnly = True
        CtlProductGroup1.isReadOnly = True

        Polozka_Minicross1.isReadOnly = True
    End Sub

    ''' <summary>
    ''' Restores every setting that OnLock changes.
    ''' </summary>
    Private Sub OnUnlock()
        BtnOK.Enabled = True
        BtnRetry.Enabled = True
        pnPirceInfo.Enabled = True

        Vazby_Objednavky_Odberatele1.iReadOnly = False
        CtlProductGroup1.isReadOnly = False
        Polozka_Minicross1.isReadOnly = False
    End Sub
#End Region

#Region "Form Events"

    Friend WithEvents Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TxtPoznamky1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TxtPoznamky2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmOdecet As Ixleza.Controls.INumericEditor
    Friend WithEvents pnPirceInfo As System.Windows.Forms.Panel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents DT_Termin As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel11455 As Ixleza.Controls.ILabel
    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents lblEDIQtyOther As Ixleza.Controls.ILabel
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Public WithEvents lblEDIQtyPrimary As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

#End Region

    'overrides dispose to clean up the component list
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is disposed only on an explicit Dispose. The base class is
        ' disposed in both cases.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno pro návrháře formulářů Windows
    Private components As System.ComponentModel.IContainer

    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Polozka_Minicross1 As Core.ctlMinicrossItem

    Private iPrijatoNaSklad As Boolean = False

End Class
