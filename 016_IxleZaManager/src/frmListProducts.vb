' Declares part of the frmListProducts form, which derives from Ixleza.Controls.NForm and
' implements IListProducts. It holds the tab pages, panels, labels, buttons and position control
' as event-bound fields. It also holds private state for a layout configuration, a list of
' per-warehouse settings and several numeric values. Dispose releases the component container
' first and then hands the remaining cleanup to the base form.
Imports Core.NETCore.Category
Imports Core.Shared
Imports Core.Settings.User.ConatactCenter
Imports Core
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core.Login.User
Imports Core.NETCore.Users
Imports IxleZa.Cross
Imports Ixleza.Tecdoc
Imports Core.generic.Components
Imports Infragistics.Win.UltraWinDock
Imports Core.settings.System
Imports InterfaceDefinition
Imports Infragistics.Win.UltraWinExplorerBar
Imports Core.NETCore.Library
Imports IxleZa.Produkty
Imports Core.NETCore.MainMenu

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.Login
Imports IxleZa.Produkty.Common
Imports Ixleza.Controls.FileTransfer
Imports IxleZa.[Global].Settings.User
Imports IxleZa.Produkty.Settings.User
Imports Core.Config
Imports System.Data.SqlClient
Imports Core.Config.Additional

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts



    'Requred by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone, and the Nothing check covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form is disposed last, after this class has released its own components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses, and
    ''' assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CtlPosition1 As ctlPosition
    Friend WithEvents btnConfig As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnEditPosition As Ixleza.Controls.NButton
    Friend WithEvents lblPriority As Ixleza.Controls.ILabel
    Friend WithEvents btnPricesEP As Ixleza.Controls.NButton



#Region "promenne"

    Dim LayoutConfig As SupplierDialogLayoutConfiguration
    Dim arrStockConfig As List(Of dataArr) 'pole nastaveni ceny a slev pro sklady
    ''' <summary>
    ''' These fields belong to each form instance and hold zero until they are assigned.
    ''' </summary>
    Private _extIDPodprodukt As Integer
    Private _extIDSkladKarta As Integer

    Private _extMJSkladem As Double


#End Region



End Class
