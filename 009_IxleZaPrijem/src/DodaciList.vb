' A form that is built around one record ID and blocks confirmation when that record's period is
' locked. The constructor runs in a fixed order: it builds the designer controls, activates the
' first explorer bar item, stores the ID, calls Nacist, and then checks the lock. If the record is
' locked, it shows an information panel and disables the OK button. Loaded is set only after all
' of these steps have finished.
Partial Public Class DodaciList
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Starts at -1 and is replaced by the constructor's ID before Nacist runs and before it is
    ''' passed to the lock check.
    ''' </summary>
    Private iID As Integer = -1
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents btnZmenitStredisko As Ixleza.Controls.NButton
    Friend WithEvents Doklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor2 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor3 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel20 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel21 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel23 As Ixleza.Controls.ILabel
    Public WithEvents UltraTextEditor5 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor6 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor7 As Ixleza.Controls.ITextEditor
    Friend WithEvents RadioButton1 As Ixleza.Controls.IStandardOption
    Public WithEvents UltraTextEditor8 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel24 As Ixleza.Controls.ILabel
    Friend WithEvents RadioButton2 As Ixleza.Controls.IStandardOption
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Stays False while Nacist and the lock check run, and becomes True only as the constructor's
    ''' last step.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim iID_Mena As Integer = -1, iID_Mena_Cizi As Integer = -1
    Dim iKurz As Double = 1
    Dim iKurzDPH As Double = 1
    Dim iJeBezDPH As Boolean = False
    Dim iJeZahranicni As Boolean = False
    Dim iJeDobropis As Boolean = False

    Public Sub New(ByVal ID As Integer)
        MyBase.New()

        'Tato volání jsou nutná pro Windows Form Designer.

        InitializeComponent()

        ' This must come after InitializeComponent, because the explorer bar and its groups do not
        ' exist before then.
        UltraExplorerBar1.Groups(0).Items(0).Active = True

        'Add any initialization after the InitializeComponent() call.

        Me.iID = ID

        Nacist()

        'Kontrola uzamčení
        Dim iRet As Boolean = Core.Periody.Overovani.Uzamceno(iID)

        ' When the lock check returns False, the form keeps its controls enabled and shows no
        ' panel.
        If iRet Then

            ' The last argument passes whether the current user is a supervisor.
            Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčení", Translator.LocalizedString(1291), Core.IxlezaInfoPanel.LabelTypes.Information, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
            Me.DisableControls()
        End If

        ' Set last, so any earlier step in construction still sees False.
        Loaded = True

    End Sub

    ''' <summary>
    ''' Only the OK button is disabled; all other controls stay as they were.
    ''' </summary>
    Private Sub DisableControls()

        BtnOK.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the OK button, which reverses what DisableControls does.
    ''' </summary>
    Private Sub EnableControls()
        BtnOK.Enabled = True
    End Sub

End Class
