''' <summary>
''' Zapis jedne polozky inventury po dodavatelich (podrobne): produkt (podprodukt skupiny), jeho
''' skladova karta, zapsane mnozstvi (soucet casti "2+3"), poznamka a skladova cena. Radek
''' INVENTURA_Zapis s iID uz existuje (NewID); Storno u noveho zapisu ho smaze.
''' </summary>
Public Class AddZapisPolozka
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id of the INVENTURA_Zapis row, which already exists when the form opens; Ulozit only updates
    ''' it.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDInventura As Integer = -1
    ''' <summary>
    ''' Position of the entry. In edit mode Nacist replaces it with the row's stored position; in
    ''' add mode the caller's value is kept.
    ''' </summary>
    Private iIDPozice As Integer = -1
    ''' <summary>
    ''' True when the row was created just for this form, so that any close other than OK or Retry
    ''' deletes it.
    ''' </summary>
    Private AddNewMode As Boolean = False

    Friend WithEvents Polozka_Produkt1 As New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt With {.Name = "Polozka_Produkt1", .GetPodprodukt = True, .ProductLabel = "Produkt", .Dock = DockStyle.Top}
    Friend WithEvents Nm_mnozstvi_Zapis As New TextBox With {.Name = "Nm_mnozstvi_Zapis", .Dock = DockStyle.Top}
    ''' <summary>
    ''' Read-only sum of the typed parts. A sum outside ±999999999 cannot be assigned and ends up as
    ''' 0 through the Catch in TextChanged.
    ''' </summary>
    Friend nm_Mnozstvi As New NumericUpDown With {.Name = "nm_Mnozstvi", .Dock = DockStyle.Top, .DecimalPlaces = 2, .Minimum = -999999999, .Maximum = 999999999, .ReadOnly = True}
    Friend txtSkladovaCena As New TextBox With {.Name = "txtSkladovaCena", .Dock = DockStyle.Top}
    Friend TxtPoznamka As New TextBox With {.Name = "TxtPoznamka", .Dock = DockStyle.Top}
    Friend WithEvents BtnOK As New Button With {.Name = "BtnOK", .Text = "OK", .Dock = DockStyle.Right}
    Friend WithEvents BtnOKRetry As New Button With {.Name = "BtnOKRetry", .Text = "OK a další", .Dock = DockStyle.Right}
    Friend WithEvents BtnStorno As New Button With {.Name = "BtnStorno", .Text = "Storno", .Dock = DockStyle.Right}

    Public Sub New(ByVal ID As Integer, ByVal IDInventura As Integer, ByVal IDPozice As Integer, ByVal AddNewMode As Boolean)
        Me.Text = "Zápis položky inventury"
        Me.Size = New Size(600, 260)
        Me.StartPosition = FormStartPosition.CenterParent
        Dim Tlacitka As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        Tlacitka.Controls.AddRange(New Control() {BtnOK, BtnOKRetry, BtnStorno})
        ' Docking runs from the last added control, so the buttons go to the bottom and the fields
        ' show top to bottom in reverse of this list: product, quantity caption, typed parts,
        ' their sum, price caption and box, note caption and box.
        Me.Controls.AddRange(New Control() {TxtPoznamka, New Label With {.Text = "Poznámka", .Dock = DockStyle.Top},
                                            txtSkladovaCena, New Label With {.Text = "Skladová cena (MJ)", .Dock = DockStyle.Top},
                                            nm_Mnozstvi, Nm_mnozstvi_Zapis, New Label With {.Text = "Množství", .Dock = DockStyle.Top},
                                            Polozka_Produkt1, Tlacitka})
        iID = ID
        iIDInventura = IDInventura
        iIDPozice = IDPozice
        Me.AddNewMode = AddNewMode
        ' The session warehouse set here is the same one in which Ulozit looks up the stock card.
        Polozka_Produkt1.IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        ' Runs after iID and AddNewMode are set, since it reads both.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim c As New SqlClient.SqlCommand("SELECT * FROM INVENTURA_Zapis WHERE ID=@ID", NETCore.Database.Connection)
        Dim rec As SqlClient.SqlDataReader = Nothing
        Try
            c.Parameters.AddWithValue("@ID", iID)
            rec = c.ExecuteReader
            If rec.Read Then
                ' Val gives 0 for an empty value, which ValidateForm later rejects.
                Polozka_Produkt1.IDPodprodukt = Val(rec("ID_Podprodukt") & "")
                ' Setting the text triggers TextChanged, which recomputes the sum. The next line
                ' then overwrites it, so the stored Mnozstvi is what is shown.
                Nm_mnozstvi_Zapis.Text = Trim(rec("Mnozstvi_Zapis") & "")
                nm_Mnozstvi.Value = CDec(NETCore.Database.cSysnum(rec("Mnozstvi") & ""))
                txtSkladovaCena.Text = NETCore.Database.cSysnum(rec("Cena_MJ_Skladova") & "").ToString
                TxtPoznamka.Text = Trim(rec("Poznamka") & "")
                ' In add mode the caller's position is kept, even if the row holds another one.
                If Not AddNewMode Then iIDPozice = Val(rec("ID_Pozice") & "")
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(rec, c)
        End Try
        ' Only supervisors may change the stock price. This runs even when the read failed.
        txtSkladovaCena.ReadOnly = Not Core.CurrentConnection.mdCurrent.User.IsSupervisor
    End Sub

    ''' <summary>Prepise cely radek: produkt, jeho skupinu a kartu ve skladu relace, mnozstvi a zapsanou cenu.</summary>
    Public Function Ulozit() As Boolean
        ' The card is looked up by subproduct in the session warehouse, not in any warehouse
        ' stored with the row.
        Dim IDKarta As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(Polozka_Produkt1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
        Dim Cena As Double = NETCore.Database.cSysnum(txtSkladovaCena.Text)
        Dim c As New SqlClient.SqlCommand("UPDATE INVENTURA_Zapis SET ID_Inventura=@Inventura, ID_Produkt=@Produkt, ID_Podprodukt=@Podprodukt, Mnozstvi=@Mnozstvi, " &
                                          "Mnozstvi_Zapis=@Mnozstvi_Zapis, ID_SkladKarta=@Karta, ID_Pozice=@Pozice, Datum=GetDate(), ID_Uzivatel=@Uzivatel, Poznamka=@Poznamka, " &
                                          "Cena_MJ_Skladova=@Cena WHERE ID=@ID", NETCore.Database.Connection)
        Try
            c.Parameters.AddWithValue("@Inventura", iIDInventura)
            ' The product group id is what goes into ID_Produkt.
            c.Parameters.AddWithValue("@Produkt", Polozka_Produkt1.IDSkupina)
            c.Parameters.AddWithValue("@Podprodukt", Polozka_Produkt1.IDPodprodukt)
            c.Parameters.AddWithValue("@Mnozstvi", CDbl(nm_Mnozstvi.Value))
            c.Parameters.AddWithValue("@Mnozstvi_Zapis", Trim(Nm_mnozstvi_Zapis.Text))
            c.Parameters.AddWithValue("@Karta", IDKarta)
            c.Parameters.AddWithValue("@Pozice", iIDPozice)
            c.Parameters.AddWithValue("@Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            c.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")
            c.Parameters.AddWithValue("@Cena", Cena)
            c.Parameters.AddWithValue("@ID", iID)
            c.ExecuteNonQuery()
            ' True as soon as the UPDATE runs without error, whether or not it matched a row.
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
            ' False cancels the close in the Closing handler, so the user can correct the entry.
            Return False
        Finally
            NETCore.Database.Close(c)
        End Try
    End Function

    Private Function ValidateForm() As Boolean
        ' Only the product is checked; a quantity of 0 is accepted.
        If Polozka_Produkt1.IDPodprodukt < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena karta.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' Saving happens in the Closing handler; this only marks the result, and the form stays
        ' open if saving fails.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOKRetry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOKRetry.Click
        ' Saved exactly like OK; only the Retry result tells the caller that OK a další was used.
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>OK a Retry po kontrole ulozi; jinak se novy (predem zalozeny) radek smaze.</summary>
    Private Sub AddZapisPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs for every way of closing. Closing by the title bar has neither OK nor Retry and so
        ' takes the delete branch.
        Select Case Me.DialogResult
            Case DialogResult.OK, DialogResult.Retry
                ' ValidateForm runs first, so Ulozit only runs with a chosen product. If either
                ' fails the form stays open.
                If Not (ValidateForm() AndAlso Ulozit()) Then e.Cancel = True
            Case Else
                ' Existing rows opened for editing are left untouched on cancel.
                If AddNewMode Then NETCore.Database.DeleteRecord("INVENTURA_Zapis", iID)
        End Select
    End Sub

    ''' <summary>Text je soucet casti oddelenych "+" (napr. "2+3,5" da 5,5); chyba da 0.</summary>
    Private Sub Nm_mnozstvi_Zapis_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Nm_mnozstvi_Zapis.TextChanged
        Try
            ' Empty text leaves the previous sum in place.
            If Nm_mnozstvi_Zapis.Text.Length = 0 Then Return
            Dim Soucet As Double = 0
            ' Every part goes through cSysnum. A sum too large for nm_Mnozstvi makes the
            ' assignment throw, and the Catch shows 0.
            For Each Cast As String In Split(Nm_mnozstvi_Zapis.Text, "+")
                Soucet += NETCore.Database.cSysnum(Cast)
            Next
            nm_Mnozstvi.Value = CDec(Soucet)
        Catch ex As Exception
            nm_Mnozstvi.Value = 0
        End Try
    End Sub

    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
        ' Focus moves to the quantity only when a product was actually chosen, not when the choice
        ' is cleared.
        If NewID > 0 Then Nm_mnozstvi_Zapis.Focus()
    End Sub
End Class
