<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements Ixleza.Controls.IFormControlInterface

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents nmMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMinMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMaxMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CtlSlevy1 As ctlSlevy
    Friend WithEvents pnRabaty As System.Windows.Forms.Panel
    Friend WithEvents _pnRabaty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbRabaty As Ixleza.Controls.IToolbar
    Friend WithEvents _pnRabaty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnRabaty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnRabaty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbMainTools As Ixleza.Controls.IToolbar
    Friend WithEvents pnStruktura As System.Windows.Forms.Panel
    Friend WithEvents _pnStruktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnStruktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnStruktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnStruktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionlaniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboRefPriceRule As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkTypSlevy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkRC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkGlobalPricing As Ixleza.Controls.ISwitch
    Friend WithEvents lblSupplierInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnPriceAreas As Ixleza.Controls.NButton
    Friend WithEvents btnPriceLevels As Ixleza.Controls.NButton
    Friend WithEvents btnManageSupplier As Ixleza.Controls.NButton
    Friend WithEvents btnRCRules As Ixleza.Controls.NButton
    Friend WithEvents btnPriceOptions As Ixleza.Controls.NButton
    Friend WithEvents CtlSuppliers1 As ctlSuppliers
    Friend WithEvents cboEndPriceRule As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboRefPriceRule2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmEndPriceCharge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents IFormSplitter2 As Ixleza.Controls.IFormSplitter
    Friend WithEvents treeStructure As Ixleza.Controls.ITreeView

#Region "Control Setting Changed"
    Public Event OnSettingChanged As OnSettingChangedEventHandler

#End Region

End Class
