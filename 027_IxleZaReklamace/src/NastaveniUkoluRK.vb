' Holds the control fields of a settings form that inherits Ixleza.Controls.IForm: labels arranged
' in five group boxes, OK and Storno buttons, and six numeric editors for the Dobropis and Oprava
' values. It also keeps a public profile ID that starts at -1. The constructor builds the
' controls, and Dispose releases the component container before the base form is disposed.
Imports IxleZa.Shared.modControl
Imports IxleZa.Shared.DB
Imports IxleZa.Shared

Partial Public Class NastaveniUkoluRK
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause on these fields stay attached when the field is assigned
    ''' a new control instance.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As Ixleza.Controls.ILabel
    Friend WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents Label30 As Ixleza.Controls.ILabel
    Friend WithEvents Label31 As Ixleza.Controls.ILabel
    Friend WithEvents Label32 As Ixleza.Controls.ILabel
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' The six numeric editors use the same WithEvents wiring, so handlers declared with Handles
    ''' follow whatever control each field holds.
    ''' </summary>
    Friend WithEvents NM_Dobropis_Vystaveni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NM_Dobropis_Odeslani As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NM_Dobropis_Proplaceni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NM_Dobropis_Prijeti As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NM_Oprava_OdeslaniZpet As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NM_Oprava_PrijetiOpravy As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ' ID profilu přiřazeného účtu z users db
    Public iIDProfil As Int32 = -1

#Region " Prom nastavení"
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every WithEvents
    ''' field is Nothing until it creates and assigns the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer and managed components must
        ' not be touched. The Nothing check covers a container that was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes every component that was added to it.
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so the base form is released whether the first
        ' branch ran or not.
        MyBase.Dispose(disposing)
    End Sub

End Class
