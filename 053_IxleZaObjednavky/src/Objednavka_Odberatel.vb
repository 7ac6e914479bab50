' Backs an order form for one record: the constructor stores the record ID and the add-new flag,
' then calls Nacist. It then gates editing on access right 389 and, for a user in call-center
' mode, locks CtlPrijemce1. The ID fields start at -1 and iKurz starts at 1 until code assigns
' them. Loaded turns True only after every constructor step has run.
Partial Public Class Objednavka_Odberatel
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Overwritten by the constructor's ID argument, so -1 is only the value before construction
    ''' finishes.
    ''' </summary>
    Private iID As Integer = -1
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Assigned from the constructor argument of the same name and never changed elsewhere in the
    ''' code shown here.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Ulozeno As Boolean = False
    Private iMeziskladova As Boolean = False
    Private iIDSkladZdroj As Integer = -1

    ''' <summary>
    ''' Both currency IDs start at -1 and are never assigned in the code shown here.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1

    Private iIDDopravaPoddoprava As Integer = -1


    Friend WithEvents tbCustomer As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbDefault As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    ''' <summary>
    ''' Starts at 1; no code shown here changes it.
    ''' </summary>
    Private iKurz As Double = 1

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        iID = ID
        ' Me. is required because the parameter has the same name as the field. Without it, the
        ' parameter would be assigned to itself and the field would stay False.
        Me.AddNewMode = AddNewMode

        ' Runs only after iID and AddNewMode are set, so it sees the caller's values. It also runs
        ' before the permission check, so BtnOK.Enabled is always decided by that check, not by
        ' anything Nacist does.
        Nacist()

        ' Both branches set BtnOK.Enabled explicitly, so the button reflects right 389 for the
        ' current user whatever state it had before.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(389) = False Then
            BtnOK.Enabled = False

            ' The title and the message go through TSaver.TranslateObject separately. The message
            ' cites right 389, the same number passed to OveritOpravneni above.
            IxlezaInfoPanel1.InitInfoPanel(Ixleza.Controls.TSaver.TranslateObject("Editace blokována"), Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění pro provádění změn. Oprávnění č. 389."), Core.IxlezaInfoPanel.LabelTypes.IconLabel)
        Else
            BtnOK.Enabled = True

            ' Closing the panel on the allowed path means the blocked-edit notice shows only when
            ' the right is missing.
            IxlezaInfoPanel1.CloseInfoPanel()
        End If


        ' The setting is looked up by the current connection's user ID. The control is only ever
        ' locked here, never unlocked, so when the mode is off, Locked keeps its existing value.
        If Core.Settings.User.ConatactCenter.CallCenterModeActive(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            CtlPrijemce1.Locked = True
        End If


        ' Set last, after loading, permission gating and locking have all completed.
        Loaded = True


    End Sub

    Friend WithEvents btnOrder As Ixleza.Controls.IStandardButton
    Friend WithEvents lblMarze As Ixleza.Controls.ILabel
    Friend WithEvents chkSamostatnyDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboTypDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkWaitForNextOrder As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkBlockExpedition As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblCastka As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaCizi As Ixleza.Controls.ILabel
    Friend WithEvents lblMaCizi As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents Objednavka_Odberatel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents TxtObjedOdberatel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblInterniCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CtlOdberatel1 As IxleZa.Objednavky.ctlOdberatel
    ''' <summary>
    ''' This is the control that gets locked in call-center mode.
    ''' </summary>
    Friend WithEvents CtlPrijemce1 As IxleZa.Objednavky.ctlPrijemce
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents btnTiskProforma As Ixleza.Controls.IStandardButton
    Friend WithEvents cboDruhObjednavky As Infragistics.Win.UltraWinEditors.UltraComboEditor
#End Region

#Region " Deklarace  "


#End Region


End Class
