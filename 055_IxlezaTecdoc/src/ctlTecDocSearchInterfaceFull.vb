' Designer-generated part of a Windows Forms user control that holds its child controls and
' private search state. Disposal releases the designer's component container and then lets the
' UserControl base class clean up. The fields hold the search type, the target type, the TecDoc
' and web catalog results, a history size, a loading flag, and a ToBasket event for subscribers.
Option Strict On 
Option Explicit On
Imports System.Collections.ObjectModel
Imports Core.Shared
Imports Ixleza.Controls
Imports Ixleza.AutoCat.SharpTecDoc
Imports Ixleza.AutoCat.SharpTecDoc.Data
Imports Core.NETCore.Events
Imports Core.NETCore.Controls
Imports Core.NETCore
Imports Ixleza.Controls.Enumerations
Imports TecDocSearchEngine
Imports Ixleza.Extensions
Imports Core
Imports Core.DBConnector
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports IxlezaLib.IxlezaGlobals
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Ixleza.AutoCat.Common.Abstract.Common
Imports Ixleza.AutoCat.Common.Abstract.Common.SearchEngine
Imports Ixleza.AutoCat.Common.Abstract.Common.SearchEngine.Data
Imports CoreCommon
Imports Ixleza.AutoCat.Common.Abstract.Common.Data


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlTecDocSearchInterfaceFull
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' Components are released only on explicit disposal, not during finalization. The null
            ' check covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events.
    ''' </summary>
    Friend WithEvents ppZakSPZ As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel

#Region " Promenne "
    'Priznak, ze se udalosti obsluhuji jen jednou
    Private iTargetType As String
    ''' <summary>
    ''' The search type starts as ByCar until something else assigns it.
    ''' </summary>
    Private iTypHledani As TecDocSearchEngine.TecDocSearchType = TecDocSearchEngine.TecDocSearchType.ByCar
    Private FilledDetailCol As Collection
    Private TecDocResult As InterfaceDefinition.RALMETEC.TecDocResult
    Private WebCatalogResult As InterfaceDefinition.RALMETEC.WebCatalogResult
#End Region

    Private iIDConstructionGroup As Integer
    Public Event ToBasket As ToBasketEventHandler
    Private HistorySize As Integer
    Private iLoading As Boolean
End Class
