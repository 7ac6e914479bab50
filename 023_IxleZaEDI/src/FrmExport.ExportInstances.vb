' Declares the form's fields for a background process and one instance per export target, all held
' WithEvents so the form's handlers can receive their events.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports System.ServiceModel
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports Core.NETCore
Imports Core.NETCore.ThreadProcessing
Imports IxleZa.EDI.Export.PohodaVFA
Imports IxleZa.EDI.Export.PohodaPFA
Imports IxleZa.EDI.Export.MoneyFakturyVydane
Imports IxleZa.EDI.Export.MKSoft
Imports System.ServiceModel.Description
Imports Infragistics.Documents.Excel

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays Nothing until assigned; event handlers bound with Handles attach only once an instance
    ''' is assigned.
    ''' </summary>
    Private WithEvents bg As LocalProcess
    ''' <summary>
    ''' Has the same exporter type as MKSoftVFAInst, but is a separate field, so each instance
    ''' raises its events independently.
    ''' </summary>
    Private WithEvents CrtMinicrossProcesInst As IxleZa.EDI.Export.MKSoft.Export
    Private WithEvents MKSoftVFAInst As IxleZa.EDI.Export.MKSoft.Export
    Private WithEvents PohodaPFAInst As IxleZa.EDI.Export.PohodaPFA.Export
    Private WithEvents PohodaVFAInst As IxleZa.EDI.Export.PohodaVFA.Export
    Private WithEvents MoneyVFAInst As IxleZa.EDI.Export.MoneyFakturyVydane.Export

End Class
