' Sets up an edit form for one record identified by an integer ID. The constructor first creates
' the designer controls, then stores the ID and calls Nacist. It then asks the period check
' whether that ID is locked. A locked record gets an alert in the info panel and a disabled OK
' button, but the form still opens. Dispose releases the designer component container before the
' base form is disposed.
Partial Public Class ZavazekMimoIS
    Inherits Ixleza.Controls.IForm

#Region "Controls"

    Public WithEvents UltraLabel28 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel29 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel30 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel32 As Ixleza.Controls.ILabel
    Public WithEvents UltraTextEditor13 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor14 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor15 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor16 As Ixleza.Controls.ITextEditor
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Public WithEvents UltraLabel38 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents txtInterniCislo As Ixleza.Controls.ITextEditor
    Public WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblPredpisInfo As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents Label30 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents DT_ZdanitelnePlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Public WithEvents Label50 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel

#End Region

#Region "Private Variables"

  ''' <summary>
  ''' Holds -1 only until the constructor copies its argument in, which happens before Nacist runs.
  ''' </summary>
  Private iID As Integer = -1

  Private Loaded As Boolean = False

  Private iID_Mena As Integer = -1
  Private iID_Mena_Cizi As Integer = -1

  Private iJeBezDPH As Boolean = False
  Private iJeZahranicni As Boolean = False
  Private iJeDobropis As Boolean = False

#End Region

#Region "Private Functions"

  Sub New(ByVal ID As Integer)

    ' This call is required by the Windows Form Designer.
    Me.InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

    Me.iID = ID

    ' Runs after InitializeComponent and after iID is set, so both the controls and the ID are in
    ' place when it starts.
    Me.Nacist()

    'kontrola uzamknutého období
    If Core.Periody.Overovani.Uzamceno(iID) Then

      'info o uzamčeném období
      Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Doklad je uzamčen a nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Alert, False)

      ' Only the locked case changes the button; otherwise it keeps its designer state.
      Me.BtnOK.Enabled = False

    End If

    ' Stays False through loading and the lock check, and becomes True only as the constructor's
    ' last step.
    Me.Loaded = True


  End Sub

#End Region

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' components is Nothing when the designer created no container, so it is checked before being
    ' disposed.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

End Class
