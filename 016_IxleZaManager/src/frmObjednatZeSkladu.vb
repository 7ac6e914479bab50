' Modal dialog for entering a quantity to order from a warehouse: the constructor shows the
' product's available stock and base unit, and the buttons set the dialog result. Closing with OK
' runs the validation, and a failed check keeps the form open.
Imports Ixleza.Controls
Imports Core

Public Class frmObjednatZeSkladu
  Inherits IForm
  Dim iIDPRodukt As Integer = -1

  Public Sub New(ByVal IDProdukt As Integer, ByVal IDSklad As Integer)

    ' Tento hovor je vyžadován návrháøem.
    InitializeComponent()

    ' Přidat libovolnou inicializaci za hovor InitializeComponent().
    iIDPRodukt = IDProdukt
    ' Shows the quantity available for this product in the given warehouse.
    nm_Skladem.Value = NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(IDProdukt, IDSklad).MJDispozice
    LblMJ_4.Text = NETCore.Ciselniky.Ciselnik.GetItem(NETCore.Produkty.Skupina.MernaJednotka_Zakladni(NETCore.Produkty.Produkt.IDSkupina(IDProdukt)), 3)
    ' Defaults to 1, selected so typing replaces it.
    nmPozadavek.Value = 1.0
    nmPozadavek.Focus()
    nmPozadavek.SelectAll()
  End Sub

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub frmObjednatZeSkladu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If Me.DialogResult = Windows.Forms.DialogResult.OK Then
      If Not ValidateForm() Then
        e.Cancel = True
        ' Resetting the result keeps the dialog open and undecided until the user retries or
        ' cancels.
        Me.DialogResult = Windows.Forms.DialogResult.None
      End If
    End If

  End Sub
  Private Function ValidateForm() As Boolean
    ' Both sides are scaled by 100 to test multiples of decimals; with a minimum of 0.5, 2.5 gives
    ' 250 mod 50 = 0 and passes, while 2.3 gives 230 mod 50 = 30 and fails.
    If nmPozadavek.Value > 0 And nmPozadavek.Value * 100 Mod (NETCore.Produkty.Skupina.MinimumOrderSize(iIDPRodukt) * 100) <> 0 Then
      UI.MsgboxTranslated("Požadované množství k odeslání musí být násobkem čísla: " & Format$(NETCore.Produkty.Skupina.MinimumOrderSize(iIDPRodukt), "#0.0") & ". ")
      Return False
    End If
    If nmPozadavek.Value = 0.0 Then
      UI.MsgboxTranslated("Není zadáno množství.", MsgBoxStyle.Information)
      Return False
    End If
    Return True
  End Function
End Class
