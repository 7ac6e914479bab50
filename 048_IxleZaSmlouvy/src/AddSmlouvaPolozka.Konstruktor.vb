' Partial form class holding the construction and disposal logic plus the WithEvents label and
' currency combo fields. The constructor records the passed identifiers and mode, reads the
' rate-divide setting, then calls Nacist before marking the form as loaded.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Resources
Imports Ixleza.Controls
Imports Ixleza.Controls.Utils
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.W32Locale
Imports Ixleza.Reports
Imports IR.BL
Imports IR.BL.Data
Imports System.Windows.Forms

Partial Public Class AddSmlouvaPolozka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' These three fields start at -1, and the constructor always overwrites them with its
    ''' arguments.
    ''' </summary>
    Dim _documentId As Integer = -1
    Dim iIDSmlouva As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim Loaded As Boolean = False
    Private AddNewMode As Boolean = False
    Private Divide As Boolean = False
    Private IsInPrepocet As Boolean = False
    Private Preuctovani As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDSmlouva As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        ' Read once here, so a later change to the setting does not reach an already open form.
        Divide = Core.Setting.SettingForMenaKurz.RateDivide
        _documentId = ID
        iIDSmlouva = IDSmlouva
        iIDKontakt = IDKontakt
        ' Me. is required because the parameter shadows the field of the same name.
        Me.AddNewMode = AddNewMode

        Nacist()
        ' Loaded stays False for the whole Nacist call and becomes True only after it returns.
        Loaded = True
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi3 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Public WithEvents TotalLabel As Ixleza.Controls.ILabel
    Public WithEvents CboMenaCizi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
End Class
