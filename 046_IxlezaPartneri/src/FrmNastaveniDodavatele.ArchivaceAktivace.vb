' Runs bulk archive and activation updates on this supplier's product cards and handles the form's
' other buttons. Archivace and Aktivace each run one SQL update on SKLAD_Produkty for the supplier
' given by Me.ID. Each shows a progress task first and hides it in Finally, so the indicator
' closes even when the update fails. The other handlers open dialogs for the same supplier ID, set
' or clear the intermediary contact, refresh button state through SetTlacitka, or keep the tab
' control in step with the navigator.
Imports Ixleza.Controls
Imports System.Data.SqlClient

Partial Public Class FrmNastaveniDodavatele
    Inherits Ixleza.Controls.IForm

    Private Sub btnAktivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktivace.Click
        ' Activation runs only after the user confirms, and any other answer leaves the cards
        ' unchanged.
        If UI.MsgboxTranslated("Aktivovat všechny karty tohoto dodavatele?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Aktivace()
        End If
    End Sub

    Private Sub Archivace()
        Dim CMD As New SqlCommand
        Try
            Core.NETCore.UserInterface.UI.TaskShow(Me, "Archivace karet produktů", "Probíhá archivace karet produktů. Tato operace může trvat několik minut v závislosti na množství karet.", "")

            ' Archives only this supplier's cards that have no stock. The derived table sums
            ' MJ_FIFO per product over warehouses with ID_Level = 1 only, and the left join plus
            ' isnull count a product with no such rows as zero. For example, a product with 0
            ' units in level-1 warehouses but 5 units elsewhere is still archived, while one with
            ' 3 units in a level-1 warehouse is skipped.
            CMD.CommandText = "update SKLAD_Produkty set Archivace = 1, Archivace_Datum=GetDate(), Archivace_IDUzivatel=@IDUzivatel from SKLAD_Produkty " & _
                               " left join (select SUM(MJ_FIFO) as skladem, SKLAD_Karty.ID_Produkt from SKLAD_Karty join (select ID from PROVOZOVNY_CIS_Sklady where ID_Level = 1) as Sklady on Sklady.ID = SKLAD_Karty.ID_Sklad group by SKLAD_Karty.ID_Produkt) as SkladoveZasoby on SKLAD_Produkty.ID = SkladoveZasoby.ID_Produkt" & _
                               " where (SKLAD_Produkty.ID_Dodavatel = @ID And isnull(SkladoveZasoby.skladem, 0) = 0) "
            CMD.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            CMD.Parameters.AddWithValue("@ID", Me.ID)
            CMD.Connection = Core.NETCore.Database.Connection
            ' Allows up to 600 seconds, since one update can cover many cards.
            CMD.CommandTimeout = 600
            CMD.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors go to the shared handler and are not rethrown, so the caller gets no signal
            ' that the update failed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(CMD)
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub

    Private Sub Aktivace()
        Dim CMD As New SqlCommand
        Try
            Core.NETCore.UserInterface.UI.TaskShow(Me, "Aktivace karet produktů", "Probíhá aktivace karet produktů. Tato operace může trvat několik minut v závislosti na množství karet.", "")

            ' Unlike archiving, activation ignores stock and resets every card of the supplier,
            ' leaving the archive date and user columns as they were.
            CMD.CommandText = "UPDATE SKLAD_Produkty SET Archivace=0 WHERE ID_Dodavatel=@ID"
            CMD.Parameters.AddWithValue("@ID", Me.ID)
            CMD.Connection = Core.NETCore.Database.Connection
            CMD.CommandTimeout = 600
            CMD.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(CMD)
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub

    Private Sub UltraButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Passes Me.ID so the dialog works on this supplier's products.
        Dim frmProds As New frmDeleteProducts(Me.ID)
        If frmProds.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub chkUseDefaultImportType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDefaultImportType.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOnlineWS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub btnEDILogins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmLogins As New frmEDILogins(Me.ID)
        If frmLogins.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub BrnGetProstrednik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGetProstrednik.Click, BrnGetProstrednik.Click
        Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
        ' A result of zero or less counts as no selection, so the current intermediary stays in
        ' place.
        If ID > 0 Then
            Me.CtlProstrednik.IDKontakt = ID
        End If
    End Sub

    Private Sub btnClearProstrednik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearProstrednik.Click

        ' Here -1 means no intermediary contact.
        Me.CtlProstrednik.IDKontakt = -1
    End Sub

    Private Sub chkPresProstrednika_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub btnSlucovaniSkladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlucovaniSkladu.Click
        Dim frm As New frmSlucovaniSkladu(Me.ID)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

    Private Sub btnSetSupplierStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub IFormNavigator1_ActiveItemChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles IFormNavigator1.ActiveItemChanged
        ' Selects the tab whose key equals the navigator item's key, so every navigator item key
        ' must also exist as a tab key.
        tbDefault.Tabs(e.Item.Key).Selected = True
    End Sub

    Private Sub IFormNavigator1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles IFormNavigator1.ItemClick

    End Sub
End Class
