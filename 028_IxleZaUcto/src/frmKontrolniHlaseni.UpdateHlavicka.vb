' Writes the header fields of one report row in the UCTO_Kontrolni_Hlaseni table from the values
' currently shown on this form. UpdateHlavicka builds a single parameterised UPDATE, fills one
' parameter per control and checks length limits on most text fields as it goes. The first field
' that fails a check shows a translated message and ends the method, so nothing is written unless
' every field passes. The row is chosen either as the current report's IDKh or as a fixed default
' row. The command runs on the application's shared database connection.
Imports Ixleza.Controls

Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

#Region "SQL"

    ''' <summary>
    ''' Copies every header control into the table row in one statement; isDefault selects which row
    ''' is overwritten, and the modification date and user are always stamped on success.
    ''' </summary>
    Private Sub UpdateHlavicka(ByVal isDefault As Boolean)

        Dim Hod As Integer

        ' With isDefault True the row with ID -1 is updated instead of the current report's IDKh.
        ' Only this ID is written into the SQL text itself; every other value goes through a
        ' parameter.
        If isDefault Then
            Hod = -1
        Else
            Hod = IDKh

        End If

        ' The command is built here but only runs at the end, after all length checks have passed.
        Dim SQLInsert As New SqlClient.SqlCommand

        ' The shared connection is not opened here, so it must already be open when
        ' ExecuteNonQuery is reached.
        SQLInsert.Connection = Core.NETCore.Database.Connection

        ' Each @name in this text must match exactly one Parameters.Add call below. A name that
        ' has no added parameter makes the execution fail.
        SQLInsert.CommandText = "UPDATE " & _
        "UCTO_Kontrolni_Hlaseni " & _
        "SET " & _
        "Mesic =@Mesic, " & _
        "Rok = @Rok," & _
        "Cislo_Jed_Vyzvy = @Cislo_Jed_Vyzvy ," & _
        "Ctvrtleti = @Ctvrtleti , " & _
        "Datum_Vyhotoveni = @Datum_Vyhotoveni , " & _
        "Datum_Nasledneho = @Datum_Nasledneho ," & _
        "Typ_Dokumentu = @Typ_Dokumentu, " & _
        "Zkr_Dan_Ulohy = @Zkr_Dan_Ulohy ," & _
        "Druh_Kont_Hlaseni = @Druh_Kont_Hlaseni ," & _
        "Odpoved_Na_Vyzvu = @Odpoved_Na_Vyzvu ," & _
        "Cislo_Orientacni = @Cislo_Orientacni ," & _
        "Cislo_Popisne = @Cislo_Popisne ," & _
        "Uzemni_Pracoviste = @Uzemni_Pracoviste," & _
        "Telefon = @Telefon, " & _
        "Cislo_Fin_Uradu = @Cislo_Fin_Uradu ," & _
        "DIC = @DIC ," & _
        "Email = @Email ," & _
        "ID_Dat_Schranky = @ID_Dat_Schranky," & _
        "Jmeno_Fyz_Osoby = @Jmeno_Fyz_Osoby ," & _
        "Mesto = @Mesto ," & _
        "Jmeno_Oprav_Osoby = @Jmeno_Oprav_Osoby, " & _
        "Vztah_Prav_Osobe = @Vztah_Prav_Osobe ," & _
        "Prijmeni_Oprav_Osoby = @Prijmeni_Oprav_Osoby ," & _
        "Prijmeni_Fyz_Osoby = @Prijmeni_Fyz_Osoby," & _
        "PSC = @PSC , " & _
        "Jmeno_Sest_Osoby = @Jmeno_Sest_Osoby ," & _
        "Prijmeni_Sest_Osoby = @Prijmeni_Sest_Osoby ," & _
        "Tel_Sest_Osoby = @Tel_Sest_Osoby ," & _
        "Stat = @Stat ," & _
        "Titul = @Titul , " & _
        "Typ_Dan_Subj  = @Typ_Dan_Subj ," & _
        "Ulice = @Ulice ," & _
        "Datum_Narozeni = @Datum_Narozeni ," & _
        "Cislo_Evid_Poradce = @Cislo_Evid_Poradce ," & _
        "ICO = @ICO ," & _
        "Jmeno_Pod_Osoby = @Jmeno_Pod_Osoby , " & _
        "Kod_Pod_Osoby = @Kod_Pod_Osoby, " & _
        "Jmeno_Prav_Osoby = @Jmeno_Prav_Osoby ," & _
        "Prijmeni_Pod_Osoby = @Prijmeni_Pod_Osoby ," & _
        "Typ_Pod_Osoby = @Typ_Pod_Osoby," & _
        "Jmeno_Prav_Osoby_Obchodni  = @Jmeno_Prav_Osoby_Obchodni," & _
        "Datum_Upravy = @Datum_Upravy, " & _
        "ID_Upravil = @ID_Upravil " & _
        "WHERE ID = " & Hod

        ' Trim turns these numeric control values into text. The Int parameter converts that text
        ' back when the command executes, so a non-numeric value fails only at that point.
        SQLInsert.Parameters.Add("@Mesic", SqlDbType.Int).Value = Trim(Mesic8.Value)
        SQLInsert.Parameters.Add("@Rok", SqlDbType.Int).Value = Trim(Rok9.Value)
        SQLInsert.Parameters.Add("@Ctvrtleti", SqlDbType.Int).Value = Trim(Ctvrtleti2.Value)
        SQLInsert.Parameters.Add("@Cislo_Jed_Vyzvy", SqlDbType.NChar).Value = Trim(Cislo_Jed_Vyzvy1.Text & "")
        ' Date.Parse throws if the control's value cannot be read as a date. Because these lines
        ' come before any length check, a bad date ends the method with an exception rather than a
        ' message.
        SQLInsert.Parameters.Add("@Datum_Vyhotoveni", SqlDbType.DateTime).Value = Trim(Date.Parse(Datum_Vyhotoveni3.Value))
        SQLInsert.Parameters.Add("@Datum_Nasledneho", SqlDbType.DateTime).Value = Trim(Date.Parse(Datum_Nasledneho4.Value))
        ' The document type and tax code are fixed for every save, whatever the form shows.
        SQLInsert.Parameters.Add("@Typ_Dokumentu", SqlDbType.Char).Value = Trim("KH1")
        SQLInsert.Parameters.Add("@Zkr_Dan_Ulohy", SqlDbType.Char).Value = Trim("DPH")
        SQLInsert.Parameters.Add("@Druh_Kont_Hlaseni", SqlDbType.Char).Value = Trim(Druh_Kont_Hlaseni7.Value)
        SQLInsert.Parameters.Add("@Odpoved_Na_Vyzvu", SqlDbType.Char).Value = Trim(Odpoved_Na_Vyzvu10.Value & "")
        SQLInsert.Parameters.Add("@Cislo_Orientacni", SqlDbType.Char).Value = Trim(Cislo_Orientacni13.Text & "")

        ' All spaces are removed before the value goes into the Int parameter, so "12 3" is sent
        ' as 123.
        SQLInsert.Parameters.Add("@Cislo_Popisne", SqlDbType.Int).Value = Trim(Replace(Cislo_Popisne14.Text, " ", ""))

        SQLInsert.Parameters.Add("@Uzemni_Pracoviste", SqlDbType.Int).Value = Trim(Uzemni_Pracoviste15.Value)

        ' Each check follows the same pattern: spaces are removed, the remaining length is
        ' compared with the field's limit, and on failure a message is shown and the method exits.
        ' Only the first failing field is reported. For example, "777 123 456" counts as 9
        ' characters, passes the 14 limit and is stored as "777123456".
        If Trim(Replace(Telefon16.Text, " ", "")).Length > 14 Then
            UI.MsgboxTranslated("Max délka pole pro uložení tel. čísla je 14 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Telefon", SqlDbType.Char).Value = Trim(Replace(Telefon16.Text, " ", ""))
        End If

        SQLInsert.Parameters.Add("@Cislo_Fin_Uradu", SqlDbType.Int).Value = Trim(Cislo_Fin_Uradu17.Value)

        If Trim(Replace(DIC18.Text, " ", "")).Length > 10 Then
            UI.MsgboxTranslated("Max délka pole pro uložení DIC je 10 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@DIC", SqlDbType.Char).Value = Trim(Replace(DIC18.Text, " ", ""))
        End If

        SQLInsert.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Trim(Email19.Text & "")

        ' The check ignores spaces, but the stored value keeps inner spaces, so "AB C12 34" passes
        ' the 7 limit yet is stored 9 characters long.
        If Trim(Replace(ID_Dat_Schranky20.Text, " ", "")).Length > 7 Then
            UI.MsgboxTranslated("Max délka pole pro uložení ID datové schránky je 7 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@ID_Dat_Schranky", SqlDbType.Char).Value = Trim(ID_Dat_Schranky20.Text & "")
        End If

        If Trim(Replace(Jmeno_Fyz_Osoby21.Text, " ", "")).Length > 20 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména fyzické osoby je 20 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Jmeno_Fyz_Osoby", SqlDbType.Char).Value = Trim(Jmeno_Fyz_Osoby21.Text & "")
        End If

        ' The city counts only non-space characters against its 48 limit, and the stored value
        ' keeps its spaces.
        If Trim(Replace(Mesto22.Text, " ", "")).Length > 48 Then
            UI.MsgboxTranslated("Max délka pole pro uložení města osoby je 48 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Mesto", SqlDbType.NVarChar).Value = Trim(Mesto22.Text)
        End If

        If Trim(Replace(Jmeno_Oprav_Osoby23.Text, " ", "")).Length > 20 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména fyzické osoby je 20 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Jmeno_Oprav_Osoby", SqlDbType.NVarChar).Value = Trim(Jmeno_Oprav_Osoby23.Text)
        End If

        If Trim(Replace(Vztah_Prav_Osobe24.Text, " ", "")).Length > 40 Then
            UI.MsgboxTranslated("Max délka pole pro uložení vztahu k právnické osobě je 40 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Vztah_Prav_Osobe", SqlDbType.NVarChar).Value = Trim(Vztah_Prav_Osobe24.Text)
        End If

        If Trim(Replace(Prijmeni_Oprav_Osoby25.Text, " ", "")).Length > 36 Then
            UI.MsgboxTranslated("Max délka pole pro uložení přijmení opravněné osoby je 36 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Prijmeni_Oprav_Osoby", SqlDbType.NVarChar).Value = Trim(Prijmeni_Oprav_Osoby25.Text)
        End If

        If Trim(Replace(Prijmeni_Fyz_Osoby26.Text, " ", "")).Length > 36 Then
            UI.MsgboxTranslated("Max délka pole pro uložení přijmení fyzické osoby je 36 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Prijmeni_Fyz_Osoby", SqlDbType.NVarChar).Value = Trim(Prijmeni_Fyz_Osoby26.Text)
        End If

        ' The postcode "110 00" counts as 5 characters against the limit of 10 and is stored as
        ' "110 00" with its space.
        If Trim(Replace(PSC27.Text, " ", "")).Length > 10 Then
            UI.MsgboxTranslated("Max délka pole pro uložení PSC je 10 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@PSC", SqlDbType.Char).Value = Trim(PSC27.Text)
        End If

        If Trim(Replace(Jmeno_Sest_Osoby28.Text, " ", "")).Length > 20 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména sestavující osoby je 20 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Jmeno_Sest_Osoby", SqlDbType.NVarChar).Value = Trim(Jmeno_Sest_Osoby28.Text)
        End If

        If Trim(Replace(Prijmeni_Sest_Osoby29.Text, " ", "")).Length > 36 Then
            UI.MsgboxTranslated("Max délka pole pro uložení příjmení sestavující osoby je 36 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Prijmeni_Sest_Osoby", SqlDbType.NVarChar).Value = Trim(Prijmeni_Sest_Osoby29.Text)
        End If

        If Trim(Replace(Tel_Sest_Osoby30.Text, " ", "")).Length > 14 Then
            UI.MsgboxTranslated("Max délka pole pro uložení tel. čísla sestavující osoby je 14 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Tel_Sest_Osoby", SqlDbType.Char).Value = Trim(Replace(Tel_Sest_Osoby30.Text, " ", ""))
        End If

        ' Unlike most fields, the state, title and street checks count inner spaces, because
        ' nothing is replaced before Length is taken.
        If Trim(Stat31.Text).Length > 25 Then
            UI.MsgboxTranslated("Max délka pole pro uložení státu je 25 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Stat", SqlDbType.VarChar).Value = Trim(Stat31.Text)
        End If

        If Trim(Titul32.Text).Length > 10 Then
            UI.MsgboxTranslated("Max délka pole pro uložení titulu je 10 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Titul", SqlDbType.Char).Value = Trim(Titul32.Text)
        End If

        ' Taxpayer type has no length check; its trimmed control value is passed as it stands.
        SQLInsert.Parameters.Add("@Typ_Dan_Subj", SqlDbType.Char).Value = Trim(Typ_Dan_Subj33.Value)

        If Trim(Ulice34.Text).Length > 38 Then
            UI.MsgboxTranslated("Max délka pole pro uložení ulice je 38 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Ulice", SqlDbType.NVarChar).Value = Trim(Ulice34.Text)
        End If

        ' Birth date is parsed here, after most checks have passed. An unreadable value throws at
        ' this point instead of showing a message.
        SQLInsert.Parameters.Add("@Datum_Narozeni", SqlDbType.DateTime).Value = Date.Parse(Trim(Datum_Narozeni35.Value))

        If Trim(Replace(Cislo_Evid_Poradce36.Text, " ", "")).Length > 36 Then
            UI.MsgboxTranslated("Max délka pole pro uložení evidenčního čísla poradce je 36 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            ' The stored advisor number has its spaces removed, the same as the text the check
            ' measured.
            SQLInsert.Parameters.Add("@Cislo_Evid_Poradce", SqlDbType.Char).Value = Trim(Replace(Cislo_Evid_Poradce36.Text, " ", "") & "")
        End If

        If Trim(Replace(ICO37.Text, " ", "")).Length > 10 Then
            UI.MsgboxTranslated("Max délka pole pro uložení ICO je 10 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@ICO", SqlDbType.Char).Value = Trim(Replace(ICO37.Text, " ", ""))
        End If

        If Trim(Replace(Jmeno_Pod_Osoby38.Text, " ", "")).Length > 20 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména podepisované osoby je 20 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            ' The name is stored with its inner spaces kept, though they are not counted for the
            ' limit.
            SQLInsert.Parameters.Add("@Jmeno_Pod_Osoby", SqlDbType.NVarChar).Value = Trim(Jmeno_Pod_Osoby38.Text)
        End If

        ' The signer code allows at most 2 characters once spaces are removed, and it is stored
        ' without spaces.
        If Trim(Replace(Kod_Pod_Osoby39.Text, " ", "")).Length > 2 Then
            UI.MsgboxTranslated("Max délka pole pro uložení kódu podepisované osoby jsou 2 znaky.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Kod_Pod_Osoby", SqlDbType.Char).Value = Trim(Replace(Kod_Pod_Osoby39.Text, " ", ""))
        End If

        ' The limit of 255 is counted after spaces are removed, but the value is stored with its
        ' inner spaces kept.
        If Trim(Replace(Jmeno_Prav_Osoby40.Text, " ", "")).Length > 255 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména právnické osoby jsou 255 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Jmeno_Prav_Osoby", SqlDbType.NVarChar).Value = Trim(Jmeno_Prav_Osoby40.Text)
        End If

        ' The signer's surname and the trading name count inner spaces toward their limits, the
        ' same as the state field.
        If Trim(Prijmeni_Pod_Osoby41.Text).Length > 36 Then
            UI.MsgboxTranslated("Max délka pole pro uložení příjmení právnické osoby jsou 36 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Prijmeni_Pod_Osoby", SqlDbType.NVarChar).Value = Trim(Prijmeni_Pod_Osoby41.Text)
        End If

        ' Signer type has no length check and is passed as the trimmed control value.
        SQLInsert.Parameters.Add("@Typ_Pod_Osoby", SqlDbType.Char).Value = Trim(Typ_Pod_Osoby42.Value)

        If Trim(Jmeno_Prav_Osoby_Obchodni43.Text).Length > 255 Then
            UI.MsgboxTranslated("Max délka pole pro uložení jména právnické osoby obchodní jsou 255 znaků.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            SQLInsert.Parameters.Add("@Jmeno_Prav_Osoby_Obchodni", SqlDbType.NVarChar).Value = Trim(Jmeno_Prav_Osoby_Obchodni43.Text)
        End If


        ' The modification time comes from the local clock when the save is made, not from the
        ' database server.
        SQLInsert.Parameters.Add("@Datum_Upravy", SqlDbType.DateTime).Value = Now
        ' The editing user is taken from the current connection's user ID, so a user must be
        ' logged in when this runs.
        SQLInsert.Parameters.Add("@ID_Upravil", SqlDbType.Int).Value = Core.CurrentConnection.mdCurrent.User.ID

        ' The returned row count is ignored, so if no row has the chosen ID nothing changes and no
        ' message is shown.
        SQLInsert.ExecuteNonQuery()


    End Sub

#End Region

End Class
