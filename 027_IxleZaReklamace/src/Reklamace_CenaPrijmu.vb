''' <summary>
''' Dialog that asks for a purchase/stock price and a customer sale price. OK closes with an OK
''' result, and the closing handler then keeps the form open until both prices are above zero.
''' Storno closes with Cancel and skips that check.
''' </summary>
Public Class Reklamace_CenaPrijmu

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Reklamace_CenaPrijmu_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Zero or negative is rejected; the stock price is checked first, so only the first
            ' missing price is reported per attempt.
            If nmCenaSkladova.Value <= 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není zadána nákupní/skladová cena.", MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
                ' Clears the OK result while the dialog stays open, so the user must press OK
                ' again.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
            If nmCenaZakaznika.Value <= 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není zadána prodejní cena.", MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
        End If
    End Sub

    Sub New()

        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()
        'Vypsani aktualni meny zaznamu
        lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' Both price fields show the same currency abbreviation.
        lblMena2.Text = lblMena1.Text

    End Sub
End Class
