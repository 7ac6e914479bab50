' Writes the form's document data into the DOKLADY table. Ulozit builds one UPDATE statement from
' the form's controls and the class's iIDKontakt, iIDSmlouva and _documentId fields, runs it on
' the shared Connection, then calls Preuctovat. Both the add-new and the edit path update the row
' whose ID equals _documentId, so in add-new mode that row must already exist when Ulozit is
' called, or the statement matches nothing. The add-new path also fills the creation columns.
' Amounts are stored twice: as signed totals and as absolute per-rate breakdowns.
Imports Core.Setting
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Partial Public Class AddSmlouvaPolozka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Control values are read at call time, so CboFormaUhrady, CboMenaCizi and cboTypCeny each
    ''' need a selected item, since their DataValue is placed straight into the statement text.
    ''' Exactly one of the two branches runs, because the second test is the negation of the first.
    ''' After either branch, the Preuctovat step follows only once the update has executed.
    ''' </summary>
    Public Sub Ulozit()
        ' The edit path rewrites only the content columns and leaves the creation columns (type,
        ' user, creation date, warehouse, centre, rounding) as they were. The sign rule holds in
        ' both branches: when OptZavazek is checked, ID_TypZavazku is 0 and the summary amounts
        ' are negated; otherwise it is 1 and they stay positive. For example, bases of 100, 200
        ' and 0 with OptZavazek checked give Castka_Zaklad = -300, while Castka_Zaklad_Snizena
        ' stays 200 because the breakdown columns go through Math.Abs. Castka and Castka_Celkem
        ' always receive the same value, and so do their _Cizi pairs.
        If Not AddNewMode Then
            ' UPDATE
            Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET " & _
                            "ID_Kontakt=" & iIDKontakt & ", " & _
                            "Cislo_Dokladu=@CisloDokladu, " & _
                            "Cislo_Interni='" & _documentId & "', " & _
                            "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", " & _
                            "KonstantniSymbol='', " & _
                            "SpecifickySymbol='', " & _
                            "ID_Smlouva=" & iIDSmlouva & ", " & _
                            "Datum=" & cSQLDat(DT_Uhrada.Value) & ", " & _
                            "Datum_Splatnost=" & cSQLDat(DT_Splatnost.Value) & ", " & _
                            "Datum_ZdanPlneni=" & cSQLDat(DT_ZdanPlneni.Value) & ", " & _
                            "ID_Mena=" & SettingForMenaKurz.HlavniObchodniMena & ", " & _
                            "UCT_Mesic=" & Month(DT_ZdanPlneni.Value) & ", " & _
                            "UCT_Rok=" & Year(DT_ZdanPlneni.Value) & ", " & _
                            "ID_Mena_Cizi=" & CboMenaCizi.SelectedItem.DataValue & ", " & _
                            "Mena=@Mena, " & _
                            "Kurz=" & cSQLnum(nmKurz.Value) & ", " & _
                            "Kurz_DPH=" & cSQLnum(nmKurzDPH.Value) & ", " & _
                            "VariabilniSymbol='" & Val(TxtVarSymbol.Text) & "', " & _
                            "ID_TypZavazku=" & IIf(OptZavazek.Checked, 0, 1) & ", " & _
                            "Castka_Zaklad=" & cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value) * -1, (nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value))) & ", " & _
                            "Castka_DPH=" & cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena.Value + nmDPH_Zakladni.Value) * -1, (nmDPH_Snizena.Value + nmDPH_Zakladni.Value))) & ", " & _
                            "Castka_Celkem=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                            "Castka=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                            "Castka_Zaklad_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value) * -1, (nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value))) & ", " & _
                            "Castka_DPH_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value) * -1, (nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value))) & ", " & _
                            "Castka_Celkem_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem_Cizi.Value * -1, nmCelkem_Cizi.Value)) & ", " & _
                            "Castka_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem_Cizi.Value * -1, nmCelkem_Cizi.Value)) & ", " & _
                            "Castka_Zaklad_Osvobozena=" & cSQLnum(Math.Abs(nmZaklad_Osvobozena.Value)) & ", " & _
                            "Castka_Zaklad_Snizena=" & cSQLnum(Math.Abs(nmZaklad_Snizena.Value)) & ", " & _
                            "Castka_Dan_Snizena=" & cSQLnum(Math.Abs(nmDPH_Snizena.Value)) & ", " & _
                            "Castka_Celkem_Snizena=" & cSQLnum(Math.Abs(nmCelkem_Snizena.Value)) & ", " & _
                            "Castka_Zaklad_Zakladni=" & cSQLnum(Math.Abs(nmZaklad_Zakladni.Value)) & ", " & _
                            "Castka_Dan_Zakladni=" & cSQLnum(Math.Abs(nmDPH_Zakladni.Value)) & ", " & _
                            "Castka_Celkem_Zakladni=" & cSQLnum(Math.Abs(nmCelkem_Zakladni.Value)) & ", " & _
                            "Castka_Zaklad_Osvobozena_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Osvobozena_Cizi.Value)) & ", " & _
                            "Castka_Zaklad_Snizena_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Snizena_Cizi.Value)) & ", " & _
                            "Castka_Dan_Snizena_Cizi=" & cSQLnum(Math.Abs(nmDPH_Snizena_Cizi.Value)) & ", " & _
                            "Castka_Celkem_Snizena_Cizi=" & cSQLnum(Math.Abs(nmCelkem_Snizena_Cizi.Value)) & ", " & _
                            "Castka_Zaklad_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Zakladni_Cizi.Value)) & ", " & _
                            "Castka_Dan_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmDPH_Zakladni_Cizi.Value)) & ", " & _
                            "Castka_Celkem_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmCelkem_Zakladni_Cizi.Value)) & ", " & _
                            "ID_TypCeny=" & cboTypCeny.SelectedItem.DataValue & ", " & _
                            "Je_Zahranicni=" & IIf(chkCiziMena.Checked, 1, 0) & " where ID=" & _documentId, Connection)
            ' Cislo_Dokladu receives the raw TxtVarSymbol text as a parameter, while
            ' VariabilniSymbol receives Val of the same text, so the two can differ: "00123"
            ' stores 123, "12a" stores 12, and text with no leading digits stores 0.
            cmd.Parameters.AddWithValue("@CisloDokladu", TxtVarSymbol.Text)
            ' Mena holds the display text of the selected foreign currency, next to its ID in
            ' ID_Mena_Cizi. ID_Mena instead comes from SettingForMenaKurz.HlavniObchodniMena,
            ' whatever the combo shows.
            cmd.Parameters.AddWithValue("@Mena", CboMenaCizi.SelectedItem.DisplayText)
            ' The affected-row count is ignored, so an ID that has no row leaves the table
            ' unchanged without raising an error.
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        ElseIf AddNewMode = True Then
            ' The add-new path writes the same content columns plus the creation columns.
            ' ID_TypDokladu and ID_DruhDokladu are fixed constants, Datum_Vytvoreni uses the
            ' server's getdate() rather than client time, Je_Uhrazeno starts at 0, and the
            ' warehouse and centre come from the current session. Rounding style and type are
            ' looked up for the selected foreign currency in the global document output
            ' configuration and stored as integers through CInt, so changing the currency before
            ' saving changes the stored rounding.
            Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET " & _
                           "ID_TypDokladu=" & 3 & ", " & _
                           "ID_DruhDokladu=" & 15555 & ", " & _
                           "ID_Uzivatel=" & mdCurrent.User.ID & ", " & _
                           "Datum_Vytvoreni=getdate(), " & _
                           "Je_Uhrazeno=0, " & _
                           "ID_Sklad=" & mdCurrent.GetCurrentSessionInfo.IDSklad & ", " & _
                           "ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ", " & _
                           "Zaokrouhleni_Styl=" & CInt(Core.Config.Global.Documents.Output.O.RoundStyle(CboMenaCizi.SelectedItem.DataValue)) & ", " & _
                           "Zaokrouhleni_Typ=" & CInt(Core.Config.Global.Documents.Output.O.RoundType(CboMenaCizi.SelectedItem.DataValue)) & ", " & _
                           "ID_Kontakt=" & iIDKontakt & ", " & _
                           "Cislo_Dokladu=@CisloDokladu, " & _
                           "Cislo_Interni='" & _documentId & "', " & _
                           "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", " & _
                           "KonstantniSymbol='', " & _
                           "SpecifickySymbol='', " & _
                           "ID_Smlouva=" & iIDSmlouva & ", " & _
                           "Datum=" & cSQLDat(DT_Uhrada.Value) & ", " & _
                           "Datum_Splatnost=" & cSQLDat(DT_Splatnost.Value) & ", " & _
                           "Datum_ZdanPlneni=" & cSQLDat(DT_ZdanPlneni.Value) & ", " & _
                           "ID_Mena=" & SettingForMenaKurz.HlavniObchodniMena & ", " & _
                           "UCT_Mesic=" & Month(DT_ZdanPlneni.Value) & ", " & _
                           "UCT_Rok=" & Year(DT_ZdanPlneni.Value) & ", " & _
                           "ID_Mena_Cizi=" & CboMenaCizi.SelectedItem.DataValue & ", " & _
                           "Mena=@Mena, " & _
                           "Kurz=" & cSQLnum(nmKurz.Value) & ", " & _
                           "Kurz_DPH=" & cSQLnum(nmKurzDPH.Value) & ", " & _
                           "VariabilniSymbol='" & Val(TxtVarSymbol.Text) & "', " & _
                           "ID_TypZavazku=" & IIf(OptZavazek.Checked, 0, 1) & ", " & _
                           "Castka_Zaklad=" & cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value) * -1, (nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value))) & ", " & _
                           "Castka_DPH=" & cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena.Value + nmDPH_Zakladni.Value) * -1, (nmDPH_Snizena.Value + nmDPH_Zakladni.Value))) & ", " & _
                           "Castka_Celkem=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                           "Castka=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                           "Castka_Zaklad_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value) * -1, (nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value))) & ", " & _
                           "Castka_DPH_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value) * -1, (nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value))) & ", " & _
                           "Castka_Celkem_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem_Cizi.Value * -1, nmCelkem_Cizi.Value)) & ", " & _
                           "Castka_Cizi=" & cSQLnum(IIf(OptZavazek.Checked, nmCelkem_Cizi.Value * -1, nmCelkem_Cizi.Value)) & ", " & _
                           "Castka_Zaklad_Osvobozena=" & cSQLnum(Math.Abs(nmZaklad_Osvobozena.Value)) & ", " & _
                           "Castka_Zaklad_Snizena=" & cSQLnum(Math.Abs(nmZaklad_Snizena.Value)) & ", " & _
                           "Castka_Dan_Snizena=" & cSQLnum(Math.Abs(nmDPH_Snizena.Value)) & ", " & _
                           "Castka_Celkem_Snizena=" & cSQLnum(Math.Abs(nmCelkem_Snizena.Value)) & ", " & _
                           "Castka_Zaklad_Zakladni=" & cSQLnum(Math.Abs(nmZaklad_Zakladni.Value)) & ", " & _
                           "Castka_Dan_Zakladni=" & cSQLnum(Math.Abs(nmDPH_Zakladni.Value)) & ", " & _
                           "Castka_Celkem_Zakladni=" & cSQLnum(Math.Abs(nmCelkem_Zakladni.Value)) & ", " & _
                           "Castka_Zaklad_Osvobozena_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Osvobozena_Cizi.Value)) & ", " & _
                           "Castka_Zaklad_Snizena_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Snizena_Cizi.Value)) & ", " & _
                           "Castka_Dan_Snizena_Cizi=" & cSQLnum(Math.Abs(nmDPH_Snizena_Cizi.Value)) & ", " & _
                           "Castka_Celkem_Snizena_Cizi=" & cSQLnum(Math.Abs(nmCelkem_Snizena_Cizi.Value)) & ", " & _
                           "Castka_Zaklad_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmZaklad_Zakladni_Cizi.Value)) & ", " & _
                           "Castka_Dan_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmDPH_Zakladni_Cizi.Value)) & ", " & _
                           "Castka_Celkem_Zakladni_Cizi=" & cSQLnum(Math.Abs(nmCelkem_Zakladni_Cizi.Value)) & ", " & _
                           "ID_TypCeny=" & cboTypCeny.SelectedItem.DataValue & ", " & _
                           "Je_Zahranicni=" & IIf(chkCiziMena.Checked, 1, 0) & " where ID=" & _documentId, Connection)
            ' These are the same two parameters as on the edit path. Any change to the shared
            ' columns has to be made in both statements to keep the two paths in step.
            cmd.Parameters.AddWithValue("@CisloDokladu", TxtVarSymbol.Text)
            cmd.Parameters.AddWithValue("@Mena", CboMenaCizi.SelectedItem.DisplayText)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End If
        ' A new document always gets Preuctovat(False). An edited one calls Preuctovat(True) only
        ' when the Preuctovani flag is set; otherwise nothing more runs after the update.
        If AddNewMode Then
            Preuctovat(False)
        Else
            If (Preuctovani) Then Preuctovat(True)
        End If
    End Sub


End Class
