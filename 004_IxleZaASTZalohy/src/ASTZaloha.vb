' A dialog that shows one card, picked by the ID passed to the constructor, and fills its labels
' on creation. The unit counts and remaining value come from Core.ASTZalohy.UI, and the product
' group and supplier come from an AST_Karty query. The item list control is loaded last. OK and
' Cancel only set DialogResult and close.
Imports Ixleza.Controls.IForm
Imports Ixleza.Controls
Imports Core.ASTZalohy.UI
Imports Core.NETCore
Public Class ASTZaloha
    ''' <summary>
    ''' Stays -1 until the constructor sets it, so Nacist must run after that assignment.
    ''' </summary>
    Dim iID As Integer = -1
    Public Sub New(ByVal ID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim StavKarty As StavKarty = Core.ASTZalohy.UI.GetStavKarty(iID)
        ' Units still for sale are received minus issued, e.g. 10 - 4 shows 6.
        LblKProdeji.Text = StavKarty.MJPrijem - StavKarty.MJVydej
        LblKVraceni.Text = StavKarty.MJVraceniZakaznik - StavKarty.MJVraceniDodavatel
        LblZustatek.Text = StavKarty.MJZustatek
        Dim HodnotaKarty As HodnotaKarty = Core.ASTZalohy.UI.GetHodnotaKarty(iID)
        LblHodnota.Text = Format(HodnotaKarty.HodnotaZustatek, "# ### ##0.00")
        Dim Cmd As New SqlClient.SqlCommand("SELECT IDProdukt,IDPodprodukt FROM AST_Karty WHERE ID=@ID", Core.NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", iID)
        Dim DR As SqlClient.SqlDataReader = Cmd.ExecuteReader
        ' If no row matches the ID, the three labels keep their designer text.
        If DR.Read Then
            LblSkladCislo.Text = Core.NETCore.Produkty.Skupina.KodSkupiny(DR.Item("IDProdukt"))
            LblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(DR.Item("IDProdukt"))
            LblDodavatel.Text = Core.NETCore.Partneri.Partner.Nazev(Core.NETCore.Produkty.Produkt.IDDodavatel(DR.Item("IDPodprodukt")))
        End If
        ' The reader is closed before the item list runs its own load.
        Core.NETCore.Database.Close(DR, Cmd)
        AstZalohy_Polozky1.Nacist(iID)
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
