' Declares the designer-managed child controls of the main MDI form as WithEvents fields, so
' handler methods with Handles clauses can bind to their events. The fields cover the window's
' caption, borders, status bar, toolbar, menu panel, docking panes and tabbed MDI manager. Dispose
' releases the component container and then always passes disposal on to the base form.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Ixleza
Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainFormV9
    Inherits IMDIForm
    Implements Global.Core.NETCore.UserInterface.IMainForm

    ''' <summary>
    ''' Holds the non-visual components created with the form, so that Dispose can release them all
    ''' at once.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    Friend WithEvents toolbarNavigation As IMDIToolbar
    Friend WithEvents ImdiDockControls1 As Global.Ixleza.Controls.IMDIDockControls
    ''' <summary>
    ''' The four unpinned tab areas hold the tabs of auto-hidden docked panes, one for each edge of
    ''' the form.
    ''' </summary>
    Friend WithEvents _MainFormV9UnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormV9UnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormV9UnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormV9UnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents ImdiFormBorder2 As Global.Ixleza.Controls.IMDIFormBorder
    Friend WithEvents ImdiFormBorder1 As Global.Ixleza.Controls.IMDIFormBorder
    Friend WithEvents _MainFormV9AutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents CtlRemoteProcessInfo2 As Global.Core.ctlRemoteProcessInfo

    ''' <summary>
    ''' Uvolneni prostredku. 
    ''' </summary>
    ''' <param name="disposing">Jestli se uvolnuji prostredky.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose, and only if a container was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the MDI child windows as tabs rather than as floating child windows.
    ''' </summary>
    Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents ImdiTabsSubControler1 As Global.Ixleza.Controls.IMDITabsSubControler

    Friend WithEvents ImdiTabsControler1 As Global.Ixleza.Controls.IMDITabsControler
    Friend WithEvents ImdiSplitterVertical1 As Global.Ixleza.Controls.IMDISplitterVertical
    Friend WithEvents ImdiFormCaption1 As Global.Ixleza.Controls.IMDIFormCaption
    Friend WithEvents ImdiFormMainPanel1 As Global.Ixleza.Controls.IMDIFormMainPanel
    Friend WithEvents ImdiFormStatusBar1 As Global.Ixleza.Controls.IMDIFormStatusBar
    Friend WithEvents MainFormMenuV91 As MainFormMenuV9
    Friend WithEvents ImdiResourceProgress1 As Global.Ixleza.Controls.IMDIResourceProgress
    Friend WithEvents pnMenu As System.Windows.Forms.Panel
    ''' <summary>
    ''' Toolbar dock areas along each edge of pnMenu, where its toolbars can be docked.
    ''' </summary>
    Private WithEvents _pnMenu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnMenu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnMenu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnMenu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private LastSize As System.Drawing.Size
    Public WithEvents Panels As MainDockingPanes

End Class
