' Partial Doklad form, derived from Ixleza.Controls.IForm, that holds per-instance integer, rate
' and flag fields together with designer-declared Ixleza text editors and labels.
Imports Core.Shared.Basic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Shared
Imports IxleZa.Partneri
Imports Core.Shared
Imports Core.Login.Rights
Imports InterfaceDefinition
Imports Infragistics.Win.UltraWinTabControl
Imports Ixleza.Controls
Imports IxleZa.Partneri.Shared.SharedBasic
Imports Ixleza.Partneri.Shared.Forms
Imports Core.Shared.Forms
Imports Core.OutlookBarShortcut
Imports Core.UI.Text
Imports Core.Login
Imports Core.UI.Classes

Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Integer fields start at 0, so iID, iID_Mena and iID_Mena_Cizi read as 0 until something
    ''' assigns them.
    ''' </summary>
    Dim iID As Integer
    Dim iID_Mena As Integer
    Dim iID_Mena_Cizi As Integer
    ''' <summary>
    ''' iKurz and iKurzDPH are both Double and both start at 0.0.
    ''' </summary>
    Dim iKurz, iKurzDPH As Double
    ''' <summary>
    ''' The Boolean flags here and below start as False.
    ''' </summary>
    Dim iJeBezDPH As Boolean
    Dim iJeZahranicni As Boolean
    Dim iJeDobropis As Boolean
    Dim Loaded As Boolean
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class handle these controls' events through Handles clauses,
    ''' and Public lets code outside the form reach them.
    ''' </summary>
    Public WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor2 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor3 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel20 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel21 As Ixleza.Controls.ILabel

#End Region


End Class
