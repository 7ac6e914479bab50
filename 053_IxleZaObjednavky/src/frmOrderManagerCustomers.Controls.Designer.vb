Partial Class frmOrderManagerCustomers
    Inherits Ixleza.Controls.IForm

    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmOrderManager_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pnFilters As System.Windows.Forms.Panel
    Friend WithEvents pnFilterBrands As System.Windows.Forms.Panel
    Friend WithEvents lstFilterBrands As Ixleza.Controls.IListView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterBrands_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnApplyFilterBrand As Ixleza.Controls.IStandardButton
    Friend WithEvents nmObjednat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNavrh As Ixleza.Controls.IStandardButton
    Friend WithEvents btnVytvorit As Ixleza.Controls.IStandardButton
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkVybraneStredisko As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSkrytBezCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents optPouzeDodavatele As Ixleza.Controls.IStandardOption
    Friend WithEvents optPrednostnePobocky As Ixleza.Controls.IStandardOption
    Friend WithEvents optVsePobocky As Ixleza.Controls.IStandardOption
    Friend WithEvents btnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraDataSource3 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource4 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource5 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents chkSeparateGroup As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSeparate1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSeparate2 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSeparate3 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnNavrhJenSkladem As Ixleza.Controls.IStandardButton
    Friend WithEvents chkHideBranchUnderMin As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraDataSource6 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents cboStavZpracovani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraDataSource7 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource8 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource9 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter

End Class
