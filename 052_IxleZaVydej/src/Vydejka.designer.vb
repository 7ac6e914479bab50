<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Vydejka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents tpcs2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tpc5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DTZapujcka As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkZapujcka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pnStandardContentPanel As System.Windows.Forms.Panel
    Friend WithEvents DT_Fakturace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Doruceni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Capt_PoslatKdy As Ixleza.Controls.ILabel
    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents ChkPoslatSNecim As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents CboDruhVydeje As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkInterni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tpc7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents gbOdberatelSpan As System.Windows.Forms.Panel
    Friend WithEvents tbOdberatel As Ixleza.Controls.ITabControl
    Friend WithEvents tpcs3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tpc2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOdberatel1 As ctlOdberatel
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tpc3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPrijemce1 As ctlPrijemce
    Friend WithEvents AX_Vydejka_Polozky1 As ctlPolozkyVydejky
    Friend WithEvents Notes1 As Core.Notes
    Friend WithEvents CtlDeletedItems1 As ctlDeletedItems
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents DTDatum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblVydal As Ixleza.Controls.ILabel
    Friend WithEvents LblInterniCislo As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents lblSklad As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents Panel6_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _frmVydejka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmVydejka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmVydejka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmVydejka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents cboDruhObjednavky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents btnPotvrzeni As Ixleza.Controls.IFormButton
    Friend WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCastka As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaCizi As Ixleza.Controls.ILabel
    Friend WithEvents lblMaCizi As Ixleza.Controls.ILabel
    Friend WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents btnZmenitKurz As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel

End Class
