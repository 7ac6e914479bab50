' Dialog that recalculates one partner's product prices from its price list. The constructor fills
' the controls from stored settings for the partner ID. OK only sets the result and closes. The
' work runs in FormClosing, only when the result is OK, while the dialog is still open.
Imports Ixleza.Controls
Imports Core.NetCore.Partneri

Public Class AktualizaceCenProduktu
    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        Me.ID = ID
        TextDescription = Core.NETCore.Partneri.Partner.Nazev(Me.ID)
        chkPrepsatSkladem.Checked = Core.Setting.SettingForSkladProdukty.PrepisovatCenySkladem
        nmCenikProcenta.Value = Core.NETCore.Partneri.Dodavatel.Dodavatel.NavyseniNakupniCenyProcenta(Me.ID)
        lblCenikovaMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(Me.ID)).Zkratka
        lblObchodniMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' Currencies are compared by abbreviation. When they match, the rate is locked at 1, so
        ' the recalculation receives 1. Otherwise it is prefilled with the purchase-price exchange
        ' rate and stays editable.
        If lblCenikovaMena.Text <> lblObchodniMena.Text Then
            nm_Kurz.Enabled = True
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.GetPurchasePrice, Partner.IDCurrencyPriceList(Me.ID), Me.ID).exRate
        Else
            nm_Kurz.Enabled = False
            nm_Kurz.Value = 1.0
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub AktualizaceCenProduktu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Application.DoEvents()
            ' The wait cursor goes on both this dialog and the main form. The Finally block
            ' restores both even if a step throws.
            Cursor = Cursors.WaitCursor
            Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
            Try
                Application.DoEvents()
                If chkVytvoritKartyProduktu.Checked Then
                    Core.NETCore.Ceny.Prodejni.Produktove.VytvoritKartyProduktu(ID, True)
                End If
                If chkResetPrices.Checked Then
                    Core.NETCore.Partneri.Dodavatel.Cenik.VynulovatPevneNakupniCeny(ID)
                End If
                ' Runs after the optional card creation and price reset, using the values left in
                ' the controls.
                Core.NETCore.Partneri.Dodavatel.Cenik.PrepocetProduktu(ID, nm_Kurz.Value, chkPrepsatZamcene.Checked, False, chkPrepsatSkladem.Checked, nmCenikProcenta.Value)
            Finally
                Application.DoEvents()
                Cursor = Cursors.Default
                Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
                Application.DoEvents()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Any result other than OK makes FormClosing skip all the work.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
