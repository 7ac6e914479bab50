<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlevy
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
    Friend WithEvents chkPevnyKurz As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmPevnyKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DescButtonVertical1 As Core.DescButtonVertical
    Friend WithEvents cboRegionlaniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents CboCenovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbNastaveniCen As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpSlevy As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnSlevy As System.Windows.Forms.Panel
    Friend WithEvents cboDatumDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents nmRabatMin As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMarzeMin As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRabat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents treeStructure As Ixleza.Controls.ITreeView
    Friend WithEvents _pnSlevy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnSlevy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnSlevy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnSlevy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents pnDodavatele As System.Windows.Forms.Panel
    Friend WithEvents lstDodavatele As Ixleza.Controls.IListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNastaveniSkupin As Ixleza.Controls.IStandardButton
    Friend WithEvents txtHledaniDodavatele As Ixleza.Controls.ITextEditor
    Friend WithEvents utpMeziskupiny As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlMeziskupinySpojeni1 As Core.ctlMeziskupinySpojeni
    Friend WithEvents utpCenik As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Kontakty_IndivCeny1 As Kontakty_IndivCeny
    Friend WithEvents utpAkce As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CenoveAkce_Odberatel1 As CenoveAkce_Odberatel
    Friend WithEvents tbRabaty As Ixleza.Controls.IToolbar
    Friend WithEvents btnChangeLog As Ixleza.Controls.NButton
    Friend WithEvents nmRabatEshop As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents cboNakupniCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmEPCharge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkPocitatPrirazku As Ixleza.Controls.IStandardOption
    Friend WithEvents chkPocitatSlevu As Ixleza.Controls.IStandardOption
End Class
