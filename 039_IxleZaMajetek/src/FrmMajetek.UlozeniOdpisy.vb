' Saves the asset form to the MAJETEK table and generates tax depreciation plans from the selected
' depreciation group. On save, FrmMajetek_OnSaveForm reads every control and writes one UPDATE on
' the row with the current ID. NavrhnoutOdpisy_Click clears any existing tax depreciations and
' their movements, then calls one of three plan builders. Each builder adds one depreciation row
' and one matching movement row per year. The value-changed and option handlers write prices and
' the depreciation kind to the database as soon as they change, but only once FrmLoaded is set.
Imports System.Data.SqlClient
Imports Core.DateTime
Imports Core.NETCore
Imports Core.NETCore.Estates
Imports Core.NETCore.DocumentSeries
Imports Core.Setting.ActiveXControls
Imports Core.Setting.UIEditor
Imports Core.Utils

Partial Public Class FrmMajetek
    Inherits Ixleza.Controls.NForm


    ''' <summary>
    ''' Uložení actived form,podle toho,jestli je insert mode nebo ne
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FrmMajetek_OnSaveForm() Handles Me.OnSaveForm

        ' Nomenclature text is stored only when a real item is selected (DataValue > 0); otherwise
        ' an empty string is saved in the Nazvoslovi column.
        Dim NazevNazvoslovi As String

        If Me.cboNazvoslovi.SelectedItem.DataValue > 0 Then
            NazevNazvoslovi = Me.cboNazvoslovi.SelectedItem.DisplayText
        Else
            NazevNazvoslovi = ""
        End If

        ' 2 means straight-line and 1 means accelerated, the same codes UpdateDruhOdpisu writes;
        ' if neither option is checked the value stays 0 and 0 is saved.
        Dim DruhOdpisu As Integer


        If Me.OptOdpisRovnomerny.Checked = True Then
            DruhOdpisu = 2
        ElseIf OptOdpisZrychleny.Checked = True Then
            DruhOdpisu = 1
        End If


        ' Both branches write the same column list to the existing row with this ID; they differ
        ' only in where Inv_Cislo comes from.
        If Not AddNewMode Then
            'update

            Dim cmd As New SqlCommand("UPDATE MAJETEK SET Inv_Cislo=@InvCislo, " & _
                            "JineCislo=@JineCislo, " & _
                           "ID_Kategorie=" & CboKategorie.SelectedItem.DataValue & ", " & _
                           "Popis='" & Database.CorrectSQLString(TxtPopis.Text, 400) & "', " & _
                           "ID_Umisteni=" & CboUmisteni.SelectedItem.DataValue & ", " & _
                           "ID_Stredisko=" & CboStredisko.SelectedItem.DataValue & ", " & _
                           "ID_Nazvoslovi=" & cboNazvoslovi.SelectedItem.DataValue & ", " & _
                           "ID_OdpisovaSkupina=" & If(cboOdpisovaSkupina.SelectedItem Is Nothing, -1, cboOdpisovaSkupina.SelectedItem.DataValue) & ", " & _
                           "Nazvoslovi='" & Database.CorrectSQLString(NazevNazvoslovi, 50) & "', " & _
                           "Datum_Porizeni=" & Database.cSQLDat(DT_Porizeni.Value) & ", " & _
                           "Datum_Pouzito=" & Database.cSQLDat(DT_Pouziti.Value) & ", " & _
                           "Datum_Vyrazeno=" & Database.cSQLDat(DT_Vyrazeni.Value) & ", " & _
                           "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text, 350) & "', " & _
                           "Is_Pouzito=" & IIf(ChkPouzito.Checked, 1, 0) & ", " & _
                           "Is_Vyrazeno=" & IIf(ChkVyrazeno.Checked, 1, 0) & ", " & _
                           "DruhOdpisu=" & DruhOdpisu & ", " & _
                           "ID_Vyrobce=" & AX_Vyrobce.IDKontakt & ", " & _
                           "ID_Dodavatel=" & AX_Dodavatel.IDKontakt & ", " & _
                           "ID_Typ=" & CboTyp.SelectedItem.DataValue & ", " & _
                           "ID_Druh=" & CboDruh.SelectedItem.DataValue & ", " & _
                           "ID_Povaha=" & CboPovaha.SelectedItem.DataValue & ", " & _
                           "Cena=" & Database.cSQLnum(nm_CenaPorizovací.Text) & ", " & _
                           "Cena_Zustatku=" & Database.cSQLnum(mn_CenaZustatek.Text) & ", " & _
                           "Cena_Vstupni=" & Database.cSQLnum(nm_CenaVstupni.Text) & ", " & _
                           "Cislo_Vyrobni='" & Database.CorrectSQLString(TxtVyrobniCislo.Text, 50) & "', " & _
                           "UCT_Ucet_Majetek=@UcetMajetek, " & _
                           "UCT_Ucet_Opravky=@UcetOpravky, " & _
                           "UCT_Ucet_Odpis=@UcetOdpis " & _
                            "where ID=" & ID, Database.Connection)
            ' Both inventory numbers and the three account numbers go in as parameters, while the
            ' other values are concatenated into the SQL text through the Database helpers.
            cmd.Parameters.AddWithValue("@InvCislo", TxtInventCislo.Text)
            cmd.Parameters.AddWithValue("@JineCislo", txtJineCislo.Text)
            cmd.Parameters.AddWithValue("@UcetMajetek", AX_Predkontace_Majetek.Ucet.Ucet)
            cmd.Parameters.AddWithValue("@UcetOpravky", AX_Predkontace_Opravky.Ucet.Ucet)
            cmd.Parameters.AddWithValue("@UcetOdpis", AX_Predkontace_Odpis.Ucet.Ucet)
            cmd.ExecuteNonQuery()

            ' Database.Close receives the command once it has run.
            Database.Close(cmd)

        Else
            'insert

            Dim cmd As New SqlCommand("UPDATE MAJETEK SET Inv_Cislo='" & DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentSeries.Enums.DocumentType.MAJ_Majetek).Number & "', " & _
                          "JineCislo=@JineCislo, " & _
                         "ID_Kategorie=" & CboKategorie.SelectedItem.DataValue & ", " & _
                         "Popis='" & Database.CorrectSQLString(TxtPopis.Text, 400) & "', " & _
                         "ID_Umisteni=" & CboUmisteni.SelectedItem.DataValue & ", " & _
                         "ID_Stredisko=" & CboStredisko.SelectedItem.DataValue & ", " & _
                         "ID_Nazvoslovi=" & cboNazvoslovi.SelectedItem.DataValue & ", " & _
                         "ID_OdpisovaSkupina=" & If(cboOdpisovaSkupina.SelectedItem Is Nothing, -1, cboOdpisovaSkupina.SelectedItem.DataValue) & ", " & _
                         "Nazvoslovi='" & Database.CorrectSQLString(NazevNazvoslovi, 50) & "', " & _
                         "Datum_Porizeni=" & Database.cSQLDat(DT_Porizeni.Value) & ", " & _
                         "Datum_Pouzito=" & Database.cSQLDat(DT_Pouziti.Value) & ", " & _
                         "Datum_Vyrazeno=" & Database.cSQLDat(DT_Vyrazeni.Value) & ", " & _
                         "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text, 350) & "', " & _
                         "Is_Pouzito=" & IIf(ChkPouzito.Checked, 1, 0) & ", " & _
                         "Is_Vyrazeno=" & IIf(ChkVyrazeno.Checked, 1, 0) & ", " & _
                         "DruhOdpisu=" & DruhOdpisu & ", " & _
                         "ID_Vyrobce=" & AX_Vyrobce.IDKontakt & ", " & _
                         "ID_Dodavatel=" & AX_Dodavatel.IDKontakt & ", " & _
                         "ID_Typ=" & CboTyp.SelectedItem.DataValue & ", " & _
                         "ID_Druh=" & CboDruh.SelectedItem.DataValue & ", " & _
                         "ID_Povaha=" & CboPovaha.SelectedItem.DataValue & ", " & _
                         "Cena=" & Database.cSQLnum(nm_CenaPorizovací.Text) & ", " & _
                         "Cena_Zustatku=" & Database.cSQLnum(mn_CenaZustatek.Text) & ", " & _
                         "Cena_Vstupni=" & Database.cSQLnum(nm_CenaVstupni.Text) & ", " & _
                         "Cislo_Vyrobni='" & Database.CorrectSQLString(TxtVyrobniCislo.Text, 50) & "', " & _
                         "UCT_Ucet_Majetek=@UcetMajetek, " & _
                         "UCT_Ucet_Opravky=@UcetOpravky, " & _
                         "UCT_Ucet_Odpis=@UcetOdpis " & _
                            "where ID=" & ID, Database.Connection)
            ' No @InvCislo parameter here, because in this branch the inventory number is the
            ' final number taken from the asset document series and embedded in the SQL text.
            cmd.Parameters.AddWithValue("@JineCislo", txtJineCislo.Text)
            cmd.Parameters.AddWithValue("@UcetMajetek", AX_Predkontace_Majetek.Ucet.Ucet)
            cmd.Parameters.AddWithValue("@UcetOpravky", AX_Predkontace_Opravky.Ucet.Ucet)
            cmd.Parameters.AddWithValue("@UcetOdpis", AX_Predkontace_Odpis.Ucet.Ucet)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)

        End If
    End Sub

    ''' <summary>
    ''' Opens the depreciation-group settings panel modally; when the user picks a group (SelectedID
    ''' above -1), the combo is refilled with that group selected.
    ''' </summary>
    Private Sub BtnCisSkupina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisSkupina.Click
        Dim ctl As New sctlOdpisoveSkupiny
        Dim frm As New frmNastaveniPanel(ctl)
        frm.ShowDialog()

        If ctl.SelectedID > -1 Then
            Core.NETCore.Estates.UI.FillListOfAccountingGroups(Me.cboOdpisovaSkupina, ctl.SelectedID, True)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new tax depreciation plan for the current asset from the chosen group. A group must
    ''' be selected, with -1 meaning none. If tax depreciations already exist, the user confirms and
    ''' then both the depreciations and their movements are deleted, so each plan replaces the old
    ''' one. Prices are read from the database by ID, not from the form fields.
    ''' </summary>
    Private Sub NavrhnoutOdpisy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavrhnoutOdpisy.Click

        If cboOdpisovaSkupina.SelectedItem IsNot Nothing AndAlso cboOdpisovaSkupina.SelectedItem.DataValue <> -1 Then


            If Estate.GetPocetOdpisyDanove(ID) > 0 Then

                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(167), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then Exit Sub
                Estate.DeleteOdpisyDanove(ID)
                Estate.DeletePohybyDanoveOdpisy(ID)

            End If

            Dim nas As Estate.NastaveniOdpisoveSkupiny = Estate.GetOdpisovaSkupinaNastaveni(cboOdpisovaSkupina.SelectedItem.DataValue)

            ' Straight-line has two variants. When the purchase price equals the input price the
            ' normal first-year and later-year rates apply; otherwise the increased-price rate is
            ' used for every year.
            If OptOdpisRovnomerny.Checked = True Then
                If Estate.GetPorizovaciCenu(ID) = Estate.GetVstupniCenu(ID) Then

                    OdpisRovnomerny()

                Else
                    OdpisRovnomernySeZvysenouVstupniCenou()
                End If

            End If

            ' If neither option is checked, no new plan is written, but any deletion above has
            ' already happened and the form is still reloaded.
            If OptOdpisZrychleny.Checked = True Then OdpisZrychleny()


            ' Reloads the form so the newly written depreciation and movement rows are shown.
            Nacist()
        Else
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(168), MsgBoxStyle.Information, Nothing, "")

        End If
    End Sub


#Region "Navrhování odpisových plánu 08/03/2010"

    ''' <summary>
    ''' Straight-line plan over DelkaOdpisu years, where each year is a percentage of the input
    ''' price. Example: input price 100000, SazbaPrvniRok 11 and SazbaDalsiRok 22.25 give 11000 in
    ''' the first year and 22250 in each later year.
    ''' </summary>
    Private Sub OdpisRovnomerny()

        Dim nas As Estate.NastaveniOdpisoveSkupiny = Estate.GetOdpisovaSkupinaNastaveni(cboOdpisovaSkupina.SelectedItem.DataValue)

        Dim i As Integer = 0
        Dim vypocet As Double = 0

        For i = 1 To nas.DelkaOdpisu
            If i = 1 Then
                vypocet = (Estate.GetVstupniCenu(ID) / 100) * nas.SazbaPrvniRok
            Else
                vypocet = (Estate.GetVstupniCenu(ID) / 100) * nas.SazbaDalsiRok
            End If

            Dim ft As UtilsNumeric.RoundedNumber = UtilsNumeric.Round(vypocet, Core.Utils.Enums.RoundStyle.NoRound, Core.Utils.Enums.RoundType.NearestRound)

            ' Year i is dated at the server date plus i-1 years, so the first year falls on
            ' today's server date.
            Dim daterok As DateTime = ServerDateTime.ServerDate.AddYears(i - 1)

            ' Each year adds a tax depreciation row and a movement of kind 5 with the same date
            ' and amount, each with a fresh ID from its own table.
            Estate.AddDanovyOdpis(Database.NewID("MAJETEK_Odpisy"), ID, daterok, ft.Cislo_Zaokrouhlene, "", True)
            Estate.AddPohybMajetku(Database.NewID("MAJETEK_Pohyby"), ID, 5, -1, Core.CurrentConnection.mdCurrent.User.ID, daterok, ft.Cislo_Zaokrouhlene, "", -1)


        Next
    End Sub

    ''' <summary>
    ''' Increased-price straight-line variant: every year, the first included, is the input price
    ''' times SazbaZvysenaCena percent, so all years get the same amount. Example: 120000 at a rate
    ''' of 20 gives 24000 per year.
    ''' </summary>
    Private Sub OdpisRovnomernySeZvysenouVstupniCenou()


        Dim nas As Estate.NastaveniOdpisoveSkupiny = Estate.GetOdpisovaSkupinaNastaveni(cboOdpisovaSkupina.SelectedItem.DataValue)

        Dim i As Integer = 0
        Dim vypocet As Double = 0

        For i = 1 To nas.DelkaOdpisu

            vypocet = (Estate.GetVstupniCenu(ID) / 100) * nas.SazbaZvysenaCena

            Dim ft As UtilsNumeric.RoundedNumber = UtilsNumeric.Round(vypocet, Core.Utils.Enums.RoundStyle.NoRound, Core.Utils.Enums.RoundType.NearestRound)

            Dim daterok As DateTime = ServerDateTime.ServerDate.AddYears(i - 1)

            Estate.AddDanovyOdpis(Database.NewID("MAJETEK_Odpisy"), ID, daterok, ft.Cislo_Zaokrouhlene, "", True)

            Estate.AddPohybMajetku(Database.NewID("MAJETEK_Pohyby"), ID, 5, -1, Core.CurrentConnection.mdCurrent.User.ID, daterok, ft.Cislo_Zaokrouhlene, "", -1)

        Next

    End Sub


    ''' <summary>
    ''' Accelerated plan. vypocet2 carries the remaining value from year to year. Example: input
    ''' price 100000, KoefPrvniRok 5 and KoefDalsiRok 6: year 1 is 100000/5 = 20000, leaving 80000;
    ''' year 2 is 2*80000/(6-1) = 32000, leaving 48000; year 3 is 2*48000/(6-2) = 24000, leaving
    ''' 24000.
    ''' </summary>
    Private Sub OdpisZrychleny()

        Dim nas As Estate.NastaveniOdpisoveSkupiny = Estate.GetOdpisovaSkupinaNastaveni(cboOdpisovaSkupina.SelectedItem.DataValue)

        Dim i As Integer = 0
        Dim vypocet As Double = 0
        Dim vypocet2 As Double = 0

        For i = 1 To nas.DelkaOdpisu

            If i = 1 Then
                vypocet = (Estate.GetVstupniCenu(ID) / nas.KoefPrvniRok)
                vypocet2 = Estate.GetVstupniCenu(ID) - vypocet
            Else
                vypocet = ((2 * vypocet2) / (nas.KoefDalsiRok - (i - 1)))
                ' The remainder is reduced by the unrounded amount, so any rounding in ft does not
                ' carry into later years.
                vypocet2 = vypocet2 - vypocet
            End If


            Dim ft As UtilsNumeric.RoundedNumber = UtilsNumeric.Round(vypocet, Core.Utils.Enums.RoundStyle.NoRound, Core.Utils.Enums.RoundType.NearestRound)
            Dim daterok As DateTime = ServerDateTime.ServerDate.AddYears(i - 1)

            Estate.AddDanovyOdpis(Database.NewID("MAJETEK_Odpisy"), ID, daterok, ft.Cislo_Zaokrouhlene, "", True)
            Estate.AddPohybMajetku(Database.NewID("MAJETEK_Pohyby"), ID, 5, -1, Core.CurrentConnection.mdCurrent.User.ID, daterok, ft.Cislo_Zaokrouhlene, "", -1)

        Next

    End Sub

#End Region

    ''' <summary>
    ''' Writes the input price straight to the database, which is where the plan builders read it
    ''' from via GetVstupniCenu; before FrmLoaded is set, changes are not written.
    ''' </summary>
    Private Sub nm_CenaVstupni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_CenaVstupni.ValueChanged
        If FrmLoaded Then
            Estate.UpdateCenaVstupni(ID, nm_CenaVstupni.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same immediate write for the residual price, guarded by FrmLoaded in the same way.
    ''' </summary>
    Private Sub mn_CenaZustatek_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_CenaZustatek.ValueChanged
        If FrmLoaded Then
            Estate.UpdateCenaZustatku(ID, mn_CenaZustatek.Text)
        End If
    End Sub

    ''' <summary>
    ''' Only the accelerated option's change is handled here; UpdateDruhOdpisu then checks both
    ''' options, so either resulting state is written.
    ''' </summary>
    Private Sub OptOdpisZrychleny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOdpisZrychleny.CheckedChanged
        If FrmLoaded Then
            UpdateDruhOdpisu()
        End If
    End Sub

    ''' <summary>
    ''' Writes 2 for straight-line or 1 for accelerated, matching the codes the save writes to
    ''' DruhOdpisu; with neither option checked nothing is written.
    ''' </summary>
    Private Sub UpdateDruhOdpisu()
        If OptOdpisRovnomerny.Checked Then Estate.UpdateDruhOdpisu(ID, 2)
        If OptOdpisZrychleny.Checked Then Estate.UpdateDruhOdpisu(ID, 1)
    End Sub


End Class
