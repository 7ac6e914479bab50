' Searches partner contacts by a text, limits the hits to what the current user's role may see,
' and loads the chosen contact into the control's fields. Hledej runs a substring search and wraps
' it in a role-dependent filter. If exactly one hit has no branches, it uses that hit directly.
' Otherwise it opens a partner list to pick from. When the picked contact's approval level allows
' it, Hledej records it with AddSearchHistory and hands it to Nacist_Firmu. Nacist_Firmu resolves
' a branch to its headquarters, fills the shared fields iIDKontakt, iIDProvozovna, iIDPrijemce,
' iIDDoprava, iPlatceDPH and iFormaUhrady, reloads the dependent lists, and raises the change
' events.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.UI
Imports Ixleza.Controls

Partial Public Class ctlPartner
	Inherits UserControl

	''' <summary>
	''' Raised with the loaded headquarters ID, or with -1 when the control is cleared.
	''' </summary>
	Event eZmenaKontaktu As eZmenaKontaktuEventHandler          'Zmena kontaktu

    ''' <summary>
    ''' cFirma must not be Nothing, because its Length is read first; an empty text only shows a
    ''' message and returns.
    ''' </summary>
    Public Sub Hledej(cFirma As String)

        'pokud neni nic zadano
        If cFirma.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán hledaný text.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Starts at -1 so the check after DALSI ends the search when neither the query nor the
        ' picker yields a contact.
        Dim IDKontakt As Integer = -1
        Dim Cmd As New SqlCommand
        Dim DR As SqlDataReader = Nothing

		' The command uses the shared connection; reader and command are released in Finally on
		' every path, including Exit Try.
		Cmd.Connection = Core.NETCore.Database.Connection

        ' A contact matches when the text occurs anywhere in its display name, ZaraditJako, firm
        ' name or ICO. It is dropped when it is archived or when its headquarters (the self join
        ' on ID_Centraly) is archived. Contacts without a headquarters pass, because the left join
        ' gives NULL and isnull turns it into 0.
        Try
            'vyhledani firmy v databazi
            Cmd.CommandText = "SELECT " & _
                                    "    SYSTEM_Kontakty.ID " & _
                                    "FROM" & _
                                    "		SYSTEM_Kontakty " & _
                                    "           LEFT JOIN " & _
                                    "			v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                                    "           LEFT JOIN " & _
                                    "           SYSTEM_Kontakty Centrala ON Centrala.ID = SYSTEM_Kontakty.ID_Centraly " & _
                                    "WHERE " & _
                                    "     (v_KONTAKTY_Nazev.Nazev like '%' + @Firma + '%' or " & _
                                    "           SYSTEM_Kontakty.ZaraditJako like '%' + @Firma + '%' or " & _
                                    "           SYSTEM_Kontakty.NazevFirmy like '%' + @Firma + '%' or " & _
                                    "           v_KONTAKTY_Nazev.ICO like '%' + @Firma + '%' ) " & _
                                    "           AND isnull(SYSTEM_Kontakty.Archivace,0)=0 " & _
                                    "	        AND isnull(Centrala.Archivace, 0) = 0"
            ' The text goes in as a parameter, so characters such as % or _ typed by the user keep
            ' their LIKE meaning inside the pattern.
            Cmd.Parameters.AddWithValue("@Firma", cFirma)

            '--- Podminka mohu vidět sve provozovny - 50 

            Select Case Core.NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Provozovny)
                ' Each role option wraps the base query as derived table DTBL and keeps only
                ' certain IDs; an option not listed here leaves the query unwrapped, so all
                ' matches are returned. Here the kept IDs are contacts owned by the user plus the
                ' headquarters of branches the user owns.
                Case Core.NETCore.Users.User.RoleSectionOption.NeoverovatVlastni
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "

                ' Wrapped without a WHERE, so the result equals the unfiltered search.
                Case Core.NETCore.Users.User.RoleSectionOption.NeoverovatPrideleneStredisko
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL   "

                    '-- Podminka mohu videt kontakty sveho strediska 0
                Case Core.NETCore.Users.User.RoleSectionOption.OverovatVse
                    ' Uses the centre of the current session: contacts assigned to it, plus
                    ' headquarters of branches assigned to it.
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "

                    '--- Podminka mohu vidět kontakty stejneho strediska a pripojenych provozoven - 1
                Case Core.NETCore.Users.User.RoleSectionOption.OverovatVse_PripojenaStrediska
                    ' The centre set is the session centre plus its connected centres from
                    ' PROVOZOVNY_PripojeneStrediska. For example, session centre 5 with connected
                    ' centres 7 and 9 keeps contacts in 5, 7 or 9 and the headquarters of branches
                    ' in those centres.
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "

                    '--- Podminka mohu vidět kontakty sveho strediska 10
                Case Core.NETCore.Users.User.RoleSectionOption.OverovatVse_VlastniStredisko
                    ' Same as the session-centre filter, but the centre comes from the user's own
                    ' assignment, not from the session.
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") "

                    '--- Podminka mohu vidět kontakty stejneho strediska a pripojenych provozoven 11
                Case Core.NETCore.Users.User.RoleSectionOption.OverovatVse_VlastniPripojenaStrediska
                    ' Connected-centre variant built on the user's own centre instead of the
                    ' session centre.
                    Cmd.CommandText = "SELECT * FROM (" & Cmd.CommandText & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") ) "
            End Select

            DR = Cmd.ExecuteReader
            'Pokud je nalezen pouze jeden
            If DR.Read Then
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0.
                IDKontakt = CInt(Val(DR("ID") & ""))
                'Pokud je nalezen pouze jeden
                If DR.Read = False Then
                    'Bez existujicich provozoven na partnera netwrdime
                    If Core.NETCore.Partneri.Partner.MaProvozovny(CInt(IDKontakt)) = False Then
                        ' A single hit that has no branches skips the picker and goes straight to
                        ' the approval check with its own ID.
                        GoTo DALSI
                    End If
                    ' A single hit with branches still opens the picker with the same text,
                    ' searching firm names and branches among active cards. Its returned ID
                    ' replaces the hit, and a value of 0 or less ends the search at DALSI.
                    IDKontakt = PCLInterface_Partneri.GetNew().List(cFirma, Core.NETCore.Partneri.Enums.StavKarty.Aktivni, Core.NETCore.Partneri.Enums.PravniForma._None, Core.Enums.MetodaHledani.AllWords, Core.NETCore.Partneri.Enums.RozsahHledani.NazevFirmy + Core.NETCore.Partneri.Enums.RozsahHledani.Provozovna, True)
                Else
                    'Pokud jich je víc jako pri linkovani nadrizeneho strediska
                    IDKontakt = PCLInterface_Partneri.GetNew().List(cFirma, Core.NETCore.Partneri.Enums.StavKarty.Aktivni, Core.NETCore.Partneri.Enums.PravniForma._None, Core.Enums.MetodaHledani.AllWords, Core.NETCore.Partneri.Enums.RozsahHledani.NazevFirmy + Core.NETCore.Partneri.Enums.RozsahHledani.Provozovna, True)
                End If
            Else
                ' No row matched, so Exit Try jumps to Finally and nothing is loaded.
                Ixleza.Controls.UI.MsgboxTranslated("Nenalezen žádný partner.", MsgBoxStyle.Information, Nothing, "")
                Exit Try
            End If

DALSI:
            'Pokud není žádný partner nalezen nemá cenu pokračovat ve zobrazení
            If IDKontakt <= 0 Then Exit Try

            'Zobrazí se žádost o smajování nebo zobrazení varování?
            If Core.NETCore.Partneri.Partner.Approving(CInt(IDKontakt)) > CurrentConnection.mdCurrent.User.IDApproving Then
                ' The contact's approval level is above the user's, so only its name and a
                ' localized notice are shown. It is neither added to history nor loaded.
                MsgBox(TSaver.TranslateObject("V systému byl nalezen pouze kontakt: ") & Core.NETCore.Partneri.Partner.Nazev(CInt(IDKontakt)) & "." & vbCrLf & Translator.LocalizedString(889), MsgBoxStyle.Information)
            Else
                'Ulozeni do historie hledaji
                AddSearchHistory(CInt(IDKontakt))
                'Jinak načti vyhledanou firmu
                Nacist_Firmu(IDKontakt)
            End If

        Catch ex As Exception
            ' Errors go to the shared handler with this method's info; Finally still closes the
            ' reader and the command.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(DR, Cmd)
        End Try


    End Sub

    ''' <summary>
    ''' Ulozi do historie vyhledanou firmu.
    ''' </summary>
    Public Sub AddSearchHistory(ByVal IDPArtner As Integer)
        ' Pairs Count + 1 with the partner ID, and the index then equals the new count. For
        ' example, with 3 entries the new one gets 4 and the index becomes 4.
        PartnerHistory.Add(PartnerHistory.Count + 1, IDPArtner)
        PartnerHistoryIndex = PartnerHistory.Count
    End Sub

    ''' <summary>
    ''' Nahraje detail firmy, které je poskytnuto jako jeden z parametrů
    ''' </summary>      
    Public Sub Nacist_Firmu(ByVal IDKontakt As Integer)

        ' Stays False while fields are being filled, so code checking Loaded can ignore the
        ' intermediate changes.
        Loaded = False

        Try

            ' Any ID below 1 clears the control. Payment resets to cash, the dependent lists
            ' reload with -1, and both events report -1.
            If IDKontakt < 1 Then
                TxtNazev.Text = ""
                TxtAdresa.Text = ""
                TxtMesto.Text = ""
                TxtPSC.Text = ""
                TxtICO.Text = ""
                TxtDic.Text = ""
                LblZkratka.Text = ""
                LblStat.Text = ""
                LblStat.Tag = ""
                iPlatceDPH = False
                iFormaUhrady = Core.NETCore.Payments.Enums.PaymentTypes.Hotove
                LblCenovaHladina.Text = ""
                LblFormaUhrady.Text = ""
                LblLokace.Text = ""
                LblStat.Text = ""
                LblMena.Text = ""
                LblStat.ForeColor = Color.Black
                LblLokace.ForeColor = Color.Black
                LblMena.ForeColor = Color.Black
                LblLokace.Appearance.Image = Nothing

                'Nulovani aktualniho ID kontaktu
                iIDKontakt = -1

                ' -1 for contact, branch and recipient makes the dependent lists load empty.
                Nacist_Provozovny(-1, -1, -1)
                Nacist_Dopravy(iFormaUhrady, -1)
                Nacist_Ucty(-1)
                Nacist_RegCisla(-1)

                SetTlacitka()

                'Vyvolání události změny kontaktu
                RaiseEvent eZmenaKontaktu(-1)
                'Vyvovlani udalosti SPZ
                RaiseEvent eZmenaSPZ(-1)
                Exit Sub
            End If


            Dim CMD As SqlCommand
            Dim DR As SqlDataReader

            'Získání sídla kontaktu
            If Core.NETCore.Partneri.Partner.JeProvozovna(IDKontakt) = False Then
                ' For a headquarters, the contact is its own seat with no branch; recipient and
                ' transport service are resolved as of the current time.
                iIDKontakt = IDKontakt
                iIDProvozovna = -1
                iIDPrijemce = Core.NETCore.Partneri.Partner.IDPrijemce(iIDKontakt, Now)
                iIDDoprava = Core.NETCore.Partneri.Partner.IDDopravniSluzba(iIDKontakt, Now)
                CMD = New SqlCommand("SELECT * from SYSTEM_Kontakty with (nolock) where ID=" & iIDKontakt, Core.NETCore.Database.Connection)
                DR = CMD.ExecuteReader
                If DR.Read Then
                    ' Appending "" turns a DBNull column into an empty string before Trim.
                    TxtAdresa.Text = Trim(DR("Ulice") & "")
                    TxtMesto.Text = Trim(DR("Mesto") & "")
                    TxtPSC.Text = Trim(DR("PSC") & "")
                    TxtICO.Text = Trim(DR("ICO") & "")
                    TxtDic.Text = Trim(DR("DIC") & "")
                    LblZkratka.Text = Trim(DR("ZaraditJako") & "")
                End If
                Core.NETCore.Database.Close(DR, CMD)
            Else
                ' For a branch, iIDKontakt becomes its headquarters while branch and recipient are
                ' the given ID. For example, branch 120 under headquarters 45 shows the address of
                ' 120, but the name, VAT flag, payment and region of 45.
                iIDKontakt = Core.NETCore.Partneri.Partner.IDSidla(IDKontakt)
                iIDProvozovna = IDKontakt
                iIDPrijemce = IDKontakt
                iIDDoprava = Core.NETCore.Partneri.Partner.IDDopravniSluzba(iIDProvozovna, Now)
                'Načtení adresy provozovny (pokud je to provozovna)
                CMD = New SqlCommand("SELECT * from SYSTEM_Kontakty where ID=" & iIDProvozovna, Core.NETCore.Database.Connection)
                DR = CMD.ExecuteReader
                If DR.Read Then
                    TxtAdresa.Text = Trim(DR("Ulice") & "")
                    TxtMesto.Text = Trim(DR("Mesto") & "")
                    TxtPSC.Text = Trim(DR("PSC") & "")
                    TxtICO.Text = Trim(DR("ICO") & "")
                    TxtDic.Text = Trim(DR("DIC") & "")
                    LblZkratka.Text = Trim(DR("ZaraditJako") & "")
                End If
                Core.NETCore.Database.Close(DR, CMD)
            End If


            'Nacteni provozoven, pokud kontakt nema provozovny, je nacten pro sidlo
            Nacist_Provozovny(iIDKontakt, iIDProvozovna, iIDPrijemce)

            'Načtení dopravních slůžeb daného kontaktu
            Nacist_Dopravy(Core.NETCore.Partneri.Partner.PaymentType(iIDKontakt), iIDDoprava)

            'Nacteni bankovnich uctu
            Nacist_Ucty(iIDKontakt)

            'Načtení regionálních čísel
            Nacist_RegCisla(iIDKontakt)

            TxtNazev.Text = Core.NETCore.Partneri.Partner.Nazev(iIDKontakt)

            If Core.NETCore.Partneri.Partner.PlatceDPH(iIDKontakt) = True Then
                iPlatceDPH = True
            Else
                iPlatceDPH = False
            End If

            ' Kept for later use; it is also the value shown in LblFormaUhrady.
            iFormaUhrady = Core.NETCore.Partneri.Partner.PaymentType(iIDKontakt)

            LblCenovaHladina.Text = Core.NETCore.PriceLevels.PriceLevel.Name(Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt))
            LblFormaUhrady.Text = Core.NETCore.Payments.Payment.PaymentTypeName(iFormaUhrady)
            LblLokace.Text = Core.NETCore.Partneri.Partner.Region(iIDKontakt).RegionName
            LblStat.Text = Core.NETCore.Partneri.Partner.Country(iIDKontakt).CountryName
            LblMena.Text = Core.NETCore.Partneri.Partner.Currency(iIDKontakt).Zkratka

            ' Only contacts in the Czech region get black labels and a cleared region image; any
            ' other region turns the country, region and currency labels crimson.
            If Core.NETCore.Partneri.Partner.Region(CInt(iIDKontakt)).IDRegion = Core.NETCore.WorldRegions.Region.Regions.CeskaRepublika Then
                LblStat.ForeColor = Color.Black
                LblLokace.ForeColor = Color.Black
                LblMena.ForeColor = Color.Black
                LblLokace.Appearance.Image = Nothing
            Else
                LblStat.ForeColor = Color.Crimson
                LblLokace.ForeColor = Color.Crimson
                LblMena.ForeColor = Color.Crimson
            End If

            'Vyvolání události změny kontaktu
            RaiseEvent eZmenaKontaktu(iIDKontakt)
            'Vyvovlani udalosti SPZ
            RaiseEvent eZmenaSPZ(-1)

            'nastaveni vystrahy
            ShowVystrahy()

            ' Buttons are set last, after all contact fields hold the new values.
            SetTlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Reached after a full load or after a caught error.
        Loaded = True
    End Sub


End Class
