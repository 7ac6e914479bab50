' Partial form class, inheriting NForm, that is built from a record ID and an open mode. Its
' constructor stores both, runs Nacist and then SetTlacitka in that order, and only afterwards
' sets the Loaded flag. It declares extra event-bound controls and has a helper that switches the
' Enabled state of a fixed set of editors, checkboxes and buttons with one Boolean.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Ixleza.Controls.Enums
Imports Core.Setting.Entity
Imports Ixleza.Websluzby.Filozofie
Imports Ixleza.Controls.Ciselniky
Imports Core.Ini
Imports Core.Setting
Imports Ixleza.CoreShared
Imports Core.Entity
Imports System.Windows.Forms
Imports Core
Imports Ixleza.Websluzby.Downloadery
Imports Core.Login

Partial Public Class Karta_Sidlo
    Inherits NForm

    ''' <summary>
    ''' Stays False while the constructor runs Nacist and SetTlacitka and becomes True only after
    ''' both return, so it shows whether construction has finished.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so that handlers using Handles clauses can bind to these controls.
    ''' </summary>
    Friend WithEvents chkGlobalniCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnObjednavky As Controls.NButton
    Public WithEvents txtPredkontace As Controls.ITextEditor
    Friend WithEvents chkUsePredkontace As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents btnMapa As Ixleza.Controls.NButton
    Friend WithEvents btnEDI As Ixleza.Controls.NButton
    Friend WithEvents btnSPZEvidence As Ixleza.Controls.NButton
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents btnLicenceManager As Ixleza.Controls.NButton
    Friend WithEvents btnSpecConfig As Ixleza.Controls.NButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlDealerList1 As ctlDealerList
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImageViewPartner1 As Global.Core.ImageViewPartner

    Public Sub New(ByVal ID As Integer, ByVal Mode As OpenModeList)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Přidejte jakýkoli dodatečný inicializační kód.
        Me.ID = ID
        Me.OpenMode = Mode
        Call Nacist()
        Call SetTlacitka()

        ' Set last, after loading and button setup, so Loaded is never True for a half-built form.
        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' Gives every listed control the same value, so False locks and True unlocks them all in one
    ''' call; controls not listed keep their current state.
    ''' </summary>
    Private Sub EnableControls(ByVal value As Boolean)
        ChkJeOdberatel.Enabled = value
        cboSkupinaObjednavek.Enabled = value

        ChkJeDodavatel.Enabled = value
        ChkIndivOrders.Enabled = value

        chkJeKonkurence.Enabled = value
        btnKonkurence.Enabled = value

        TxtDodZkratka.Enabled = value
        txtNazev.Enabled = value
        TxtUlice.Enabled = value
        TxtZaraditJako.Enabled = value
        TxtUlice.Enabled = value
        TxtPsc.Enabled = value
        TxtMesto.Enabled = value
        TxtKraj.Enabled = value
        txtOkres.Enabled = value
        TxtStat.Enabled = value

        cboMena.Enabled = value
        OptPlatceDPH_Je.Enabled = value
        OptPlatceDPH_Neni.Enabled = value
        TxtDIC_1.Enabled = value
        TxtIco.Enabled = value
        txtDic_2.Enabled = value
        txtSpisovaZnacka.Enabled = value

        Kontakty_Vystrahy2.Enabled = value
        TxtPoznamky1.Enabled = value
        TxtPoznamky2.Enabled = value

        chkSaveBackORder.Enabled = value
        chkGlobalniCeny.Enabled = value

        txtOsloveni.Enabled = value
    End Sub

End Class
