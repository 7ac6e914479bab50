<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnSmallHeader As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents pnLargeHeader As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents btnStredisko As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnSklad As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnUzivatel As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraDropDownButton5 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraDropDownButton4 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraDropDownButton6 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraDropDownButton7 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnPanely As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraDropDownButton8 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnLock As Ixleza.Controls.IStandardButton
    Friend WithEvents btnExit As Ixleza.Controls.IStandardButton
    Friend WithEvents lblVerze As Ixleza.Controls.ILabel
    Friend WithEvents lblWarnInfo As Ixleza.Controls.ILabel
    Friend WithEvents pnMessages As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel6_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents toolbarNavigation As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents mnMessages As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents MainFormMenu1 As IxleZa._7.Client.MainFormMenu
    Friend WithEvents MainFormMenuPanel1 As IxleZa._7.Client.MainFormMenuPanel
    Friend WithEvents lblConnectionState As Ixleza.Controls.ILabel
    Friend WithEvents btnMessages As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnHomePage As Ixleza.Controls.IStandardButton
    Friend WithEvents btnDashboard As Ixleza.Controls.IStandardButton
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents pgrCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnCancelOps As Ixleza.Controls.IStandardButton
    Friend WithEvents lblCallCenter As Ixleza.Controls.ILabel
    Friend WithEvents MainFormPanel1 As IxleZa._7.Client.MainFormPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents btnPersonalSetting As Ixleza.Controls.IStandardButton
    Friend WithEvents MainFormPanel2 As IxleZa._7.Client.MainFormPanel
    Friend WithEvents MenuSplitterV2 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MenuSplitterV5 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MenuSplitterV3 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MenuSplitterV4 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MenuSplitterV6 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MenuSplitterV7 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents MainFormFavorites1 As IxleZa._7.Client.MainFormFavorites
    Friend WithEvents MenuSplitterV8 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnTerminalOn As Ixleza.Controls.IStandardButton
    Friend WithEvents btnTerminalOff As Ixleza.Controls.IStandardButton
    Friend WithEvents btnChatMessages As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents MenuSplitterV11 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents pnChat As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CtlSystemMessages2 As IxleZa.Comunicator.ctlSystemMessages
    Friend WithEvents mnChat As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents lblMessages As Ixleza.Controls.ILabel
    Friend WithEvents lblChatMessages As Ixleza.Controls.ILabel
    Friend WithEvents lblCaption As Ixleza.Controls.ILabel
    Friend WithEvents CtlResourcesState1 As Core.ctlResourcesState
    Friend WithEvents CtlRemoteProcessInfo1 As Core.ctlRemoteProcessInfo
    Friend WithEvents lblEshopOrders As Ixleza.Controls.ILabel
    Friend WithEvents btnMaxWokplace As Ixleza.Controls.IStandardButton
    Friend WithEvents btnMinimizeWokplace As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _frmProgress_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _frmProgress_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _frmProgress_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _frmProgress_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents btnCentrumZprav As Ixleza.Controls.IStandardButton
    Friend WithEvents _MainFormAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents ImdiDockControls1 As Ixleza.Controls.IMDIDockControls
    Friend WithEvents _MainFormUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainFormUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents CtlSystemMessages1 As IxleZa.Comunicator.ctlSystemMessages
    Friend WithEvents ImdiFormStatusBar1 As Ixleza.Controls.IMDIFormStatusBar

    Private Welcome As frmWelcome
    Private Dashboard As IxleZa._7.Dashboard.Dashboard
    Private CommCenter As IxleZa.Comunicator.frmCommCenter

    Private AppearanceOnLine As Infragistics.Win.Appearance
    Private AppearanceOffLine As Infragistics.Win.Appearance

    Private ProgressCanceled As Boolean

    Private MenuVisible As Boolean

End Class
