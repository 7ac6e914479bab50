Partial Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents btnFakturace As Ixleza.Controls.NButton
    Friend WithEvents btnExportCen As Ixleza.Controls.NButton
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkUseExtID As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnPrevzitIco As Ixleza.Controls.NButton
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents TxtDodZkratka As Ixleza.Controls.ITextEditor
    Public WithEvents txtOsloveni As Ixleza.Controls.ITextEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents txtOkres As Ixleza.Controls.ITextEditor
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Public WithEvents TxtDIC_1 As Ixleza.Controls.ITextEditor
    Public WithEvents txtExtID As Ixleza.Controls.ITextEditor
    Private components As System.ComponentModel.IContainer
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing AndAlso (Not (components) Is Nothing)) Then
            components.Dispose
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents TxtMesto As Ixleza.Controls.ITextEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents TxtIco As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents TxtZaraditJako As Ixleza.Controls.ITextEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents ChkJeOdberatel As Ixleza.Controls.IStandardCheckBox
    Public WithEvents LblDodZkratka2 As Ixleza.Controls.ILabel
    Public WithEvents ChkJeDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AX_Kontakty_Telefony1 As Ixleza.Partneri.AX_Kontakty_Telefony
    Friend WithEvents AX_Kontakty_BankUcty1 As Ixleza.Partneri.BankovniUcty
    Public WithEvents TxtPoznamky1 As System.Windows.Forms.TextBox
    Friend WithEvents OptPlatceDPH_Neni As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPlatceDPH_Je As Ixleza.Controls.IStandardOption
    Friend WithEvents Synaptic_Automat_Polozky1 As Core.Setting.ActiveXControls.sctlAutomatickePolozky
    Public WithEvents TxtUlice As Ixleza.Controls.ITextEditor
    Public WithEvents ChkIndivOrders As Ixleza.Controls.IStandardCheckBox
End Class
