Partial Class frmOrderManagerStock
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
  Friend WithEvents OptZobrazPodMinimem As Ixleza.Controls.IStandardOption
  Friend WithEvents optZobrazPodMaximem As Ixleza.Controls.IStandardOption
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Panel6 As System.Windows.Forms.Panel
  Friend WithEvents optPouzeDodavatele As Ixleza.Controls.IStandardOption
  Friend WithEvents optPrednostnePobocky As Ixleza.Controls.IStandardOption
  Friend WithEvents optVsePobocky As Ixleza.Controls.IStandardOption
  Friend WithEvents chkSkrytBezCeny As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents btnNavrh As Ixleza.Controls.IStandardButton
  Friend WithEvents btnVytvoritObjednavku As Ixleza.Controls.IStandardButton
  Friend WithEvents btnRefresh As Ixleza.Controls.IStandardButton
  Friend WithEvents btnNavrhJenSkladem As Ixleza.Controls.IStandardButton
  Friend WithEvents btnNavrhJenSklademPlusCena As Ixleza.Controls.IStandardButton
  Friend WithEvents lstFilterBranches As Ixleza.Controls.IListView
  Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents optNavrhDoMinima As Ixleza.Controls.IStandardOption
  Friend WithEvents optNavrhDoMaxima As Ixleza.Controls.IStandardOption
  Friend WithEvents chkZapocitavatRezervace As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents CtlVzhled1 As Core.ctlVzhled
  Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
  Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
End Class
