' Fills and saves the header of a control statement form using a special table row with ID -1 as a
' stored default. NacistHlavickaVychozi copies that row's fields into the form controls.
' NacistSekciC loads the section 9 totals of the statement identified by IDKh. Ulozit creates the
' -1 row when it is missing and then calls UpdateHlavicka. All three share the form's controls and
' the NETCore.Database connection.
Imports Ixleza.Controls
Imports Core

Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Loads the default header from the row with ID -1. If that row does not exist, the loop never
    ''' runs and every control keeps its current value.
    ''' </summary>
    Private Sub NacistHlavickaVychozi()

        Dim SQLcommand As New SqlClient.SqlCommand("Select * FROM UCTO_Kontrolni_Hlaseni where id = -1 ", NETCore.Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQLcommand.ExecuteReader()

        While Reader.Read


            ' Appending "" turns a DBNull column into an empty string before Trim, so null fields
            ' clear the control instead of throwing.
            Mesic8.Value = Trim(Reader("Mesic") & "")
            Rok9.Value = Trim(Reader("Rok") & "")
            Cislo_Jed_Vyzvy1.Text = Trim(Reader("Cislo_Jed_Vyzvy") & "")
            Ctvrtleti2.Value = Trim(Reader("Ctvrtleti") & "")

            ' An empty stored date would fail to convert into the date control, so the current
            ' time is shown instead. The same pattern is used for Datum_Nasledneho and
            ' Datum_Narozeni.
            If (Trim(Reader("Datum_Vyhotoveni") & "") <> "") Then
                Datum_Vyhotoveni3.Value = Trim(Reader("Datum_Vyhotoveni") & "")
            Else
                Datum_Vyhotoveni3.Value = Now()
            End If

            If (Trim(Reader("Datum_Nasledneho") & "") <> "") Then
                Datum_Nasledneho4.Value = Trim(Reader("Datum_Nasledneho") & "")
            Else
                Datum_Nasledneho4.Value = Now()
            End If

            ' The FillListOf helpers receive the target list control and the stored value, which
            ' presumably becomes the preselected entry.
            FillListOfDruhKontrolnihoHlaseni(Druh_Kont_Hlaseni7, Trim(Reader("Druh_Kont_Hlaseni") & ""))
            FillListOfRychlaOdpoved(Odpoved_Na_Vyzvu10, Trim(Reader("Odpoved_Na_Vyzvu") & ""))
            Cislo_Orientacni13.Text = Trim(Reader("Cislo_Orientacni") & "")
            Cislo_Popisne14.Text = Trim(Reader("Cislo_Popisne") & "")
            FillListOfUzemniPracoviste(Uzemni_Pracoviste15, Trim(Reader("Uzemni_Pracoviste") & ""))
            Telefon16.Text = Trim(Reader("Telefon") & "")
            FillListOfFinancniOrgany(Cislo_Fin_Uradu17, Trim(Reader("Cislo_Fin_Uradu") & ""))
            DIC18.Text = Trim(Reader("DIC") & "")
            Email19.Text = Trim(Reader("Email") & "")
            ID_Dat_Schranky20.Text = Trim(Reader("ID_Dat_Schranky") & "")
            Jmeno_Fyz_Osoby21.Text = Trim(Reader("Jmeno_Fyz_Osoby") & "")
            Mesto22.Text = Trim(Reader("Mesto") & "")
            Jmeno_Oprav_Osoby23.Text = Trim(Reader("Jmeno_Oprav_Osoby") & "")
            Vztah_Prav_Osobe24.Text = Trim(Reader("Vztah_Prav_Osobe") & "")
            Prijmeni_Oprav_Osoby25.Text = Trim(Reader("Prijmeni_Oprav_Osoby") & "")
            Prijmeni_Fyz_Osoby26.Text = Trim(Reader("Prijmeni_Fyz_Osoby") & "")
            PSC27.Text = Trim(Reader("PSC") & "")
            Jmeno_Sest_Osoby28.Text = Trim(Reader("Jmeno_Sest_Osoby") & "")
            Prijmeni_Sest_Osoby29.Text = Trim(Reader("Prijmeni_Sest_Osoby") & "")
            Tel_Sest_Osoby30.Text = Trim(Reader("Tel_Sest_Osoby") & "")
            Stat31.Text = Trim(Reader("Stat") & "")
            Titul32.Text = Trim(Reader("Titul") & "")
            ' The same DruhOsoby list helper also fills Typ_Pod_Osoby42 further down, so both
            ' person-type fields offer the same choices.
            FillListOfDruhOsoby(Typ_Dan_Subj33, Trim(Reader("Typ_Dan_Subj") & ""))
            Ulice34.Text = Trim(Reader("Ulice") & "")

            If (Trim(Reader("Datum_Narozeni") & "") <> "") Then
                Datum_Narozeni35.Value = Trim(Reader("Datum_Narozeni") & "")
            Else
                Datum_Narozeni35.Value = Now()
            End If

            Cislo_Evid_Poradce36.Text = Trim(Reader("Cislo_Evid_Poradce") & "")
            ICO37.Text = Trim(Reader("ICO") & "")

            Jmeno_Pod_Osoby38.Text = Trim(Reader("Jmeno_Pod_Osoby") & "")
            Kod_Pod_Osoby39.Text = Trim(Reader("Kod_Pod_Osoby") & "")

            Jmeno_Prav_Osoby40.Text = Trim(Reader("Jmeno_Prav_Osoby") & "")
            Prijmeni_Pod_Osoby41.Text = Trim(Reader("Prijmeni_Pod_Osoby") & "")

            FillListOfDruhOsoby(Typ_Pod_Osoby42, Trim(Reader("Typ_Pod_Osoby") & ""))

            Jmeno_Prav_Osoby_Obchodni43.Text = Trim(Reader("Jmeno_Prav_Osoby_Obchodni") & "")
        End While
        NETCore.Database.Close(Reader, SQLcommand)
    End Sub

    ''' <summary>
    ''' Reads the section 9 items of the current statement. If several rows match, each pass
    ''' overwrites the controls, so the last row read is the one displayed.
    ''' </summary>
    Private Sub NacistSekciC()
        Dim SQLCommand As New SqlClient.SqlCommand("Select * FROM UCTO_Kontrolni_Hlaseni_Polozka where ID_Kontrolni_Hlaseni = " & IDKh & " and ID_Sekce= " & 9, NETCore.Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQLCommand.ExecuteReader()

        While Reader.Read
            ' Plain columns are shown as stored text. A DBNull value becomes an empty box.
            nmZaklady_Dane_A2.Text = Reader("Zaklady_Dane_A2") & ""
            nmZaklady_Dane_A4_A5_ZS.Text = Reader("Zaklady_Dane_A4_A5_ZS") & ""
            nmZaklady_Dane_A4_A5_SS.Text = Reader("Zaklady_Dane_A4_A5_SS") & ""
            nmZaklady_Dane_B2_B3_ZS.Text = Reader("Zaklady_Dane_B2_B3_ZS") & ""
            nmZaklady_Dane_B2_B3_SS.Text = Reader("Zaklady_Dane_B2_B3_SS") & ""
            nmZaklady_Dane_A1.Text = Reader("Zaklady_Dane_A1") & ""
            nmZaklady_Dane_B1_ZS.Text = Reader("Zaklady_Dane_B1_ZS") & ""
            nmZaklady_Dane_B1_SS.Text = Reader("Zaklady_Dane_B1_SS") & ""
            ' The manual (Rucni) values are first turned into invariant-culture text, because Val
            ' reads only '.' as the decimal separator. For example, 1234.5 becomes "1234.5" and
            ' then the number 1234.5. A DBNull value gives "", and Val turns that into 0, so these
            ' boxes show 0 rather than staying blank.
            nmZaklady_Dane_A4_A5_ZSRucni.Text = Val(Convert.ToString(Reader("Zaklady_Dane_A4_A5_ZS_Rucni"), System.Globalization.CultureInfo.InvariantCulture))
            nmZaklady_Dane_A4_A5_SSRucni.Text = Val(Convert.ToString(Reader("Zaklady_Dane_A4_A5_SS_Rucni"), System.Globalization.CultureInfo.InvariantCulture))
            nmZaklady_Dane_B2_B3_ZSRucni.Text = Val(Convert.ToString(Reader("Zaklady_Dane_B2_B3_ZS_Rucni"), System.Globalization.CultureInfo.InvariantCulture))
            nmZaklady_Dane_B2_B3_SSRucni.Text = Val(Convert.ToString(Reader("Zaklady_Dane_B2_B3_SS_Rucni"), System.Globalization.CultureInfo.InvariantCulture))
        End While
        NETCore.Database.Close(Reader, SQLCommand)
    End Sub


    ''' <summary>
    ''' Saves the header. The chkVychozi checkbox decides whether the default row is prepared first.
    ''' </summary>
    Private Sub Ulozit()

        If chkVychozi.Checked = True Then
            Dim command As New SqlClient.SqlCommand()
            command.Connection = NETCore.Database.Connection
            command.CommandText = "SELECT ID FROM UCTO_Kontrolni_Hlaseni where ID = -1"
            ' ExecuteScalar returns Nothing when no -1 row exists. In the loose comparison below,
            ' Nothing counts as 0, which differs from -1, so the insert runs. An existing row
            ' returns -1 and skips the insert.
            Dim result = command.ExecuteScalar()
            If result <> -1 Then
                'vytvorime zaznam
                Dim commandIN As New SqlClient.SqlCommand("insert into UCTO_Kontrolni_Hlaseni (ID,ID_Zavedl,Datum_Vytvoreni) VALUES (-1,@ID_Zavedl,@Datum_Vytvoreni)  ")
                commandIN.Connection = NETCore.Database.Connection
                ' The insert stores only ID, creator and creation time. UpdateHlavicka is then
                ' relied on to fill in the remaining columns.
                commandIN.Parameters.Add("@ID_Zavedl", SqlDbType.Int).Value = CurrentConnection.mdCurrent.User.ID
                commandIN.Parameters.Add("@Datum_Vytvoreni", SqlDbType.DateTime).Value = Now()
                commandIN.ExecuteNonQuery()
                NETCore.Database.Close(commandIN)
            End If

            'upravi zaznam
            UpdateHlavicka(True)

        Else

            ' Without the checkbox, no -1 row is checked or created before UpdateHlavicka is
            ' called.
            UpdateHlavicka(False)

        End If

    End Sub

End Class
