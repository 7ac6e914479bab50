' Loads one order line, the OBJEDNAVKY_Polozky row whose ID is iID, into the form and writes it
' back. Nacist fills the product, quantity, price, discount, date and status controls, then sums
' the line's links in OBJEDNAVKY_Polozky_Vazby and loads the link and buy-info controls;
' SetTlacitka runs after every load. Ulozit rebuilds the whole row with one UPDATE and reports
' success through iUlozeno. Product changes from the search control or the product handler go
' through GetInfo, which resets the unit price and the unit. ValidateForm guards product choice
' and the balance of delivered, cancelled and ordered quantities.
Imports Ixleza.Controls.UI
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UI
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Partneri
Imports Core.Setting

Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Depends on iID, iIDObjednavka and iIDDodavatel being set beforehand. Numeric columns pass
    ''' through Math.Abs, so a stored negative value is shown as positive.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand, rs As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT * from OBJEDNAVKY_Polozky where ID=" & iID
            rs = cmd.ExecuteReader
            If rs.Read Then
                ' The product group is set first because the link control loaded at the end of
                ' this method reads CtlProductGroup1.IDSkupina.
                Me.CtlProductGroup1.IDSkupina = Produkt.IDSkupina(Val(rs("ID_Produkt") & ""))
                ' Appending "" turns a DBNull column into an empty string before Trim or Val is
                ' applied.
                Polozka_Minicross1.Init(Trim(rs("Cizi_Kod") & ""), Trim(rs("Cizi_Nazev") & ""), Trim(rs("Cizi_Znacka") & ""), iIDDodavatel, Trim(rs("Cizi_Prefix") & ""))
                Me.nmeMnozstvi.Value = Math.Abs(Database.cSysnum(rs("Mnozstvi") & ""))
                Ciselnik.FillList(20, Me.cboMJednotky, 1, Val(rs("ID_MJednotka") & ""))
                Me.nmOdecet.Value = Math.Abs(Database.cSysnum(rs("Mnozstvi_Odecet") & ""))
                Me.nm_Cena_MJ_Cizi.Value = Math.Abs(Database.cSysnum(rs("Cena_MJ") & ""))
                Me.nm_Cena_Celkem_Cizi.Value = Math.Abs(Database.cSysnum(rs("Cena_Celkem") & ""))
                Me.nm_Sleva_Procenta.Value = Math.Abs(Database.cSysnum(rs("Sleva_Procenta") & ""))
                Me.nm_Sleva_Castka_Cizi.Value = Math.Abs(Database.cSysnum(rs("Sleva_Castka") & ""))
                Me.nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(rs("Cena_MJ_PoSleve") & ""))
                Me.nm_Cena_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(rs("Cena_Celkem_PoSleve") & ""))
                Me.TxtPoznamka.Text = Trim(rs("Poznamka") & "")
                Me.DT_Termin.Value = rs("Termin")
                Me.lblEDIQtyPrimary.Text = Format(Database.cSysnum(rs("EDI_QTY_Primary") & ""), "#0.00")
                Me.lblEDIQtyOther.Text = Format(Database.cSysnum(rs("EDI_QTY_Other") & ""), "#0.00")
                ' Status codes map as follows: 0 active, 2 partly closed, 1 closed, 5 cancelled, 4
                ' closed but partly cancelled; any other value shows "no information". A NULL
                ' column becomes "", Val gives 0, so it shows as active.
                Select Case CInt(Val(rs("QTY_Closed") & ""))
                    Case 0
                        Me.lblStav.Text = "Aktivní"
                        Me.lblStav.Appearance.Image = Nothing
                    Case 2
                        Me.lblStav.Text = "Částečně uzavřeno"
                        Me.lblStav.Appearance.Image = My.Resources.process_green_16
                    Case 1
                        Me.lblStav.Text = "Uzavřeno"
                        Me.lblStav.Appearance.Image = My.Resources.ok_16_2
                    Case 5
                        Me.lblStav.Text = "Zrušeno"
                        Me.lblStav.Appearance.Image = My.Resources.clear_search
                    Case 4
                        Me.lblStav.Text = "Uzavřeno (částečně zrušeno)"
                        Me.lblStav.Appearance.Image = My.Resources.Warning_16
                    Case Else
                        Me.lblStav.Text = "Není informace"
                        Me.lblStav.Appearance.Image = My.Resources.help_context_16_B
                End Select
                Me.nmDodano.Value = Database.cSysnum(rs("QTY_Finished") & "")
                Me.nmZruseno.Value = Database.cSysnum(rs("QTY_Canceled") & "")

                ' Once any quantity has been delivered, the ordered quantity and the
                ' customer-order links are locked, and focus moves to the cancel button.
                If Me.nmDodano.Value > 0 Then
                    Me.nmeMnozstvi.ReadOnly = True
                    Me.Vazby_Objednavky_Odberatele1.iReadOnly = True
                    Me.BtnStorno.Focus()
                End If


                ' This is the text the date control shows when the line has no date of its own.
                Me.DT_Termin.NullDateLabel = "(objednávka)"
            End If
            ' The reader must be closed here because the same command and connection are reused
            ' for the scalar query below.
            rs.Close()
            cmd.CommandText = "SELECT SUM(Mnozstvi) as Mnozstvi FROM OBJEDNAVKY_Polozky_Vazby where ID_Polozka=" & iID
            ' nmeMnozstviZak holds the quantity already tied to customer orders. SetTlacitka and
            ' the search handler use it to block product changes.
            Me.nmeMnozstviZak.Value = Database.cSysnum(cmd.ExecuteScalar & "")
            Vazby_Objednavky_Odberatele1.Nacist(iIDObjednavka, iID, iIDDodavatel, Me.CtlProductGroup1.IDSkupina)

            Me.CtlBuyInfo1.Nacist(iID)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike. SetTlacitka therefore applies its locks even
            ' after a failed load.
            Database.Close(rs, cmd)
            SetTlacitka()
        End Try
    End Sub
    ''' <summary>
    ''' iUlozeno is cleared first and set only after the UPDATE executes, so a caller can test it to
    ''' see whether saving worked.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As SqlClient.SqlCommand = Nothing
        iUlozeno = False
        Try

            With Me
                ' Every column is rewritten. The item type is fixed to 1, the currency is the main
                ' trading currency at rate 1.0, and the stock card is looked up for the product in
                ' the current session's warehouse. Only the four foreign-code fields go in as
                ' parameters.
                cmd = New SqlClient.SqlCommand( _
                "UPDATE OBJEDNAVKY_Polozky SET " _
                    & "ID_TypPolozky=" & CStr(1) & ", " _
                    & "ID_Objednavka=" & CStr(iIDObjednavka) & ", " _
                    & "ID_Produkt=" & Produkt.GetID(Me.CtlProductGroup1.IDSkupina, iIDDodavatel) & ", " _
                    & "ID_SkladKarta=" & SkladoveKarty.Karta.GetID(Produkt.GetID(Me.CtlProductGroup1.IDSkupina, iIDDodavatel, False), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & ", " _
                    & "ID_MJednotka=" & Me.cboMJednotky.SelectedItem.DataValue & ", " _
                    & "Cizi_Nazev=@Cizi_Nazev, " _
                    & "Cizi_Kod=@Cizi_Kod, " _
                    & "Cizi_Znacka=@Cizi_Znacka, " _
                    & "Cizi_Prefix=@Cizi_Prefix, " _
                    & "Mnozstvi=" & Database.cSQLnum(Math.Abs(Database.cSysnum(Me.nmeMnozstvi.Value & ""))) & ", " _
                    & "Cena_MJ=" & Database.cSQLnum(Math.Abs(Me.nm_Cena_MJ_Cizi.Value)) & ", " _
                    & "Cena_Celkem=" & Database.cSQLnum(Math.Abs(Me.nm_Cena_Celkem_Cizi.Value)) & ", " _
                    & "Sleva_Procenta=" & Database.cSQLnum(Math.Abs(Me.nm_Sleva_Procenta.Value)) & ", " _
                    & "Sleva_Castka=" & Database.cSQLnum(Math.Abs(Me.nm_Sleva_Castka_Cizi.Value)) & ", " _
                    & "Cena_MJ_PoSleve=" & Database.cSQLnum(Math.Abs(Me.nm_Cena_MJ_PoSleve_Cizi.Value)) & ", " _
                    & "Cena_Celkem_PoSleve=" & Database.cSQLnum(Math.Abs(Me.nm_Cena_PoSleve_Cizi.Value)) & ", " _
                     & "QTY_Finished=" & Database.cSQLnum(Math.Abs(Me.nmDodano.Value)) & ", " _
                      & "QTY_Canceled=" & Database.cSQLnum(Math.Abs(Me.nmZruseno.Value)) & ", " _
                      & "ID_Mena=" & SettingForMenaKurz.HlavniObchodniMena & ", " _
                      & "Kurz=1.0, " _
                      & "Poznamka='" & Database.CorrectSQLString(Me.TxtPoznamka.Text, 400) & "', " _
                       & "Termin=" & Database.cSQLDat(Me.DT_Termin.Value) _
                    & " where ID = " & iID _
                , Database.Connection)
                cmd.Parameters.AddWithValue("@Cizi_Nazev", Me.[Polozka_Minicross1].Nazev & "")
                cmd.Parameters.AddWithValue("@Cizi_Kod", Me.[Polozka_Minicross1].Kod & "")
                cmd.Parameters.AddWithValue("@Cizi_Znacka", Me.[Polozka_Minicross1].Znacka & "")
                cmd.Parameters.AddWithValue("@Cizi_Prefix", Me.[Polozka_Minicross1].Prefix & "")
                cmd.ExecuteNonQuery()
                iUlozeno = True
            End With
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' cmd stays Nothing if building the statement threw, for example while resolving
            ' product IDs, hence the check.
            If cmd IsNot Nothing Then Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Columns 4 and 5 of the selected unit's code-list entry supply the display format and the
    ''' input mask for the quantity editor.
    ''' </summary>
    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            Dim MaskFormat As String = Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 4), MaskInput As String = Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 5)
            Me.nmeMnozstvi.FormatString = MaskFormat
            Me.nmeMnozstvi.MaskInput = MaskInput
            Me.nmeMnozstvi.Refresh()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Neither lock is undone here. The product control stays read-only once any linked quantity
    ''' exists. The cancelled field is disabled when delivered equals the total ordered.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.nmeMnozstviZak.Value > 0 Then
            Me.CtlProductGroup1.isReadOnly = True
        End If
        If Me.nmDodano.Value = Me.nmeCelkem.Value Then
            Me.nmZruseno.Enabled = False
        Else
            Me.nmZruseno.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Ignored until the form is loaded, and whenever quantity is already linked to customer
    ''' orders. An IDSkupina of -1 means no match, so the product is cleared and GetInfo then exits
    ''' early.
    ''' </summary>
    Private Sub Polozka_Minicross1_ev_IDCahnge(ByVal IDSkupina As Integer, ByVal Match As Boolean) Handles Polozka_Minicross1.OnSearch
        If Loaded = False Then Exit Sub
        If Me.nmeMnozstviZak.Value > 0 Then
            Exit Sub
        End If
        If IDSkupina <> -1 Then
            Me.CtlProductGroup1.IDSkupina = IDSkupina
            Me.nmeMnozstvi.Focus()
            Me.nmeMnozstvi.SelectAll()
        Else
            Me.CtlProductGroup1.Delete()
        End If
        GetInfo()
    End Sub
    ''' <summary>
    ''' Not wired by a Handles clause here. It reloads the customer-order links for the current
    ''' group and re-initialises the cross-reference control from NewID.
    ''' </summary>
    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer)
        If Loaded = False Then Exit Sub
        Me.Vazby_Objednavky_Odberatele1.Nacist(iIDObjednavka, iID, iIDDodavatel, Me.CtlProductGroup1.IDSkupina)
        Me.[Polozka_Minicross1].Init(NewID, iIDDodavatel)
        Me.nmeMnozstvi.Focus()
        Me.nmeMnozstvi.SelectAll()
        GetInfo()
    End Sub
    ''' <summary>
    ''' Overwrites any manually entered unit price with the supplier price-list price and
    ''' recalculates through Prepocet_Cizi. It then resets the unit list to the group's base unit,
    ''' which fires the mask handler above.
    ''' </summary>
    Private Sub GetInfo()
        If Me.CtlProductGroup1.IDSkupina = -1 Then
            Exit Sub
        End If

        Me.nm_Cena_MJ_Cizi.Value = Dodavatel.Cenik.Cena(Me.CtlProductGroup1.IDSkupina, iIDDodavatel)
        Prepocet_Cizi()

        Ciselnik.FillList(20, Me.cboMJednotky, 1, Skupina.MernaJednotka_Zakladni(Me.CtlProductGroup1.IDSkupina))
        Me.nmeMnozstvi.Focus()
        Me.nmeMnozstvi.SelectAll()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: product chosen, over-allocation, then zero total. For example,
    ''' with a total of 10, delivered 6 and cancelled 5, the sum 11 exceeds 10, and answering Yes
    ''' sets cancelled to 4.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.CtlProductGroup1.IDSkupina < 1 Then
            MsgboxTranslated("Není vybrán produkt.", MsgBoxStyle.Information)
            Me.CtlProductGroup1.Focus()
            ValidateForm = False
            Exit Function
        End If
        If Me.nmZruseno.Value + Me.nmDodano.Value > Me.nmeCelkem.Value Then
            If MsgboxTranslated("Součet dodaného a zrušeného množství nemůže být větší než objednané množství. Přejete si provést korekci?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.nmZruseno.Value = Me.nmeCelkem.Value - Me.nmDodano.Value
            Else
                ValidateForm = False
                Exit Function
            End If
        End If
        ' The zero check runs after any correction. Its focus goes to nmeMnozstvi, even though the
        ' comparison uses nmeCelkem.
        If Me.nmeCelkem.Value = 0 Then
            MsgboxTranslated("Množství musí být větší než 0.", MsgBoxStyle.Information)
            Me.nmeMnozstvi.Focus()
            Me.nmeMnozstvi.SelectAll()
            ValidateForm = False
            Exit Function
        End If
        ValidateForm = True
    End Function

    ''' <summary>
    ''' Removes the line's row by iID through Database.DeleteRecord.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("OBJEDNAVKY_Polozky", iID)
    End Sub

    ''' <summary>
    ''' Only sets the dialog result and closes; no save or validation happens in this handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, _
                        ByVal e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes with Retry, leaving the caller to decide what follows.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRetry.Click
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub

End Class
