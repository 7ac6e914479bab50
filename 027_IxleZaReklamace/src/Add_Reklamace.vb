' Partial form class built on Ixleza.Controls.IForm, holding combo editors, labels, a text box and
' per-instance ID fields that start at -1. The constructor builds the controls, registers the form
' with the shared resource manager, stores the passed ID and mode, then calls Nacist and
' Set_Tlacitka before marking the form loaded.
Imports Core
Imports Infragistics.Win
Imports Core.NETCore.ConstantsGen
Partial Public Class Add_Reklamace
    Inherits Ixleza.Controls.IForm

    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents cboDOD_IDDuvodNeuznani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents cboDOD_IDOdeslaniZbozi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents cboDOD_IDOdeslaniSoupis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel14 As Ixleza.Controls.ILabel

    Dim iIDReklamace As Integer = -1
    ''' <summary>
    ''' Stays False while Nacist and Set_Tlacitka run and becomes True only after both return.
    ''' </summary>
    Dim iLoaded As Boolean = False
    Public AddNewMode As Boolean = False
    Dim iIDDoklad As Integer = -1
    Dim iIDSkladovaKarta As Integer = -1
    Dim iIDPolozka As Integer = -1
    Dim iPrevedeno As Boolean = False
    Dim iGUID = New Object
    Dim IsOnStock As Boolean = False

    Public Sub New(ByVal IDReklamace As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iIDReklamace = IDReklamace
        ' Me. is needed because the parameter shadows the public field of the same name.
        Me.AddNewMode = AddNewMode
        ' Called only after both constructor arguments are stored.
        Nacist()
        Set_Tlacitka()
        iLoaded = True
    End Sub

    ''' <summary>
    ''' Overrides dispose to clean up the component list.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False on the finalizer path, where managed objects must not be touched.
        If (disposing AndAlso components IsNot Nothing) Then
            components.Dispose()
        End If
        ' Runs in every case, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
