''' <summary>
''' Tisk všech přehledů složek mzdy návrhu: okno tisku přehledu (frmTisk_Listky) se šablonami
''' skupiny 501, které vytiskne přehled každé položky návrhu (MZDY_Navrhy_Polozky).
''' </summary>
Public Class frmTisk_Listky_Vsechny
    Inherits frmTisk_Listky

    Private ReadOnly Polozky As Integer()

    Public Sub New(ByVal IDNavrh As Integer)
        Me.New(Core.NETCore.Database.Tabulka("SELECT ID FROM MZDY_Navrhy_Polozky WHERE ID_Navrh=@ID ORDER BY ID", "@ID", IDNavrh).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))).ToArray, IDNavrh)
    End Sub

    ''' <summary>Tisk okna (Print) tiskne první položku; ostatní zde se stejnou šablonou, tiskárnou a počtem kopií.</summary>
    Private Sub New(ByVal Polozky As Integer(), ByVal IDNavrh As Integer)
        MyBase.New(If(Polozky.Length > 0, Polozky(0), -1), IDNavrh)
        Me.Polozky = Polozky
        Me.Text = "Tisk všech přehledů složek mzdy"
    End Sub

    Private Sub TiskOstatnich(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try
            For Each ID As Integer In Polozky.Skip(1)
                Core.Printing.Print.PrintOnLocal(Me.CboDokument.SelectedItem.DataValue, ID, "", "", "", "", Me.CboTiskarna.SelectedItem.DataValue, Me.nm_Kopie.Value, Core.Printing.Enums.QryType.ITEM, "Mzdový list")
            Next
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

End Class
