Partial Public Class GetPodProdukt
    Inherits Ixleza.Controls.IForm


    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents Umisteni1 As IxleZa.Sklad.Umisteni
    Friend WithEvents lblZnacka As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents lblZrazeniSkupiny As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblNazev As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlTecDocReplacement1 As Ixleza.Tecdoc.ctlTecDocReplacement
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox6 As Ixleza.Controls.IGroupBox
    Friend WithEvents btnObjednavky As Ixleza.Controls.IStandardButton
    Friend WithEvents btnRezervace As Ixleza.Controls.IStandardButton
    Friend WithEvents lblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblRezervace As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ_6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents lblObjednanouDodavatele As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Friend WithEvents chkNakupniCeny As System.Windows.Forms.CheckBox
    Friend WithEvents CtlReplacing1 As IxleZa.Produkty.ctlReplacing
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlCrossSearchInterfaceParts1 As IxleZa.Cross.ctlCrossSearchInterfaceParts
    Friend WithEvents btnDetailVypoctu As Ixleza.Controls.IStandardButton
    Friend WithEvents lblVraceniInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Obrazky1 As Core.ImageViewProducts
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlSupplierItems1 As ctlSupplierItems
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSupplierStockStates As Ixleza.Controls.IStandardButton
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LblMax As Ixleza.Controls.ILabel
    Friend WithEvents LblMin As Ixleza.Controls.ILabel
    Friend WithEvents Label299 As Ixleza.Controls.ILabel
    Friend WithEvents Label199 As Ixleza.Controls.ILabel
    Friend WithEvents LblPoznamka As Ixleza.Controls.ILabel
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents _PanelGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Manager_MJVeSkladech1 As IxleZa.Manager.Manager_MJVeSkladech
    Friend WithEvents pnInformation As System.Windows.Forms.Panel
End Class
