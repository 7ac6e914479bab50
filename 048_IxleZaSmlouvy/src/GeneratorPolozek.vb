' Windows form holding a set of option buttons, numeric up-down counters, a calendar combo, text,
' combo and numeric editors declared WithEvents, plus an integer ID and two Boolean flags. The
' constructor builds the controls, stores the ID passed in and then calls Nacist, so Nacist runs
' with the controls already created and the ID already set. Dispose releases the component
' container before handing off to the base form.
Partial Public Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Starts at -1 and is overwritten in the constructor before Nacist is called, so Nacist sees
    ''' the caller's value rather than this default.
    ''' </summary>
    Private iIDSmlouva As Integer = -1
    ''' <summary>
    ''' Container for designer-created components; released in Dispose only when it is not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring controls WithEvents lets methods in other parts of this partial class attach to
    ''' their events with Handles clauses.
    ''' </summary>
    Friend WithEvents OptPohledavka As Ixleza.Controls.IStandardOption
    Friend WithEvents OptZavazek As Ixleza.Controls.IStandardOption
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtVarSymbol As Ixleza.Controls.ITextEditor
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmDen As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmTyden As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmMesic As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmKvartal As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmRok As System.Windows.Forms.NumericUpDown
    Friend WithEvents OptDen As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTyden As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents OptKvartal As Ixleza.Controls.IStandardOption
    Friend WithEvents OptRok As Ixleza.Controls.IStandardOption
    Friend WithEvents ChkVs As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmVSNext As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmDnyPred As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents GeneratorPolozek_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents chkCiziMena As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents nmCelkem_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lb7 As Ixleza.Controls.ILabel
    Public WithEvents lb10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nmZaklad_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmCelkem_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmDPH_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmDPH_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' Both flags start False and keep that value until some member of the class assigns them.
    ''' </summary>
    Private Loaded As Boolean = False
    Private IsInPrepocet As Boolean = False

    Public Sub New(ByVal IDSmlouva As Integer)
        InitializeComponent()
        ' Assigned after InitializeComponent and before Nacist; swapping these two lines would
        ' leave Nacist reading -1.
        iIDSmlouva = IDSmlouva
        Nacist()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit Dispose call (disposing True), not during finalization; the Nothing
        ' check covers a form whose designer code created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form can release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
