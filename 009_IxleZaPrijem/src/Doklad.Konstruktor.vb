' Part of the Doklad form: the constructor stores the record ID, loads it through Nacist and then
' asks Core.Periody.Overovani.Uzamceno whether that ID is locked. When it is locked, an info
' banner is shown and BtnOK is disabled. Dispose releases the designer components container before
' the base form cleans up.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza.Sklady
Imports Core.Sklady
Imports Core.Uzivatel
Imports Core.Ciselniky
Imports Core.Periody
Imports Core.Doklady
Imports Core.Partneri
Imports Core.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Partneri
Imports Core.Vykony
Imports Core.SkladoveHospodarstvi
Imports Core.Sklady_Vazby
Imports Core.ERROR_Handling_Manager

Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents TxtCisloDokladuPuvodni As Ixleza.Controls.ITextEditor
    Public WithEvents LblCisloDokladuPuvodni As Ixleza.Controls.ILabel

    Public Sub New(ByVal ID As Integer)
        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()
        ' Přidejte veškerý inicializační kód do InitializeComponent().
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' iID must be assigned before Nacist and before the lock check, because Uzamceno reads it
        ' directly.
        iID = ID
        Nacist()
        ' On a locked record the form still loads and displays; only the OK button is turned off.
        If Core.Periody.Overovani.Uzamceno(iID) Then
            InfoLabel1.SetInfoText(Translator.LocalizedString(1318), Me.Height)
            BtnOK.Enabled = False
        Else
            InfoLabel1.ResetInfoText()
        End If
        ' Loaded becomes True only after loading and the lock check, so anything testing it
        ' earlier sees False.
        Loaded = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents Label30 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents DT_ZdanitelnePlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Public WithEvents TxtVarSymbol As Ixleza.Controls.ITextEditor
    Public WithEvents DT_Dodano As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label50 As Ixleza.Controls.ILabel
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
