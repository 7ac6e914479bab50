' Part of the contract item generator form that turns one due date and one variable symbol into a
' filled-in DOKLADY record. AddPolozka takes a fresh ID from Core.NETCore.Database.NewID, then
' writes dates, currency, rounding, payment form and amounts into that row in one UPDATE built
' from the form's controls. The option button OptZavazek sets the sign of all totals and the value
' of ID_TypZavazku, while the per-rate breakdown columns always get absolute values. The shared
' connection Core.NETCore.Database.Connection runs the statement, and the command is then passed
' to Core.NETCore.Database.Close.
Partial Public Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm


    Public Sub AddPolozka(ByVal Datum As Date, ByVal Vs As String)
        ' The UPDATE below changes only a row whose ID equals iID, so this ID must already
        ' identify a DOKLADY row before the statement runs.
        Dim iID As Integer = Core.NETCore.Database.NewID("DOKLADY")
        ' Datum is built with DateSerial from the day minus nmDnyPred, and DateSerial rolls an
        ' underflowing day back into earlier months. For example, 5 March 2024 with 10 days gives
        ' day -5, which is 24 February 2024. Datum_Splatnost, Datum_ZdanPlneni, UCT_Mesic and
        ' UCT_Rok use the unshifted date. When OptZavazek is checked, each total is negated and
        ' ID_TypZavazku becomes 0; otherwise it is 1. For example, bases of 0, 100 and 200 give
        ' Castka_Zaklad -300 instead of 300. Castka and Castka_Celkem get the same value, as do
        ' their _Cizi counterparts. Rounding style and type both depend on the currency selected
        ' in CboMenaCizi.
        Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET ID_TypDokladu=" & 3 & ", " & _
                                            "ID_DruhDokladu=" & 15555 & ", " & _
                                            "ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                                        "Datum_Vytvoreni=getdate(), " & _
                                        "Je_Uhrazeno=0, " & _
                                        "ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", " & _
                                        "ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ", " & _
                                        "Zaokrouhleni_Styl=" & Core.Config.[Global].Documents.Output.O.RoundStyle(CboMenaCizi.SelectedItem.DataValue) & ", " & _
                                        "Zaokrouhleni_Typ=" & Core.Config.[Global].Documents.Output.O.RoundType(CboMenaCizi.SelectedItem.DataValue) & ", " & _
                                        "ID_Smlouva=" & iIDSmlouva & ", " & _
                                        "Datum=" & Core.NETCore.Database.cSQLdat(DateSerial(Year(Datum), Month(Datum), CInt(DateAndTime.Day(Datum) - nmDnyPred.Value))) & ", " & _
                                        "Datum_Splatnost=" & Core.NETCore.Database.cSQLdat(Datum) & ", " & _
                                        "Datum_ZdanPlneni=" & Core.NETCore.Database.cSQLdat(Datum) & ", " & _
                                        "UCT_Mesic=" & Month(Datum) & ", " & _
                                        "UCT_Rok=" & Year(Datum) & ", " & _
                                        "VariabilniSymbol=@Vs, " & _
                                        "Cislo_Dokladu=@Vs, " & _
                                        "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", " & _
                                        "ID_TypZavazku=" & IIf(OptZavazek.Checked, 0, 1) & "," & _
                                        "Castka_Zaklad=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value) * -1, nmZaklad_Osvobozena.Value + nmZaklad_Snizena.Value + nmZaklad_Zakladni.Value)) & ", " & _
                                        "Castka_DPH=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena.Value + StandardVat.Value) * -1, nmDPH_Snizena.Value + StandardVat.Value)) & ", " & _
                                        "Castka_Celkem=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                                        "Castka=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, nmCelkem.Value * -1, nmCelkem.Value)) & ", " & _
                                        "Castka_Zaklad_Cizi=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value) * -1, nmZaklad_Osvobozena_Cizi.Value + nmZaklad_Snizena_Cizi.Value + nmZaklad_Zakladni_Cizi.Value)) & ", " & _
                                        "Castka_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value) * -1, nmDPH_Snizena_Cizi.Value + nmDPH_Zakladni_Cizi.Value)) & ", " & _
                                        "Castka_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmCelkem_Cizi.Value) * -1, nmCelkem_Cizi.Value)) & ", " & _
                                        "Castka_Cizi=" & Core.NETCore.Database.cSQLnum(IIf(OptZavazek.Checked, (nmCelkem_Cizi.Value) * -1, nmCelkem_Cizi.Value)) & ", " & _
                                        "Kurz=" & Core.NETCore.Database.cSQLnum(CDbl(ExchangeRate.Value)) & ", " & _
                                        "Kurz_DPH=" & Core.NETCore.Database.cSQLnum(CDbl(ExchangeRateVat.Value)) & ", " & _
                                        "ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", " & _
                                        "ID_Mena_Cizi=" & CboMenaCizi.SelectedItem.DataValue & ", " & _
                                        "Castka_Zaklad_Osvobozena=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Osvobozena.Value)) & ", " & _
                                        "Castka_Zaklad_Snizena=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Snizena.Value)) & ", " & _
                                        "Castka_Dan_Snizena=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmDPH_Snizena.Value)) & ", " & _
                                        "Castka_Celkem_Snizena=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmCelkem_Snizena.Value)) & ", " & _
                                        "Castka_Zaklad_Zakladni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Zakladni.Value)) & ", " & _
                                        "Castka_Dan_Zakladni=" & Core.NETCore.Database.cSQLnum(Math.Abs(StandardVat.Value)) & ", " & _
                                        "Castka_Celkem_Zakladni=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmCelkem_Zakladni.Value)) & ", " & _
                                        "Castka_Zaklad_Osvobozena_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Osvobozena_Cizi.Value)) & ", " & _
                                        "Castka_Zaklad_Snizena_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Snizena_Cizi.Value)) & ", " & _
                                        "Castka_Dan_Snizena_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmDPH_Snizena_Cizi.Value)) & ", " & _
                                        "Castka_Celkem_Snizena_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmCelkem_Snizena_Cizi.Value)) & ", " & _
                                        "Castka_Zaklad_Zakladni_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmZaklad_Zakladni_Cizi.Value)) & ", " & _
                                        "Castka_Dan_Zakladni_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmDPH_Zakladni_Cizi.Value)) & ", " & _
                                        "Castka_Celkem_Zakladni_Cizi=" & Core.NETCore.Database.cSQLnum(Math.Abs(nmCelkem_Zakladni_Cizi.Value)) & ", " & _
                                        "ID_TypCeny=" & cboTypCeny.SelectedItem.DataValue & ", " & _
                                        "Je_Zahranicni=" & IIf(chkCiziMena.Checked, 1, 0) & _
                                        " where ID=" & iID, Core.NETCore.Database.Connection)
        ' The single @Vs parameter fills both VariabilniSymbol and Cislo_Dokladu, and a Nothing
        ' symbol is stored as an empty string.
        cmd.Parameters.AddWithValue("@Vs", If(Vs, String.Empty))

        ' The affected-row count is not checked, so an ID that matches no row completes without
        ' any error here.
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

End Class
