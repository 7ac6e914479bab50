Partial Class FrmNastaveniDodavatele
    Inherits Ixleza.Controls.IForm

    'Overriduje ?i?t?n? formul?e k vy?i?t?n? seznamu komponent.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel25 As Ixleza.Controls.ILabel
    Friend WithEvents nmBodovaHodnotaDobropis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmBodovaHodnotaFaktura As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkIndivBodovaHodnota As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel29 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel28 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ChkExportvCeniku As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmIDOtherIS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkPouzivatVyrobce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel155589 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenikProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnAktivace As Ixleza.Controls.IStandardButton
    Friend WithEvents btnArchivace As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents chkUseDefaultImportType As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboDefaultImpotType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlDeliveryTimes1 As Core.ctlDeliveryTimes
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboTiskopisZLDodavatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPouzivatPrefix As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cboSkladEshop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents nmLhutaNaVraceni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CtlProstrednik As ctlPartner
    Friend WithEvents BtnGetProstrednik As Ixleza.Controls.NButton
    Friend WithEvents btnClearProstrednik As Ixleza.Controls.NButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents BrnGetProstrednik As Ixleza.Controls.NButton
    Friend WithEvents btnSlucovaniSkladu As Ixleza.Controls.NButton
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlCenikOE1 As ctlCenikOE
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmSnizeniCeny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkBackOrder As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmDodaniDny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Minicross1 As ctlMinicross
    Friend WithEvents UltraButton5 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton4 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnKopirovat As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Synaptic_Kontakty_Ceniky_Polozky1 As Synaptic_Kontakty_Ceniky_Polozky
    Friend WithEvents BtnHladiny As Ixleza.Controls.IStandardButton
    Friend WithEvents nmBarCodeStart As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nmBarCodeEnd As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
