' Loads one asset row from MAJETEK by the form's ID into the form's controls, fills the lookup
' combos with the stored choice selected, and shows three prices. It then has the child controls
' load their sections for the same ID. The check-box handlers keep the date pickers in step with
' the check boxes. The codelist buttons open a codelist editor and refill their combo afterwards.
' Nacist closes its reader before the child loads and sets FrmLoaded only at the end, and a change
' in Majetek_Pohyby1 runs the whole load again.
Imports Ixleza
Imports Ixleza.Controls

Partial Public Class FrmMajetek
    Inherits Ixleza.Controls.NForm

    Private Sub Nacist()

        ' The query is built from the form's ID and expects a single row; the Else branch handles
        ' the case where there is none.
        Dim Prikaz As New SqlClient.SqlCommand("SELECT * from MAJETEK where ID=" & ID, Core.NETCore.Database.Connection)
        Dim MyReader As SqlClient.SqlDataReader
        MyReader = Prikaz.ExecuteReader
        If MyReader.Read Then
            TxtInventCislo.Text = Trim(MyReader.Item("Inv_Cislo") & "")
            txtJineCislo.Text = Trim(MyReader.Item("JineCislo") & "")


            ' Appending "" to a DBNull gives an empty string and Val("") is 0, so a null ID column
            ' is passed as 0 rather than throwing; every lookup below uses the same pattern.
            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.cn_MajetekKategorie, CboKategorie, 1, Val(MyReader.Item("ID_Kategorie") & ""), True, "<nezařazeno>")
            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.cn_NazvoslovieMajetku, cboNazvoslovi, 1, Val(MyReader.Item("ID_Nazvoslovi") & ""), True, "<nezařazeno>")


            TxtPopis.Text = Trim(MyReader.Item("Popis") & "")

            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.cn_MajetekUmisteni, CboUmisteni, 1, Val(MyReader.Item("ID_Umisteni") & ""), True, "")

            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Val(MyReader.Item("ID_Stredisko") & ""))
            Core.NETCore.Estates.UI.FillListOfAccountingGroups(cboOdpisovaSkupina, Val(MyReader.Item("ID_OdpisovaSkupina") & ""), True)

            DT_Porizeni.Value = MyReader.Item("Datum_Porizeni")
            DT_Pouziti.Value = MyReader.Item("Datum_Pouzito")
            DT_Vyrazeni.Value = MyReader.Item("Datum_Vyrazeno")

            TxtPoznamka.Text = Trim(MyReader.Item("Poznamka") & "")

            ' This runs after the inventory number was set from the row, so in add-new mode the
            ' temporary series number for the asset document type replaces it.
            If AddNewMode Then
                TxtInventCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Majetek)
            End If

            ' Only a stored 1 checks the box; 0, null or any other value leaves it unchecked.
            If Val(MyReader.Item("Is_Pouzito") & "") = 1 Then
                ChkPouzito.Checked = True
            Else
                ChkPouzito.Checked = False
            End If


            If Val(MyReader.Item("Is_Vyrazeno") & "") = 1 Then
                ChkVyrazeno.Checked = True
            Else
                ChkVyrazeno.Checked = False
            End If

            ' DruhOdpisu 2 selects OptOdpisRovnomerny and 1 selects OptOdpisZrychleny; any other
            ' value, including null read as 0, leaves both options as they were.
            If Val(MyReader.Item("DruhOdpisu") & "") = 2 Then
                OptOdpisRovnomerny.Checked = True
                OptOdpisZrychleny.Checked = False
            End If

            If Val(MyReader.Item("DruhOdpisu") & "") = 1 Then
                OptOdpisRovnomerny.Checked = False
                OptOdpisZrychleny.Checked = True
            End If

            ' When ID_Vyrobce is null or 0, the manufacturer control falls back to the supplier;
            ' e.g. ID_Vyrobce null and ID_Dodavatel 42 gives 42 in both controls.
            If Val(MyReader.Item("ID_Vyrobce") & "") > 0 Then
                AX_Vyrobce.IDKontakt = Val(MyReader.Item("ID_Vyrobce") & "")
                AX_Dodavatel.IDKontakt = Val(MyReader.Item("ID_Dodavatel") & "")
            Else
                AX_Vyrobce.IDKontakt = Val(MyReader.Item("ID_Dodavatel") & "")
                AX_Dodavatel.IDKontakt = Val(MyReader.Item("ID_Dodavatel") & "")
            End If

            ' Each call rebuilds one combo from its own table and selects the stored ID, or a
            ' fallback item when that ID is not in the list.
            Nacist_Typy(Val(MyReader.Item("ID_Typ") & ""))
            Nacist_Druhy(Val(MyReader.Item("ID_Druh") & ""))
            Nacist_Povahy(Val(MyReader.Item("ID_Povaha") & ""))


            Dim Cena As Double
            Dim Cena2 As Double
            Dim Cena3 As Double

            Cena = Core.NETCore.Estates.Estate.GetPorizovaciCenu(ID)
            Cena2 = Core.NETCore.Estates.Estate.GetVstupniCenu(ID)
            ' Cena3 is the input price minus the remaining value; e.g. input 100000 and remaining
            ' 40000 gives 60000, which is shown in mn_CenaZustatek.
            Cena3 = Cena2 - Core.NETCore.Estates.Estate.GetCenuZustatku(ID)


            ' The spaces in the format string are literal group separators, so 1234567.5 is shown
            ' as 1 234 567 followed by the culture's decimal separator and 50.
            nm_CenaPorizovací.Text = Format(Core.NETCore.Database.cSysnum(Cena), "# ### ##0.00")
            nm_CenaVstupni.Text = Format(Core.NETCore.Database.cSysnum(Cena2), "# ### ##0.00")
            mn_CenaZustatek.Text = Format(Core.NETCore.Database.cSysnum(Cena3), "# ### ##0.00")

            TxtVyrobniCislo.Text = MyReader.Item("Cislo_Vyrobni") & ""


            ' The three posting-account strings are passed as they are stored; a null column
            ' becomes an empty string.
            AX_Predkontace_Majetek.Init(MyReader.Item("UCT_Ucet_Majetek") & "")
            AX_Predkontace_Opravky.Init(MyReader.Item("UCT_Ucet_Opravky") & "")
            AX_Predkontace_Odpis.Init(MyReader.Item("UCT_Ucet_Odpis") & "")
        Else
            ' The reader is closed before the message and Close, and Exit Sub skips the child
            ' loads, SetTlacitka and FrmLoaded, so a missing row never marks the form as loaded.
            Core.NETCore.Database.Close(MyReader, Prikaz)
            Ixleza.Controls.UI.MsgboxTranslated(cLocalizeg.Czech(166, "Tento majetek nelze otevřít a nyní nebude existovat."), MsgBoxStyle.Information)
            Me.Close()
            Exit Sub
        End If


        ' The main reader is closed before the child controls run their own queries on the same
        ' connection.
        Core.NETCore.Database.Close(MyReader, Prikaz)

        Majetek_Prideleni1.Nacist(ID)
        Majetek_Pohyby1.Nacist(ID)
        Majetek_Prislusenstvi1.Nacist(ID)
        OdpisUcetni1.Nacist(ID)
        OdpisyDanove1.nacist(ID)
        Files_Attached1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.Majetek)

        ' Brings the date pickers in line with the check boxes just set from the row.
        SetTlacitka()
        ' Set only after the row and every child section have loaded.
        FrmLoaded = True
    End Sub

    ''' <summary>
    ''' Refills CboTyp from MAJETEK_CIS_Typy sorted by name and returns as soon as an item's
    ''' DataValue equals ID. If nothing matches, an empty table gets a disabled -1 placeholder;
    ''' otherwise the first item is selected. With ID 0 from a null column and a non-empty list,
    ''' this means the first name alphabetically. Any exception is swallowed, which can leave the
    ''' combo partly filled.
    ''' </summary>
    Private Sub Nacist_Typy(ByVal ID As Integer)
        Try
            CboTyp.Items.Clear()

            Dim Prikaz As New SqlClient.SqlCommand("SELECT ID,Nazev from MAJETEK_CIS_Typy Order by Nazev ", Core.NETCore.Database.Connection)
            Dim MyReader As SqlClient.SqlDataReader
            MyReader = Prikaz.ExecuteReader
            Do While MyReader.Read
                CboTyp.Items.Add(MyReader.Item("ID"), Trim(MyReader.Item("Nazev") & ""))
            Loop
            Core.NETCore.Database.Close(MyReader, Prikaz)

            Dim i As Integer

            For i = 0 To CboTyp.Items.Count - 1

                If CboTyp.Items.Item(i).DataValue = ID Then
                    CboTyp.SelectedIndex = i
                    Exit Sub
                End If

            Next

            If CboTyp.Items.Count = 0 Then
                CboTyp.Items.Add(-1, "<není nastaven>")
                CboTyp.Enabled = False
            Else
                CboTyp.Enabled = True
            End If

            CboTyp.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Nacist_Typy, applied to CboDruh and MAJETEK_CIS_Druhy.
    ''' </summary>
    Private Sub Nacist_Druhy(ByVal ID As Integer)
        Try
            CboDruh.Items.Clear()

            Dim Prikaz As New SqlClient.SqlCommand("SELECT ID,Nazev from MAJETEK_CIS_Druhy Order by Nazev ", Core.NETCore.Database.Connection)
            Dim MyReader As SqlClient.SqlDataReader
            MyReader = Prikaz.ExecuteReader
            Do While MyReader.Read
                CboDruh.Items.Add(MyReader.Item("ID"), Trim(MyReader.Item("Nazev") & ""))
            Loop
            Core.NETCore.Database.Close(MyReader, Prikaz)

            Dim i As Integer

            For i = 0 To CboDruh.Items.Count - 1

                If CboDruh.Items.Item(i).DataValue = ID Then
                    CboDruh.SelectedIndex = i
                    Exit Sub
                End If

            Next

            If CboDruh.Items.Count = 0 Then
                CboDruh.Items.Add(-1, "<není nastaven>")
                CboDruh.Enabled = False
            Else
                CboDruh.Enabled = True
            End If

            CboDruh.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same steps as Nacist_Typy, but the list comes from the Povaha column and the placeholder
    ''' text is "&lt;není&gt;".
    ''' </summary>
    Private Sub Nacist_Povahy(ByVal ID As Integer)
        Try
            CboPovaha.Items.Clear()

            Dim Prikaz As New SqlClient.SqlCommand("SELECT ID,Povaha from MAJETEK_CIS_Povaha Order by Povaha ", Core.NETCore.Database.Connection)
            Dim MyReader As SqlClient.SqlDataReader
            MyReader = Prikaz.ExecuteReader
            Do While MyReader.Read
                CboPovaha.Items.Add(MyReader.Item("ID"), Trim(MyReader.Item("Povaha") & ""))
            Loop
            Core.NETCore.Database.Close(MyReader, Prikaz)

            Dim i As Integer

            For i = 0 To CboPovaha.Items.Count - 1

                If CboPovaha.Items.Item(i).DataValue = ID Then
                    CboPovaha.SelectedIndex = i
                    Exit Sub
                End If

            Next

            If CboPovaha.Items.Count = 0 Then
                CboPovaha.Items.Add(-1, "<není>")
                CboPovaha.Enabled = False
            Else
                CboPovaha.Enabled = True
            End If

            CboPovaha.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the document ID of a document item, -1 when no item has that ID, and 0 when the
    ''' item's ID_Doklad is null.
    ''' </summary>
    Private Function GetIDDokladukPolozce(ByVal IDPolozka As Integer) As Integer
        Dim Prikaz As New SqlClient.SqlCommand("SELECT ID_Doklad from DOKLADY_Polozky WHERE ID=" & IDPolozka, Core.NETCore.Database.Connection)
        Dim MyReader As SqlClient.SqlDataReader
        MyReader = Prikaz.ExecuteReader
        If MyReader.Read Then
            GetIDDokladukPolozce = Val(MyReader.Item("ID_Doklad") & "")
        Else
            GetIDDokladukPolozce = -1
        End If
        Core.NETCore.Database.Close(MyReader, Prikaz)
    End Function

    ''' <summary>
    ''' Each date picker is editable only while its matching check box is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        If ChkPouzito.Checked Then
            DT_Pouziti.Enabled = True
        Else
            DT_Pouziti.Enabled = False
        End If

        If ChkVyrazeno.Checked Then
            DT_Vyrazeni.Enabled = True
        Else
            DT_Vyrazeni.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Also runs when Nacist changes Checked, since the event fires on any change of the value.
    ''' </summary>
    Private Sub ChkPouzito_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkPouzito.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub ChkVyrazeno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkVyrazeno.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Opens codelist 301 with the current category preselected. A returned cn_ID of -1 leaves the
    ''' combo as it is; any other value refills the list with the returned ID selected.
    ''' </summary>
    Private Sub BtnCisKategorie_Click(sender As System.Object, e As System.EventArgs) Handles BtnCisKategorie.Click
        Dim ActCiselnik As New Core.Ciselniky.Ciselnik
        Dim cnResponse As Core.CoreOld.structure_CntrResponse
        cnResponse = Core.Ciselniky.Ciselnik.GetCiselnik(301, Val(CboKategorie.SelectedItem.DataValue), Me, "")
        If cnResponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(301, CboKategorie, 1, cnResponse.cn_ID, True, "<nezařazeno>", Core.CoreOld.enums_CntrSortType.cn_None, Core.CoreOld.enums_CntrSortOrder.cn_Asc)
        End If
    End Sub

    ''' <summary>
    ''' Same flow for codelist 303, but the refill uses the placeholder "&lt;neurčeno&gt;" where
    ''' Nacist passes an empty string.
    ''' </summary>
    Private Sub BtnCisUmisteni_Click(sender As System.Object, e As System.EventArgs) Handles BtnCisUmisteni.Click
        Dim ActCiselnik As New Core.Ciselniky.Ciselnik
        Dim cnResponse As Core.CoreOld.structure_CntrResponse
        cnResponse = Core.Ciselniky.Ciselnik.GetCiselnik(303, Val(CboUmisteni.SelectedItem.DataValue), Me, "")
        If cnResponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(303, CboUmisteni, 1, cnResponse.cn_ID, True, "<neurčeno>", Core.CoreOld.enums_CntrSortType.cn_None, Core.CoreOld.enums_CntrSortOrder.cn_Asc)
        End If
    End Sub


    ''' <summary>
    ''' Sets the caption of tab "PR" from the item count, e.g. 3 gives "Příslušenství (3 položek)";
    ''' errors such as a missing tab key are ignored.
    ''' </summary>
    Private Sub Majetek_Prislusenstvi1_OnLoadItems(Items As Integer)
        Try
            Select Case Items
                Case 0
                    tbMain.Tabs("PR").Text = "Příslušenství (není)"
                Case Else
                    tbMain.Tabs("PR").Text = "Příslušenství (" & Items & " položek)"
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption of tab "PU" from the count, e.g. 2 gives "Přidělení do užívání (přiděleno
    ''' 2x)".
    ''' </summary>
    Private Sub Majetek_Prideleni1_OnLoadItems(Items As Integer)
        Try
            Select Case Items
                Case 0
                    tbMain.Tabs("PU").Text = "Přidělení do užívání (nepřiděleno)"
                Case Else
                    tbMain.Tabs("PU").Text = "Přidělení do užívání (přiděleno " & Items & "x)"
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Walks every MAJETEK row, not just the open asset. For each row it asks NewID for a
    ''' MAJETEK_POHYBY ID and fills that row as movement kind 8 with the asset's document, price and
    ''' acquisition date. The UPDATE changes something only if a row with that ID exists, so it
    ''' depends on NewID having created it. No return value is assigned, so the function returns 0.
    ''' </summary>
    Public Function VytvoritPrvotniPrijem() As Integer

        Dim Prikaz As New SqlClient.SqlCommand("SELECT * from MAJETEK ", Core.NETCore.Database.Connection)
        Dim Prikaz2 As SqlClient.SqlCommand
        Dim MyReader As SqlClient.SqlDataReader
        MyReader = Prikaz.ExecuteReader
        Dim lID As Integer
        Do While MyReader.Read
            lID = Core.NETCore.Database.NewID("MAJETEK_POHYBY")
            Prikaz2 = New SqlClient.SqlCommand("UPDATE MAJETEK_POHYBY SET " & "ID_Majetek=@ID_Majetek, " & "ID_Druh=8, " & "ID_Doklad=@ID_Doklad, " & "Castka=@Castka, " & "Datum=@Datum" & " WHERE ID=" & lID, Core.NETCore.Database.Connection)
            Prikaz2.Parameters.AddWithValue("@ID_Majetek", MyReader.Item("ID"))
            Prikaz2.Parameters.AddWithValue("@ID_Doklad", MyReader.Item("ID_Doklad"))
            ' CDbl does not accept DBNull, so Cena must be filled for every asset.
            Prikaz2.Parameters.AddWithValue("@Castka", CDbl(MyReader.Item("Cena")))
            Prikaz2.Parameters.AddWithValue("@Datum", MyReader.Item("Datum_Porizeni"))
            Prikaz2.ExecuteNonQuery()
            Core.NETCore.Database.Close(Prikaz2)
        Loop
        Core.NETCore.Database.Close(MyReader, Prikaz)

    End Function

    ''' <summary>
    ''' Any change to the movements runs the full load again, so prices and every child section are
    ''' refreshed.
    ''' </summary>
    Private Sub Majetek_Pohyby1_ItemsChange() Handles Majetek_Pohyby1.ItemsChange
        Nacist()
    End Sub


    Private Sub btnCisNazvoslovi_Click(sender As System.Object, e As System.EventArgs) Handles btnCisNazvoslovi.Click
        Dim ActCiselnik As New Core.Ciselniky.Ciselnik
        Dim cnResponse As Core.CoreOld.structure_CntrResponse
        Dim IDNazvoslovi As Integer

        ' The current selection is saved before the editor opens so that a cancelled edit (-1) can
        ' refill the list and keep the previous choice.
        IDNazvoslovi = CInt(Me.cboNazvoslovi.SelectedItem.DataValue)
        cnResponse = Core.Ciselniky.Ciselnik.GetCiselnik(333, Val(Me.cboNazvoslovi.SelectedItem.DataValue), Me, "")
        If cnResponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(333, cboNazvoslovi, 1, cnResponse.cn_ID, True, "<nezařazeno>", Core.CoreOld.enums_CntrSortType.cn_None, Core.CoreOld.enums_CntrSortOrder.cn_Asc)
        Else
            Core.NETCore.Ciselniky.Ciselnik.FillList(333, cboNazvoslovi, 1, IDNazvoslovi, True, "<nezařazeno>", Core.CoreOld.enums_CntrSortType.cn_None, Core.CoreOld.enums_CntrSortOrder.cn_Asc)
        End If
    End Sub

    ''' <summary>
    ''' Runs the bulk creation of movement rows for all assets.
    ''' </summary>
    Private Sub Button2_Click_1(sender As System.Object, e As System.EventArgs)
        VytvoritPrvotniPrijem()
    End Sub
End Class
