' Partial class Doklad_Zaloha is an IForm that holds the editors, tabs and buttons for one record,
' identified by iID. The constructor first builds the controls and stores the ID. It then calls
' Nacist, forces the controls to be created and processes pending window messages. Next it asks
' Core.Periody.Overovani.Uzamceno whether that ID is locked and shows or clears a banner on
' InfoLabel1 to match. The private fields start as -1 IDs, a rate of 1 and False flags, and Loaded
' turns True only at the end of the constructor.
Imports Ixleza.Controls
Imports Ixleza.Ciselniky
Imports Ixleza.DataObj
Imports Ixleza.DT
Imports Ixleza.Razitka
Imports Ixleza.Konfigurace
Imports Ixleza.SpravceUkolu
Imports Ixleza.Login
Imports Core.Periody

Partial Public Class Doklad_Zaloha
    Inherits IForm                  ' NEPOUZIVAT CONTAINER WARNING

    ''' <summary>
    ''' These fields are declared outside the designer region but are still WithEvents, so any
    ''' Handles clause bound to them follows whatever control is assigned to the field.
    ''' </summary>
    Friend WithEvents BtnZmenitKurz As Ixleza.Controls.IStandardButton
    Friend WithEvents FilesView1 As Core.FilesView
    ''' <summary>
    ''' CboTypZalohy and UltraLabel25 are Public while their neighbours are Friend, so code outside
    ''' this assembly can reach them.
    ''' </summary>
    Public WithEvents CboTypZalohy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Zaloha_DPHDoklady1 As Zaloha_DPHDoklady
    Friend WithEvents Doklad_Zaloha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_CRM1 As Ixleza.Partneri.ctlCRM
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents CtlLevelLock1 As Core.ctlLevelLock
    Public WithEvents UltraLabel25 As Ixleza.Controls.ILabel


    Private iID As Integer = -1                                     'ID Dokladu

    ''' <summary>
    ''' Loaded is False for the whole constructor, including during Nacist and DoEvents, and becomes
    ''' True only as its last statement.
    ''' </summary>
    Private Loaded As Boolean = False    'Zdali je již naètena celá tabulka

    ' Query row
    Private iID_Mena As Integer = -1
    ''' <summary>
    ''' An ID of -1 marks the value as not yet assigned.
    ''' </summary>
    Private iID_Mena_Cizi As Integer = -1
    ''' <summary>
    ''' The rate starts at 1, a neutral multiplier, until a loaded value replaces it.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' These flags stay False unless loading sets them.
    ''' </summary>
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False


#Region "NOVY/EDITACE"

    ''' <summary>
    ''' The order matters here. The designer controls must exist before anything writes to them, and
    ''' iID must be stored before Nacist runs, because the banner check below uses the same ID.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.


        Me.iID = ID

        ' NACATENI DAT A NASTAVENI Z DB
        Call Nacist()

        ' CreateControl creates the window handles for the form and its visible children before
        ' the form is shown.
        Me.CreateControl()

        ' DoEvents lets queued messages run at this point, so event handlers may fire while Loaded
        ' is still False.
        System.Windows.Forms.Application.DoEvents()

        ' Uzamceno is given the record ID, and its Boolean result alone decides which branch runs.
        If Core.Periody.Overovani.Uzamceno(iID) Then    'Myslim ze super
            ' The banner text is localized entry 1418, and the current form height is passed along
            ' with it.
            Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1418), Me.Height)
        Else
            ' If the ID is not locked, any banner text is cleared.
            Me.InfoLabel1.ResetInfoText()
        End If
        ' This is the last step of construction, so Loaded is True only after loading, control
        ' creation and the lock check have all finished.
        Loaded = True


    End Sub

#End Region


#Region " Windows Form Designer generated code "

    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton


    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit dispose, while the base class
        ' Dispose is called on both paths.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TbcDodavatel As Ixleza.Controls.ITabControl

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor

    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label50 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboKonstSymbol As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboVyrizuje As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblInterniCislo As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TbcMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GB_RozpisDPH As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblPredpisInfo As Ixleza.Controls.ILabel
    Friend WithEvents TxtKurz As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Nase As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' These five editors pair with nm_BezDPH, nm_DPH, nm_sDPH, nm_Zaokrouhleni and nm_Celkem, and
    ''' the LblMena_Cizi and LblMena_Nase labels sit beside them.
    ''' </summary>
    Friend WithEvents nm_BezDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_DPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_sDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Zaokrouhleni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Celkem_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_BezDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Celkem As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zaokrouhleni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_sDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Dph2 and Dph1 are two separate instances of the same DPH control, each paired with its own
    ''' label.
    ''' </summary>
    Friend WithEvents Dph2 As IxleZa.Prijem.DPH
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Dph1 As IxleZa.Prijem.DPH
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' AX_Prijem_Polozky1 is a designer-placed instance of the AX_Prijem_Polozky control, wired
    ''' with WithEvents like the other fields.
    ''' </summary>
    Friend WithEvents AX_Prijem_Polozky1 As IxleZa.Prijem.AX_Prijem_Polozky
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' UltraTabPageControl3 is the last page control declared in this region.
    ''' </summary>
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
#End Region

End Class
