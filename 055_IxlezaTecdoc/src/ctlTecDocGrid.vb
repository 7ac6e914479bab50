' Declares the designer half of a user control that pairs a grid with toolbars, filter panels, a
' progress display and a background worker. Each field is a WithEvents reference, so event
' handlers can be bound to it with Handles clauses. Dispose releases the designer component
' container before handing off to the base control.
Imports Core
Imports Core.DBConnector
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False (a finalizer call), managed components are left alone. The
            ' container stays Nothing if no component needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AxGridInfo1 As AXGridInfo
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    ''' <summary>
    ''' These are four toolbar dock areas, one per edge of the control as their names give. They
    ''' host toolbars from the manager declared next.
    ''' </summary>
    Friend WithEvents _ctlTecDocGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlTecDocGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTecDocGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTecDocGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lblProgress As Ixleza.Controls.ILabel

    ''' <summary>
    ''' The brand and name filter panels each have check-all, uncheck-all and apply buttons. The
    ''' "other" filter panel has only an apply button.
    ''' </summary>
    Friend WithEvents pnFilterOther As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnApplyFilterOther As Ixleza.Controls.IStandardButton
    Friend WithEvents pnFilterName As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterNames_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterNames_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnApplyFilterName As Ixleza.Controls.IStandardButton
    Friend WithEvents pnFilterBrands As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterBrands_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnApplyFilterBrand As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents pnGrid As Panel
    ''' <summary>
    ''' This button sits beside the BackgroundWorker field below.
    ''' </summary>
    Friend WithEvents btnStopLoaders As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraRibbonCustomizationProvider1 As Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider
    Friend WithEvents pgShow As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraControlContainerEditor1 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor

#Region " Kézzel adatokadogatás "


#End Region

#Region " Általános segédeljárások, műveletek. "

#End Region

    ''' <summary>
    ''' Because this is declared WithEvents, handlers can attach to the worker's DoWork,
    ''' ProgressChanged and RunWorkerCompleted events.
    ''' </summary>
    Private WithEvents bwloader As BackgroundWorker

    ' Variable to hold if a new request has occurred
End Class
