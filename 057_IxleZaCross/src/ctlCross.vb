' Designer-maintained part of a Windows Forms user control. It releases the designer's component
' container when the control is disposed. It also declares the child controls as WithEvents
' fields: a grid, toolbar dock areas, tab pages, search panels, labels, an explorer bar and a
' history list box. Event handlers elsewhere in the class can attach to these fields through
' Handles clauses.
Imports Core.NETCore.ThreadProcessing
Imports Core.Controls
Imports System.Reflection.Assembly
Imports Core.Classes
Imports Infragistics.Win.UltraWinGrid
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlCross
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing = True),
            ' not when called from the finalizer. The Nothing check covers a designer that created
            ' no components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base UserControl disposal runs last, after the components owned by this control
            ' have been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are reachable anywhere in the assembly, and replacing a field's
    ''' value moves its Handles bindings to the new instance.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtHledani As Ixleza.Controls.ITextEditor
    Friend WithEvents cboRezim As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ctlCross_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    ''' <summary>
    ''' The four toolbar dock areas are Private, unlike the other fields, so only code in this class
    ''' can reach them.
    ''' </summary>
    Private WithEvents _ctlCross_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _ctlCross_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _ctlCross_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _ctlCross_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboMetoda As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Two separate instances of the same search control type, each with its own state and events.
    ''' </summary>
    Friend WithEvents CtlCrossSearchInterfaceParts1 As ctlCrossSearchInterfaceParts
    Friend WithEvents CtlCrossSearchInterfaceParts2 As ctlCrossSearchInterfaceParts
    Friend WithEvents Synaptic_Cross_Replacing1 As Synaptic_Cross_Replacing
    Friend WithEvents pnImportInfo As System.Windows.Forms.Panel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumImportu As Ixleza.Controls.ILabel
    Friend WithEvents LblImport As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkAutoRefresh As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ebarNavigator As Ixleza.Controls.IExplorerBar
    ''' <summary>
    ''' Declared as a plain UltraComboEditor, like cboRezim and cboMetoda, rather than as one of the
    ''' wrapper control types.
    ''' </summary>
    Friend WithEvents cboMaxItems As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents lstHistory As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Thread procesor pro provadeni pripojeni a nastaveni.
    ''' </summary>
    ''' <remarks>Thread procesor pro provadeni pripojeni a nastaveni.</remarks>
    Private WithEvents bgtest As LocalProcess
End Class
