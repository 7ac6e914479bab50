' Drives the employee-card dialog. Save validates the name fields, writes every field into one
' UPDATE of the UZIVATELE row with ID = iID, runs two follow-up procedures for that ID, and then
' closes with OK. Lookup buttons open code-list pickers through Ciselnik.GetCiselnik, then copy
' the chosen values into text boxes or refill a combo with FillList. Checkboxes enable or disable
' dependent inputs, and the same checkboxes decide whether those dates are saved or set to NULL.
' The archive and user buttons change card states through Employee and User, then rebuild both
' status buttons. The Tag that NacistStatusUzivatele sets on the user button later decides whether
' a click edits a user card or creates one.
Imports Core
Imports Core.Ciselniky
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.Employees
Imports Core.NETCore.Users
Imports Ixleza.Controls
Imports System.Data.SqlClient

Namespace Zamestnanci
Partial Public Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

#Region "Control events"


    ''' <summary>
    ''' Checks the first and last name before anything is written. If either is empty, it shows a
    ''' warning, focuses that field and returns with the dialog still open, so nothing is saved.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Only the length is tested, so a value made of spaces passes this check.
        If Me.tJmeno.Text.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nebylo vyplněno jméno. ", MsgBoxStyle.Exclamation, "Uložit", "")
            Me.tJmeno.Select()
            Exit Sub
        End If
        If Me.tPrijmeni.Text.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nebylo vyplněno příjmení. ", MsgBoxStyle.Exclamation, "Uložit", "")
            Me.tPrijmeni.Select()
            Exit Sub
        End If


        ' vše ok. Uložit data.

        Dim iZPNazev As Integer

        Dim iStNarozeni As Integer
        Dim iStTB As Integer
        Dim iStPB As Integer

        Dim iDopravaDoZamestnani As Integer

        ' Each lookup combo gives its selected item's DataValue, or -1 when nothing is selected.
        ' These integers are placed in the SQL text as literals, so -1 is what gets stored for an
        ' empty choice.
        If Me.cboNarozeniStat.SelectedItem Is Nothing Then
            iStNarozeni = -1
        Else
            iStNarozeni = Me.cboNarozeniStat.SelectedItem.DataValue
        End If
        If Me.cboTBStat.SelectedItem Is Nothing Then
            iStTB = -1
        Else
            iStTB = Me.cboTBStat.SelectedItem.DataValue
        End If
        If Me.cboPBStat.SelectedItem Is Nothing Then
            iStPB = -1
        Else
            iStPB = Me.cboPBStat.SelectedItem.DataValue
        End If
        If Me.cboDopravaDoZamestnani.SelectedItem Is Nothing Then
            iDopravaDoZamestnani = -1
        Else
            iDopravaDoZamestnani = Me.cboDopravaDoZamestnani.SelectedItem.DataValue
        End If

        If Me.cboZPNazev.SelectedItem Is Nothing Then
            iZPNazev = -1
        Else
            iZPNazev = Me.cboZPNazev.SelectedItem.DataValue
        End If


        ' One handler covers the UPDATE and both follow-up procedures. A failure in a follow-up
        ' therefore reaches the Catch after the row is already saved.
        Try
            Dim cmdIns As SqlClient.SqlDataAdapter
            ' Je_Zamestnanec is always set to 1. Each date column is chosen with IIf and IsDate:
            ' if the text is not a date, the literal NULL is written and the matching parameter
            ' below is ignored. Pension and disability dates also need their checkbox. For
            ' example, with chckZPC unchecked and a valid date in cboInvalidOd, the row gets
            ' Invalid_Ano = 0 and Invalid_Od = NULL.
            cmdIns = New SqlClient.SqlDataAdapter("UPDATE UZIVATELE SET " _
                                                & "Je_Zamestnanec = 1, " _
                                                & "Titul_Pred = @Titul_Pred, " _
                                                & "Jmeno = @Jmeno, " _
                                                & "Prijmeni = @Prijmeni, " _
                                                & "Titul_Za = @Titul_Za, " _
                                                & "Rodne_Jmeno = @Rodne_Jmeno, " _
                                                & IIf(IsDate(Me.cboNarozeniDatum.Text), "Datum_Narozeni = @Datum_Narozeni", "Datum_Narozeni = NULL") & ", " _
                                                & "Misto_Narozeni = @Misto_Narozeni, " _
                                                & "Kraj_Narozeni = @Kraj_Narozeni, " _
                                                & "Stat_Narozeni = " & iStNarozeni & ", " _
                                                & "Statni_Prislusnost = @Statni_Prislusnost, " _
                                                & "Trvb_Ulice = @Trvb_Ulice, " _
                                                & "Trvb_Misto = @Trvb_Misto, " _
                                                & "Trvb_PSC = @Trvb_PSC, " _
                                                & "Trvb_Kraj = @Trvb_Kraj, " _
                                                & "Trvb_Stat = " & iStTB & ", " _
                                                & "Prcb_Ulice = @Prcb_Ulice, " _
                                                & "Prcb_Misto = @Prcb_Misto, " _
                                                & "Prcb_PSC = @Prcb_PSC, " _
                                                & "Prcb_Kraj = @Prcb_Kraj, " _
                                                & "Prcb_Stat = " & iStPB & ", " _
                                                & "OP_Cislo = @OP_Cislo, " _
                                                & IIf(IsDate(Me.cboOPDatumVydani.Text), "OP_DatumVydani = @OP_DatumVydani", "OP_DatumVydani = NULL") & ", " _
                                                & "OP_VydanKym = @OP_VydanKym, " _
                                                & "OP_PoradCislo = @OP_PoradCislo, " _
                                                & "Doprava = " & iDopravaDoZamestnani & ", " _
                                                & "Znalosti = @Znalosti, " _
                                                & "ZP_Nazev = " & iZPNazev & ", " _
                                                & "ZP_Ucet = @ZP_Ucet, " _
                                                & "Duchod_Ano = " & IIf(Me.chckPobiranyDuchod.Checked = True, 1, 0) & ", " _
                                                & "Duchod_Datum = " & IIf(Me.chckPobiranyDuchod.Checked = True AndAlso IsDate(Me.cboDuchodDatumVymeru.Text), "@Duchod_Datum", "NULL") & ", " _
                                                & "Duchod_Druh = @Duchod_Druh, " _
                                                & "Duchod_Vyse = @Duchod_Vyse, " _
                                                & "Duchod_VyseSpec = @Duchod_VyseSpec, " _
                                                & "Invalid_Ano = " & IIf(Me.chckZPC.Checked = True, 1, 0) & ", " _
                                                & "Invalid_Od = " & IIf(Me.chckZPC.Checked = True AndAlso IsDate(Me.cboInvalidOd.Text), "@Invalid_Od", "NULL") & ", " _
                                                & "Invalid_Datum = " & IIf(Me.chckZPC.Checked = True AndAlso IsDate(Me.cboInvalidDatumVymeru.Text), "@Invalid_Datum", "NULL") & ", " _
                                                & "Zdrav_Popis = @Zdrav_Popis, " _
                                                & "Urad_Prac = @Urad_Prac, " _
                                                & "Rizeni_Soudni = @Rizeni_Soudni, " _
                                                & "Osobni_ZmenaStavu = @Osobni_ZmenaStavu " _
                                                & "WHERE ID = " & Me.iID, Database.Connection)
            ' Every placeholder gets a value, including ones the SQL text left out. Values are the
            ' raw Text strings, so SQL Server converts dates and Duchod_Vyse when the command
            ' runs. Text it cannot convert raises an error, which goes to the Catch.
            With cmdIns.SelectCommand.Parameters
                .AddWithValue("@Titul_Pred", Me.cboTitulPred.Text)
                .AddWithValue("@Jmeno", Me.tJmeno.Text)
                .AddWithValue("@Prijmeni", Me.tPrijmeni.Text)
                .AddWithValue("@Titul_Za", Me.cboTitulZa.Text)
                .AddWithValue("@Rodne_Jmeno", Me.tRodne.Text)
                .AddWithValue("@Datum_Narozeni", Me.cboNarozeniDatum.Text)
                .AddWithValue("@Misto_Narozeni", Me.tNarozeniMisto.Text)
                .AddWithValue("@Kraj_Narozeni", Me.tNarozeniKraj.Text)
                .AddWithValue("@Statni_Prislusnost", Me.tStatniPrislusnost.Text)
                .AddWithValue("@Trvb_Ulice", Me.tTBUlice.Text)
                .AddWithValue("@Trvb_Misto", Me.tTBMisto.Text)
                .AddWithValue("@Trvb_PSC", Me.tTBPSC.Text)
                .AddWithValue("@Trvb_Kraj", Me.tTBKraj.Text)
                .AddWithValue("@Prcb_Ulice", Me.tPBUlice.Text)
                .AddWithValue("@Prcb_Misto", Me.tPBMisto.Text)
                .AddWithValue("@Prcb_PSC", Me.tPBPSC.Text)
                .AddWithValue("@Prcb_Kraj", Me.tPBKraj.Text)
                .AddWithValue("@OP_Cislo", Me.tOPEvid.Text)
                .AddWithValue("@OP_DatumVydani", Me.cboOPDatumVydani.Text)
                .AddWithValue("@OP_VydanKym", Me.tOPVydanKym.Text)
                .AddWithValue("@OP_PoradCislo", Me.tOPPoradCislo.Text)
                .AddWithValue("@Znalosti", Me.tOdbZnalosti.Text)
                .AddWithValue("@ZP_Ucet", Me.tZPCisloUctu.Text)
                .AddWithValue("@Duchod_Datum", Me.cboDuchodDatumVymeru.Text)
                .AddWithValue("@Duchod_Druh", Me.tDuchodDruh.Text)
                .AddWithValue("@Duchod_Vyse", Me.tDuchodVyse.Text)
                ' Pension currency is the only parameter that takes a combo's DataValue instead of
                ' text, using -1 when nothing is selected.
                .AddWithValue("@Duchod_VyseSpec", If(Me.cboDuchodMena.SelectedItem Is Nothing, -1, Me.cboDuchodMena.SelectedItem.DataValue))
                .AddWithValue("@Invalid_Od", Me.cboInvalidOd.Text)
                .AddWithValue("@Invalid_Datum", Me.cboInvalidDatumVymeru.Text)
                .AddWithValue("@Zdrav_Popis", Me.tZdravStavPopis.Text)
                .AddWithValue("@Urad_Prac", Me.tPracSocUrad.Text)
                .AddWithValue("@Rizeni_Soudni", Me.tSoudniRizeni.Text)
                .AddWithValue("@Osobni_ZmenaStavu", Me.tSnatekRozvod.Text)
            End With
            ' The adapter only holds the command. ExecuteNonQuery runs its SelectCommand, the
            ' UPDATE, directly on Database.Connection, and no rows are fetched.
            cmdIns.SelectCommand.ExecuteNonQuery()
            Database.Close(cmdIns)

            ' Zmena aktivity pracovniho pomeru - nutne spustit, protoze aktivita zamestnance muze byt menena i z prehledu zamestnancu, kde
            ' nemame informaci o tom, ze zmene mohla uzivatel menit i datum skonceni.
            Zamestnanec_AktualizujAktivituPracovnihoPomeru(Me.iID)

            ' Both follow-up procedures get the same iID and run only after the UPDATE has
            ' succeeded. The first one (called just above) recalculates employment activity,
            ' because that state can also change outside this dialog.
            Zamestnanec_AktualizaceZamestance(Me.iID)

            ' OK is returned only when the update and both follow-ups have finished without an
            ' exception.
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' On failure the user chooses what happens next. Yes closes the dialog with Cancel. No
            ' leaves it open with the edits in place, so the save can be retried.
            If Ixleza.Controls.UI.MsgboxTranslated("Nezdarilo se ulozeni nastavenych hodnot." & vbCrLf & _
                          "Exit dialog without saving?" & vbCrLf & vbCrLf & ex.ToString(), _
                          MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Chyba", "") = MsgBoxResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a postal code for the permanent address in code list 3, starting from the current
    ''' text. A cn_ID of -1 means nothing was picked and the fields stay unchanged. After a pick,
    ''' the code comes from Value_1, the town is Value_2 and Value_3 joined by " - " (for example
    ''' "X" and "Y" give "X - Y"), and the region is Value_5.
    ''' </summary>
    Private Sub btnTBPSC_Click(sender As Object, e As EventArgs) Handles btnTBPSC.Click
        Dim VysledekCiselnik As structure_CntrResponse
        VysledekCiselnik = Ciselnik.GetCiselnik(3, 1, Me, Me.tTBPSC.Text)
        If VysledekCiselnik.cn_ID <> -1 Then
            Me.tTBPSC.Text = VysledekCiselnik.cn_Value_1
            Me.tTBMisto.Text = VysledekCiselnik.cn_Value_2 & " - " & VysledekCiselnik.cn_Value_3
            Me.tTBKraj.Text = VysledekCiselnik.cn_Value_5
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the permanent-address button, but it reads and writes the PB address fields.
    ''' </summary>
    Private Sub btnPBPSC_Click(sender As Object, e As EventArgs) Handles btnPBPSC.Click
        Dim VysledekCiselnik As structure_CntrResponse
        VysledekCiselnik = Ciselnik.GetCiselnik(3, 1, Me, Me.tPBPSC.Text)
        If VysledekCiselnik.cn_ID <> -1 Then
            Me.tPBPSC.Text = VysledekCiselnik.cn_Value_1
            Me.tPBMisto.Text = VysledekCiselnik.cn_Value_2 & " - " & VysledekCiselnik.cn_Value_3
            Me.tPBKraj.Text = VysledekCiselnik.cn_Value_5
        End If
    End Sub

    ''' <summary>
    ''' Opens code list 36 preselected with the combo's current DataValue, or -1 when empty. After a
    ''' pick, it rebuilds cboZPNazev from the same list and passes the returned cn_ID, so the combo
    ''' shows what the picker returned, including entries added there.
    ''' </summary>
    Private Sub btnCisZdrav_Click(sender As Object, e As EventArgs) Handles btnCisZdrav.Click

        Dim VysledekCiselnik As structure_CntrResponse
        VysledekCiselnik = Ciselnik.GetCiselnik(36, If(Me.cboZPNazev.SelectedItem Is Nothing, -1, Me.cboZPNazev.SelectedItem.DataValue), Me, "")

        If VysledekCiselnik.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(36, Me.cboZPNazev, 1, VysledekCiselnik.cn_ID, True, " ", enums_CntrSortType.Default, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ''' <summary>
    ''' Same picker-then-refill pattern as the insurance button, for list 19 and cboDuchodMena, with
    ''' 2 instead of 1 as FillList's third argument.
    ''' </summary>
    Private Sub btnCisDuchMena_Click(sender As Object, e As EventArgs) Handles btnCisDuchMena.Click
        Dim VysledekCiselnik As structure_CntrResponse

        VysledekCiselnik = Ciselnik.GetCiselnik(19, If(Me.cboDuchodMena.SelectedItem Is Nothing, -1, Me.cboDuchodMena.SelectedItem.DataValue), Me, "")

        If VysledekCiselnik.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.cboDuchodMena, 2, VysledekCiselnik.cn_ID, True, " ", enums_CntrSortType.Default, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ''' <summary>
    ''' Enables the pension inputs only while the box is checked. On save, an unchecked box forces
    ''' Duchod_Datum to NULL, but type, amount and currency are still saved from whatever these
    ''' controls contain.
    ''' </summary>
    Private Sub chckPobiranyDuchod_CheckedChanged(sender As Object, e As EventArgs) Handles chckPobiranyDuchod.CheckedChanged
        If Me.chckPobiranyDuchod.Checked = True Then
            Me.tDuchodDruh.Enabled = True
            Me.tDuchodVyse.Enabled = True
            Me.btnCisDuchMena.Enabled = True
            Me.cboDuchodMena.Enabled = True
            Me.cboDuchodDatumVymeru.Enabled = True
        Else
            Me.tDuchodDruh.Enabled = False
            Me.tDuchodVyse.Enabled = False
            Me.btnCisDuchMena.Enabled = False
            Me.cboDuchodMena.Enabled = False
            Me.cboDuchodDatumVymeru.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables both disability dates only while the box is checked. Save uses the same box to write
    ''' these dates as NULL when it is unchecked.
    ''' </summary>
    Private Sub chckZPC_CheckedChanged(sender As Object, e As EventArgs) Handles chckZPC.CheckedChanged
        If Me.chckZPC.Checked = True Then
            Me.cboInvalidDatumVymeru.Enabled = True
            Me.cboInvalidOd.Enabled = True
        Else
            Me.cboInvalidDatumVymeru.Enabled = False
            Me.cboInvalidOd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same picker-then-refill pattern, using code list 11009 for the commute combo. Its value is
    ''' saved as the Doprava literal.
    ''' </summary>
    Private Sub btnCis_DopravaDoZamestnani_Click(sender As Object, e As EventArgs) Handles btnCis_DopravaDoZamestnani.Click
        Dim VysledekCiselnik As structure_CntrResponse
        VysledekCiselnik = Ciselnik.GetCiselnik(11009, If(Me.cboDopravaDoZamestnani.SelectedItem Is Nothing, -1, Me.cboDopravaDoZamestnani.SelectedItem.DataValue), Me, "")
        If VysledekCiselnik.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(11009, Me.cboDopravaDoZamestnani, 1, VysledekCiselnik.cn_ID, True, " ", enums_CntrSortType.Default, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ''' <summary>
    ''' Closes with Cancel and writes nothing. Archive and user-card actions already taken in this
    ''' dialog are not undone.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the archive button from Employee.JeAktivni. An active card gets the Negative scheme and
    ''' offers archiving. An archived card gets the Info scheme and shows who archived it and when,
    ''' taken from two separate StavKarty calls.
    ''' </summary>
    Private Sub NacistStatusZamestnance()
        If Employee.JeAktivni(Me.iID) = True Then
            ' !!! Zamestnanec bude nasledne archivovan(deaktivovan)

            Me.btnZamestnanec.LabelText = "Zaměstnanec je aktivní (není archivován)."
            Me.btnZamestnanec.ColorScheme = DescButtonVertical.ColorSchemes.Negative
            Me.btnZamestnanec.ButtonText = "Archivovat kartu zaměstnance"
        Else
            ' !!! Zamestnanec bude nasledne vraten(aktivovan)

            Me.btnZamestnanec.LabelText = "Karta zaměstnance ja archivována. Kartu archivoval(a) : " & User.JmenoUzivatele(Employee.StavKarty(Me.iID).IDArchivoval, "") & " dne " & Employee.StavKarty(Me.iID).DatumArchivace & "."
            Me.btnZamestnanec.ColorScheme = DescButtonVertical.ColorSchemes.Info
            Me.btnZamestnanec.ButtonText = "Aktivovat kartu zaměstnance"
        End If
    End Sub

    ''' <summary>
    ''' Sets the user-card button and its Tag. The Tag is iID when a user card exists, whether
    ''' active or archived, and -1 otherwise. BtnUzivatel_Click reads this Tag, so the method must
    ''' have run before that button is clicked.
    ''' </summary>
    Private Sub NacistStatusUzivatele()
        If User.JeUzivatel(Me.iID) = True Then
            ' Zamestnanec (taky) uzivatelem
            ' !!! Uzivatel bude nasledne archivovan(deaktivovan)
            Dim stav As User.StavKartyUzivatele = User.StavKarty(Me.iID)
            If stav.Stav = User.StavyKartyUzivatele.Aktivni Then
                Me.btnKartaUzivatele.LabelText = "Tento zaměstnanec je zároveň uživatelem systému."
                Me.btnKartaUzivatele.ColorScheme = DescButtonVertical.ColorSchemes.Negative
                Me.btnKartaUzivatele.ButtonText = "Otevřít kartu uživatele"
            Else
                ' !!! Uzivatel bude nasledne vraten(aktivovan)
                Me.btnKartaUzivatele.LabelText = "Karta uživatele ja archivována. Kartu archivoval(a) : " & User.JmenoUzivatele(User.StavKarty(Me.iID).IDArchivoval, "") & " dne " & User.StavKarty(Me.iID).DatumArchivace & "."
                Me.btnKartaUzivatele.ColorScheme = DescButtonVertical.ColorSchemes.Info
                Me.btnKartaUzivatele.ButtonText = "Otevřít kartu uživatele"
            End If
            Me.btnKartaUzivatele.Tag = Me.iID
        Else
            Me.btnKartaUzivatele.LabelText = "Tento zaměstnanec není uživatel systému."
            Me.btnKartaUzivatele.ColorScheme = DescButtonVertical.ColorSchemes.Info
            Me.btnKartaUzivatele.ButtonText = "Vytvořit kartu uživatele"
            Me.btnKartaUzivatele.Tag = -1
        End If
    End Sub

    ''' <summary>
    ''' Toggles the employee card according to its current state, and the change takes effect
    ''' immediately, whatever the dialog's final result. Archiving uses a fixed reason text. It also
    ''' archives the user card only if one exists, is active, and the user agrees. Activating
    ''' mirrors this for an archived user card. Both status buttons are rebuilt afterwards because
    ''' either card may have changed.
    ''' </summary>
    Private Sub BtnArchivace_Click() Handles btnZamestnanec.OnButtonclick
        Dim reason As String
        If Employee.StavKarty(Me.iID).Stav = Employee.StavyKartyUzivatele.Aktivni Then
            ' !!! Zamestnanec bude proveden deaktivaci

            reason = "Důvod archivace"
            Employee.Archivovat(Me.iID, reason)
            If User.JeUzivatel(Me.iID) = True Then
                ' Zamestnanec je uzivatelem, Uzivatele muzeme take deaktivovat
                ' Dotaz: Take deaktivovat uzivatele?
                If User.StavKarty(Me.iID).Stav = User.StavyKartyUzivatele.Aktivni Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Archivujete kartu zaměstnance. Tento zaměstnanec je zároveň uživatelem systému. Přejete si archivovat i kartu uživatele?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        User.Archivovat(Me.iID, reason)
                    End If
                End If
            End If
        Else
            ' Zamestnanec bude ativovan
            Employee.Aktivovat(Me.iID)
            ' Zamestnanec je uzivatelem, Uzivatele taky aktivujeme??
            If User.JeUzivatel(Me.iID) = True Then
                If User.StavKarty(Me.iID).Stav = User.StavyKartyUzivatele.Archivovan Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Aktivujete kartu zaměstnance. Přejete si nyní zároveň aktivovat kartu uživatele?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        User.Aktivovat(Me.iID)
                    End If
                End If
            End If
        End If
        NacistStatusUzivatele()
        NacistStatusZamestnance()
    End Sub

    Private Sub BtnUzivatel_Click() Handles btnKartaUzivatele.OnButtonclick
        ' Appending "" turns a Nothing Tag into "", which Val reads as 0. So a missing Tag and -1
        ' both lead to creating a user, while a positive Tag such as 57 opens the existing card
        ' for editing.
        If Val(Me.btnKartaUzivatele.Tag & "") > 0 Then
            User.Edit(Me.iID)
        Else
            Dim ret As Integer
            ' A positive return from User.Add counts as success. The refresh then sets the Tag to
            ' iID, so the next click edits instead of creating again.
            ret = User.Add(Me.iID)
            If ret > 0 Then
                ' Uzivatel vytvoren
                NacistStatusUzivatele()
                NacistStatusZamestnance()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The name, surname, birth-name and title handlers all call SetNazev, so the caption is
    ''' rebuilt on every edit.
    ''' </summary>
    Private Sub tJmeno_ValueChanged(sender As Object, e As EventArgs) Handles tJmeno.ValueChanged
        SetNazev()
    End Sub

    Private Sub tPrijmeni_ValueChanged(sender As Object, e As EventArgs) Handles tPrijmeni.ValueChanged
        SetNazev()
    End Sub

    Private Sub tRodne_ValueChanged(sender As Object, e As EventArgs) Handles tRodne.ValueChanged
        SetNazev()
    End Sub

    Private Sub cboTitulPred_ValueChanged(sender As Object, e As EventArgs) Handles cboTitulPred.ValueChanged
        SetNazev()
    End Sub

    Private Sub cboTitulZa_ValueChanged(sender As Object, e As EventArgs) Handles cboTitulZa.ValueChanged
        SetNazev()
    End Sub
    Private Sub SetNazev()
        ' Joins the parts with single spaces even when some are empty. For example, no titles with
        ' name "A" and surname "B" give " A B ". The birth name is not part of this caption.
        IxlezaCaptionForm1.Description = Me.cboTitulPred.Text & " " & Me.tJmeno.Text & " " & Me.tPrijmeni.Text & " " & Me.cboTitulZa.Text
    End Sub

    ''' <summary>
    ''' Opens the birth-number dialog modally for the same iID and disposes it on return. Its result
    ''' is not read, and nothing on this form is refreshed afterwards.
    ''' </summary>
    Private Sub btnRodneCislo_Click(sender As Object, e As EventArgs) Handles btnRodneCislo.Click
        Using frm As New frmRodneCislo(iID)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub BtnArchivace_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

End Class
End Namespace
