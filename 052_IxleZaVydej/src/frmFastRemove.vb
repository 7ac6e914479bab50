' Shows a product's Skupina details and, when the user confirms a quantity, books it out of the
' session's warehouse. The constructor resolves the Skupina from the product ID and fills the
' labels. Both buttons only set DialogResult and close. All booking happens in FormClosing: on OK
' it validates the quantity, creates a Vydejka of kind kDruhInventarni in the session's IDSklad,
' marks it internal and adds one item.
Imports Ixleza.Controls

Public Class frmFastRemove

    ''' <summary>
    ''' These IDs stay -1 until the constructor sets them from the product passed in.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDProdukt As Integer = -1
    Private iIDDodavatel As Integer = -1

    Public Sub New(ByVal IDProdukt As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' The Skupina ID drives both the labels and the base unit used for the booked item.
        iIDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
        iIDDodavatel = Core.NETCore.Produkty.Produkt.IDDodavatel(IDProdukt)
        iIDProdukt = IDProdukt

        lblPolozka.Text = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina) & " | " & Core.NETCore.Produkty.Skupina.Znacka(iIDSkupina) & " (" & Core.NETCore.Produkty.Produkt.KodProduktu(iIDProdukt) & ")"
        lblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(iIDSkupina, False, True)
        lblMJ.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina), 3)
    End Sub

#Region " Buttons "
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Closing raises FormClosing, which can still cancel the close when validation fails.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    Private Sub frmFastAdd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Dim newId As Integer = Core.NETCore.Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, -1, -1, Core.NETCore.Warehouse.Enums.DruhVydeje.kDruhInventarni, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False, -1, New Core.NETCore.Warehouse.Vydejka.CreateOptions())
                ' A non-positive ID means no Vydejka was created, so no item is added, yet the
                ' dialog still closes with OK.
                If newId > 0 Then
                    Core.NETCore.Warehouse.Vydejka.InterniVydejka(newId) = True
                    Dim newidSC As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)

                    Dim intMeridlo_Zakladni As Integer = Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina)

                    ' The card's Cena_Skladova is passed for all three price arguments of
                    ' CreateItem.
                    Dim newCena As Double = Core.NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(newidSC)

                    ' The quantity is in the Skupina's base unit, so it needs no conversion.
                    Core.NETCore.Warehouse.Vydejka.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, newId, iIDProdukt, newidSC, intMeridlo_Zakladni, CDbl(nmPozadavek.Value), "", newCena, newCena, newCena, -1, 0.0, False, -1, True, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1, -1)

                End If
            Else
                ' Resetting DialogResult and cancelling keeps the dialog open so the quantity can
                ' be corrected.
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub


    Private Function ValidateForm() As Boolean
        ' Only zero is rejected; other values pass unchecked.
        If nmPozadavek.Value = 0 Then
            UI.MsgboxTranslated("Množství je povinné.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

End Class
