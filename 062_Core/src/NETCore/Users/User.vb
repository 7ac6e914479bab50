Namespace NETCore.Users
''' <summary>
''' Uzivatel systemu: jeho stredisko a sklad a zaznam prihlaseni (relace) v _Sysevents_Users.
''' </summary>
Public Class User

#Region "Jmeno"
    ''' <summary>
    ''' Jmeno osoby (prijmeni a jmeno, v_UZIVATELE_Seznam.Uzivatel); NotFound, kdyz osoba neni
    ''' (i pro NULL, napr. neodeslane hlaseni Intrastat 028).
    ''' </summary>
    Public Shared Function JmenoUzivatele(ByVal IDUser As Object, Optional ByVal NotFound As String = "") As String
        If IsDBNull(IDUser) Then Return NotFound
        Dim v As Object = Database.Scalar("SELECT Uzivatel FROM v_UZIVATELE_Seznam WHERE ID=@ID", "@ID", CInt(IDUser))
        If v Is Nothing OrElse IsDBNull(v) Then Return NotFound
        Return CStr(v)
    End Function
#End Region

#Region "Stredisko a sklad"
    ''' <summary>
    ''' Stredisko uzivatele (UZIVATELE.set_ID_Stredisko); -1, kdyz neni nastaveno.
    ''' </summary>
    Public Shared Function IDStredisko(ByVal IDUser As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(set_ID_Stredisko,-1) FROM UZIVATELE with (nolock) WHERE ID=@ID", "@ID", IDUser)
    End Function

    ''' <summary>
    ''' Sklad uzivatele: prvni sklad prirazeny jeho stredisku (PROVOZOVNY_Strediska_Sklady);
    ''' -1, kdyz zadny neni.
    ''' </summary>
    Public Shared Function IDSklad(ByVal IDUser As Integer) As Integer
        Dim Stredisko As Integer = IDStredisko(IDUser)
        Return Database.ScalarID("SELECT min(ID_Sklad) FROM PROVOZOVNY_Strediska_Sklady with (nolock) WHERE ID_Stredisko=@ID_Stredisko", "@ID_Stredisko", Stredisko)
    End Function
#End Region

#Region "Prihlaseni"
    ''' <summary>
    ''' ID zaznamu prihlaseni teto relace v _Sysevents_Users; -1, dokud neni zapsan.
    ''' </summary>
    Private Shared iIDLogin As Integer = -1

    ''' <summary>
    ''' Zapise prihlaseni aktualniho uzivatele (CurrentConnection.mdCurrent.User) za tuto stanici
    ''' do _Sysevents_Users. Z techto zaznamu se pocitaji prihlaseni uzivatele (Licencing.UI).
    ''' </summary>
    Public Shared Sub SaveLogIn()
        If iIDLogin > 0 Then SaveLogOut()
        iIDLogin = CInt(Database.Scalar("INSERT INTO _Sysevents_Users (ID_Uzivatel, AppType, State, Datum, Stanice) VALUES (@ID_Uzivatel, @AppType, 1, getdate(), @Stanice); SELECT SCOPE_IDENTITY()", "@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID, "@AppType", CInt(Licencing.UI.AppType.AP_IXLEZA), "@Stanice", Environment.MachineName))
    End Sub

    ''' <summary>
    ''' Smaze zaznam prihlaseni teto relace. Bez zapsaneho prihlaseni nedela nic.
    ''' </summary>
    Public Shared Sub SaveLogOut()
        If iIDLogin <= 0 Then Exit Sub
        Database.Execute("DELETE FROM _Sysevents_Users WHERE ID=@ID", "@ID", iIDLogin)
        iIDLogin = -1
    End Sub
#End Region

#Region "Karta uzivatele"
    Public Enum StavyKartyUzivatele
        Neaktivni = 0
        Archivovan = Neaktivni
        Aktivni = 1
    End Enum

    ''' <summary>Stav karty uzivatele; u archivovane kdo a kdy ji archivoval.</summary>
    Public Structure StavKartyUzivatele
        Public Stav As StavyKartyUzivatele
        Public IDArchivoval As Integer
        Public DatumArchivace As String
    End Structure

    ''' <summary>True, kdyz osoba ID je uzivatelem systemu (UZIVATELE.Je_Uzivatel).</summary>
    Public Shared Function JeUzivatel(ByVal ID As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(Je_Uzivatel,0) FROM UZIVATELE WHERE ID=@ID", "@ID", ID) & "") = 1
    End Function

    ''' <summary>Aktivni karta uzivatele ma Je_Uzivatel_Aktivni = 1 a neni archivovana (Archivace).</summary>
    Public Shared Function StavKarty(ByVal ID As Integer) As StavKartyUzivatele
        Dim Result As New StavKartyUzivatele With {.Stav = StavyKartyUzivatele.Neaktivni, .IDArchivoval = -1, .DatumArchivace = ""}
        Dim cm As New SqlCommand("SELECT Je_Uzivatel_Aktivni, Archivace, Uziv_ArchivovalID, Uziv_DatumArchivace FROM UZIVATELE WHERE ID=@ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            If dr.Read Then
                If Val(dr("Je_Uzivatel_Aktivni") & "") = 1 AndAlso Val(dr("Archivace") & "") <> 1 Then Result.Stav = StavyKartyUzivatele.Aktivni
                Result.IDArchivoval = CInt(Val(dr("Uziv_ArchivovalID") & ""))
                Result.DatumArchivace = dr("Uziv_DatumArchivace") & ""
            End If
        Finally
            Database.Close(dr, cm)
        End Try
        Return Result
    End Function

    ''' <summary>Archivuje kartu uzivatele: uzivatel se uz neprihlasi.</summary>
    Public Shared Sub Archivovat(ByVal ID As Integer, ByVal Duvod As String)
        Database.Execute("UPDATE UZIVATELE SET Je_Uzivatel_Aktivni=0, Archivace=1, Uziv_ArchivovalID=@Kdo, Uziv_DatumArchivace=getdate() WHERE ID=@ID", "@Kdo", CurrentConnection.mdCurrent.User.ID, "@ID", ID)
    End Sub

    Public Shared Sub Aktivovat(ByVal ID As Integer)
        Database.Execute("UPDATE UZIVATELE SET Je_Uzivatel_Aktivni=1, Archivace=0, Uziv_ArchivovalID=NULL, Uziv_DatumArchivace=NULL WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>
    ''' Udela z osoby ID uzivatele systemu: zepta se na prihlasovaci jmeno a heslo a zalozi jeho
    ''' ucet (UZIVATELE_Ucty). Vraci ID osoby, -1 pri zruseni.
    ''' </summary>
    Public Shared Function Add(ByVal ID As Integer) As Integer
        Dim Login As String = "", Heslo As String = ""
        If Not UcetDialog(Login, Heslo) Then Return -1
        Dim cm As New SqlCommand("INSERT INTO UZIVATELE_Ucty (ID_Uzivatel, Login, Heslo, Je_Supervisor) VALUES (@ID, @Login, @Heslo, 0); " &
                                 "UPDATE UZIVATELE SET Je_Uzivatel=1, Je_Uzivatel_Aktivni=1, Archivace=0 WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Login", Login)
            cm.Parameters.AddWithValue("@Heslo", Heslo)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Return ID
    End Function

    ''' <summary>Zmeni prihlasovaci jmeno a heslo uctu uzivatele ID.</summary>
    Public Shared Sub Edit(ByVal ID As Integer)
        Dim Login As String = "", Heslo As String = ""
        Dim cm As New SqlCommand("SELECT Login, Heslo FROM UZIVATELE_Ucty WHERE ID_Uzivatel=@ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            If dr.Read Then Login = dr("Login") & "" : Heslo = dr("Heslo") & ""
        Finally
            Database.Close(dr, cm)
        End Try
        If Not UcetDialog(Login, Heslo) Then Exit Sub
        cm = New SqlCommand("UPDATE UZIVATELE_Ucty SET Login=@Login, Heslo=@Heslo WHERE ID_Uzivatel=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Login", Login)
            cm.Parameters.AddWithValue("@Heslo", Heslo)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    Private Shared Function UcetDialog(ByRef Login As String, ByRef Heslo As String) As Boolean
        Using f As New Form, tLogin As New TextBox, tHeslo As New TextBox, ok As New Button, storno As New Button
            f.Text = "Karta uživatele" : f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen : f.ClientSize = New Size(260, 100)
            f.MinimizeBox = False : f.MaximizeBox = False
            tLogin.Text = Login : tLogin.SetBounds(10, 10, 240, 20)
            tHeslo.Text = Heslo : tHeslo.UseSystemPasswordChar = True : tHeslo.SetBounds(10, 40, 240, 20)
            ok.Text = "OK" : ok.DialogResult = DialogResult.OK : ok.SetBounds(90, 70, 75, 23)
            storno.Text = "Storno" : storno.DialogResult = DialogResult.Cancel : storno.SetBounds(175, 70, 75, 23)
            f.Controls.AddRange(New Control() {tLogin, tHeslo, ok, storno})
            f.AcceptButton = ok : f.CancelButton = storno
            If f.ShowDialog <> DialogResult.OK OrElse Trim(tLogin.Text) = "" Then Return False
            Login = Trim(tLogin.Text) : Heslo = tHeslo.Text
        End Using
        Return True
    End Function
#End Region

#Region "Role"
    ''' <summary>Sekce, pro ktere role urcuje, ktere zaznamy uzivatel vidi.</summary>
    Public Enum RoleSectionFilter
        Prevody_mezi_sklady = 1
        ' Sekce a volby, jak je jmenuje cast Partneri (046).
        CRM_KonktaktyJednani = 2
        Coll_Companies = 3
        FilterBonusPoints = 4
        Kontakty = 5
        Partneri = 6
        Provozovny = 7
        ktCRM = 8
        Licence = 9
        PrehledZavazky = 10
        PrehledPohledavky = 11
        ''' <summary>Doklady (zapocty ...).</summary>
        Doklady = 12
        Factoring = 13
        ''' <summary>Interni doklady (021).</summary>
        Doklad_InternDoklad = 12
        ''' <summary>Evidence smluv (048).</summary>
        Smlouvy = 14
        ''' <summary>Seznam poptavek zakazniku (cast Poptavky).</summary>
        SEZNAM_POPTAVEK_ODBERATELU = 12
        ''' <summary>Balíky pohledávek (cast Pohledavky) se ridi sekci kartoteky skladu.</summary>
        KartotekaSkladu = 13
        ''' <summary>Seznam obchodnich pripadu (051).</summary>
        ObchodniPripady = 12
        ' Sekce casti Reklamace (027).
        Reklamace = 12
        Vratky_List = 13
        ''' <summary>Vydane doklady (052 ctlDoklady) a vydejky (052 ctlVydejky).</summary>
        Dobropisy = 16
        SKL_Vydejky = 15
        ' Sekce statistik (041).
        CRM = ktCRM
        Partner = Partneri
        PartnersDoklady = Doklady
        sklad = KartotekaSkladu
        OrderProdukty = 17
        Statistiky = 18
        Nakup = 19
        ''' <summary>Objednavky u dodavatelu (053).</summary>
        Objednavky = 17
        ''' <summary>Prijate doklady a prijate dodaci listy (009).</summary>
        DokladyPrijate = 90
        DodaciList = 91
    End Enum

    ''' <summary>Co role v sekci dovoluje (UZIVATELE_Role_Sekce.ID_Volba).</summary>
    Public Enum RoleSectionOption
        Plny_pristup = 0
        Omezene_jen_sklady = 1
        Omezene_jen_vlastni = 2
        Omezeni_vlastni_nebo_sklad = 3
        Zakazano = 4
        ' Volby, jak je jmenuje cast Partneri (046): vse = plny pristup, ostatni za volbami vyse.
        AccessAll = Plny_pristup
        AccessToEverything = Plny_pristup
        Administrator = Plny_pristup
        DataCentrala = Plny_pristup
        NeoverovatPrideleneStredisko = Plny_pristup
        OverovatVse = Plny_pristup
        VidiVse = Plny_pristup
        Vse = Plny_pristup
        AccesOwnerOffice = 5
        AccessDepartment = 6
        AccessDepartmentAndSubordinated = 7
        AccessDepartmentOwned = 8
        AccessDepartmentOwnedAndSubordinated = 9
        AccessMyStore = 10
        AccessMyStoreAndSubstores = 11
        AccessOwnOnly = 12
        AccessStoreAndSubstoresInStore = 13
        DataStrediska = 14
        DataStrediskaSPripojenymi = 15
        DataVLastnich = 16
        DenySection = Zakazano
        IDRegionu = 18
        IDStredisko = 19
        IDStrediskoAcPripojena = 20
        IDStrediskoCentra = 21
        IDStrediskoCentraAcPripojena = 22
        Oboreni = 23
        OverovatVse_PripojenaStrediska = 24
        OverovatVse_VlastniPripojenaStrediska = 25
        OverovatVse_VlastniStredisko = 26
        OwnAndConnectedStore = 27
        OwnCustomers = 28
        OwnStore = 29
        PrihlaseneStredisko_ExtUser = 30
        PrihlaseneStredisko_VsechnyVidi = 31
        PSStoreAndConnectedStore = 32
        PSStoreAndConnectedStore_2 = 33
        Stredisko_ExtUser = 34
        Stredisko_VsechnyVidi = 35
        UzivateleStrediska = 36
        UzivateleStrediskaSPripojenymi = 37
        StrediskoSkupinaOwned = 38
        StrediskoSkupina = 39
        SameUser = 40
        SameStredisko = 41
        OwnStredisko = 42
        ''' <summary>Jen vlastni kontakty a centraly vlastnich provozoven (ctlPartner: volba 50).</summary>
        NeoverovatVlastni = 50
        Admin = Plny_pristup
        ''' <summary>Prehledy zavazku a pohledavek: ridici vidi vse; oblastni reditel doklady svych
        ''' partneru; vedouci strediska, spravce stredisek, poverena provozovna a pripojena strediska
        ''' doklady svych stredisek. Nic (a ostatni volby) se ridi nastavenim vsech stredisek.</summary>
        Nic = -1
        Ridici = 43
        OblastniReditel = 44
        VedouciStrediska = 45
        OvlastniSpravceStredisek = 46
        PverenaProvozovna = 47
        PripojenaStrediska = 48
        ''' <summary>Doklady: vlastni doklady, doklady vlastnich kontaktu, strediska relace (s
        ''' pripojenymi) nebo strediska uzivatele (s pripojenymi).</summary>
        VlastniDoklady = 49
        VlastniKontakty = 50
        VlastniStredisko = 51
        VlastniStrediskoAPripojene = 52
        VlastniStrediskoUzivatele = 53
        VlastniStrediskoUzivateleAPripojene = 54
        ' Tytez volby, jak je jmenuje factoring (037).
        oprTydenAktualni = VlastniDoklady
        oprProvozovnyZakazniky = VlastniKontakty
        oprStredisko = VlastniStredisko
        oprStrediskoPripojene = VlastniStrediskoAPripojene
        oprMesicAktualni = VlastniStrediskoUzivatele
        oprMesicStrediskoPripojene = VlastniStrediskoUzivateleAPripojene
        ''' <summary>Interni doklady (021): vse; doklady vlastnich partneru; strediska sezeni (s pripojenymi);
        ''' strediska uzivatele (s pripojenymi).</summary>
        Internal_All = Plny_pristup
        Internal_All_PartneriMini = 49
        Internal_My = 50
        Internal_My_Partneri = 51
        Internal_Owner_All = 52
        Internal_Owner_My_Partneri = 53
        ''' <summary>Smlouvy (048): vsechny; smlouvy vlastnich partneru; smlouvy strediska relace,
        ''' i s pripojenymi strediskami; totez pro stredisko z karty uzivatele.</summary>
        VsechnyZaznamy = Plny_pristup
        VlastniSamostatnePriliezitosti = 49
        VlastniStrediskoPouzeZaznamyKtereVlastnim = 50
        VlastniStrediskoObsah = 51
        VlastniStrediskoPouzeZaznamyKtereVlastnim_CiselnikUzivatelu = 52
        VlastniStrediskoObsah_CiselnikUzivatelu = 53
        ''' <summary>Seznam poptavek zakazniku (cast Poptavky): partneri, jejichz je uzivatel vlastnikem;
        ''' stredisko relace; stredisko relace s pripojenymi; stredisko uzivatele; stredisko uzivatele
        ''' s pripojenymi.</summary>
        pouze_jen_vlastni_pobocky = DataVLastnich
        pouze_svoje_stredisko = DataStrediska
        pouze_svoje_stredisko_s_dceriny = DataStrediskaSPripojenymi
        Bez_jakhokoliv_omezeni_jako_Pouze_jen_vlastni_pobocky = 49
        Bez_jakhokoliv_omezeni_jako_Pouze_svoje_stredisko_s_dceriny = 50
        ''' <summary>Baliky pohledavek jen partneru, jejichz je uzivatel vlastnikem.</summary>
        ZobrazitPouzeOdpovedne = 51
        ''' <summary>Obchodni pripady: jen pripady partneru (a jejich provozoven), jejichz vlastnikem je uzivatel.</summary>
        SledovatUzivateleRoleZastupyObohchPripady = 49
        ' Volby sekci Reklamace a Zpetne listy (027).
        NoFilter = Plny_pristup
        NoStredisko = 49
        MojeStredisko = 50
        MojeStrediskoPodrizenePripojene = 51
        VeSkupineMojeStredisko = 52
        VeSkupineMojeStrediskoPodrizenePripojene = 53
        MojePartnery = 54
        Vlastnik_Odberatel = 55
        OwnProvoz = 56
        OwnProvoz_Pripojene = 57
        OwnStreidsko = 58
        OwnStredisko_Pripojene = 59
        ' Tytez volby, jak je jmenuji vydane doklady (052 ctlDoklady).
        VsechnaStrediska = Plny_pristup
        VlastniPartneri = VlastniKontakty
        AktualniStredisko = VlastniStredisko
        AktualniStrediskoSPripojenymi = VlastniStrediskoAPripojene
        StrediskoUzivatele = VlastniStrediskoUzivatele
        StrediskoUzivateleSPripojenymi = VlastniStrediskoUzivateleAPripojene
        ' Volby vydejek (052 ctlVydejky): vse, jen sklad relace, jen vlastni odberatele, vlastni
        ' odberatele skladu relace, nic (jen sklad relace).
        AllAll = Plny_pristup
        AllThisSklad = Omezene_jen_sklady
        AllMyClients = Omezene_jen_vlastni
        AllMyClientsThisSklad = Omezeni_vlastni_nebo_sklad
        No = Zakazano
        ''' <summary>Objednavky (053): vse, vlastni kontakty, stredisko relace s pripojenymi, stredisko
        ''' uzivatele (s pripojenymi).</summary>
        All = Plny_pristup
        MojiKontaktni_Partneri = VlastniKontakty
        MojeStrediskoAPripojene = VlastniStrediskoAPripojene
        MojeStredisko_IdentifikacniCisla = VlastniStrediskoUzivatele
        MojeStrediskoAPripojene_IdentifikacniCisla = VlastniStrediskoUzivateleAPripojene
        ' Volby dokladu, jak je jmenuji seznamy prijatych dokladu (009): vse; doklady vlastnich
        ' kontaktu; stredisko relace (s pripojenymi); stredisko uzivatele (s pripojenymi).
        Jedoucovlastnik = VlastniDoklady
        Dodavatel = VlastniKontakty
        VlastníStředisko = VlastniStredisko
        VlastníNadřízenéSložkyPříslušnéBuněčnéInformace = VlastniStrediskoAPripojene
        PřirazenéKontaktní = VlastniStrediskoUzivatele
        JejichNadřízeneŽivnostníkyBuňkyInformace = VlastniStrediskoUzivateleAPripojene
        ' Tytez volby, jak je jmenuje seznam prijatych dokladu (009 Seznam_Doklady).
        AllOwnUserID = VlastniKontakty
        OwnALL = VlastniStredisko
        OwnALLpripojene = VlastniStrediskoAPripojene
        AllOwnstredisko = VlastniStrediskoUzivatele
        AllPripojenestrediska = VlastniStrediskoUzivateleAPripojene
        ' Tytez volby, jak je jmenuje seznam dodacich listu (009 Seznam_Doklady_DodaciListy).
        ZobrazitZaloveSVsemiProvozovnami = Plny_pristup
        ZobrazitSoucinostProvozoven = VlastniKontakty
        ZobrazitProvozovnu = VlastniStredisko
        ZobrazitPripojenaStrediska = VlastniStrediskoAPripojene
        ZobrazitProvozovnuRoleUzivatele = VlastniStrediskoUzivatele
        ZobrazitPripojenaStrediskaRoleUzivatele = VlastniStrediskoUzivateleAPripojene
    End Enum

    ''' <summary>Co role uzivatele skryva v cenach (UZIVATELE_Role).</summary>
    Public Structure RolePriceViewConfig
        Public HideSupplier As Boolean
        Public HideBuyPrice As Boolean
        ''' <summary>Kterou nakupni cenu role ukazuje (UZIVATELE_Role.PriceViewType); bez role primou.</summary>
        Public ViewType As RolePriceOption
        ''' <summary>Prirazka v procentech k ukazovane nakupni cene (UZIVATELE_Role.PriceViewPercentAdd).</summary>
        Public PercentAdd As Double
    End Structure

    ''' <summary>Nakupni cena, kterou role ukazuje: prima (posledni nakupni), referencni, nebo kazda s prirazkou.</summary>
    Public Enum RolePriceOption
        Direct = 1
        Reference = 2
        DirectAddition = 3
        ReferenceAdditon = 4
        LastPurchace = Direct
        LastPurchaceAdd = DirectAddition
        ReferenceAdd = ReferenceAdditon
    End Enum

    ''' <summary>Role uzivatele (UZIVATELE.ID_Role); -1, kdyz nema zadnou.</summary>
    Public Shared Function IDRole(ByVal IDUser As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_Role,-1) FROM UZIVATELE WHERE ID=@ID", "@ID", IDUser)
    End Function

    ''' <summary>Volba role uzivatele v sekci (UZIVATELE_Role_Sekce); bez zaznamu plny pristup.</summary>
    Public Shared Function RoleOption(ByVal IDUser As Integer, ByVal Sekce As RoleSectionFilter) As RoleSectionOption
        Dim v As Object = Database.Scalar("SELECT ID_Volba FROM UZIVATELE_Role_Sekce WHERE ID_Role=@Role AND ID_Sekce=@Sekce", "@Role", IDRole(IDUser), "@Sekce", CInt(Sekce))
        If v Is Nothing OrElse IsDBNull(v) Then Return RoleSectionOption.Plny_pristup
        Return CType(CInt(v), RoleSectionOption)
    End Function

    ''' <summary>
    ''' Omezeni seznamu podle role prihlaseneho uzivatele v sekci Sekce, jako JOIN za ostatni
    ''' JOINy dotazu: vlastni zaznamy (SloupecVlastnik = uzivatel) nebo zaznamy strediska relace
    ''' (SloupecStredisko). S plnym pristupem, bez role nebo s Pouzit = False prazdny text.
    ''' </summary>
    Public Shared Function SQL_ByUserRoleFilter(ByVal Pouzit As Boolean, ByVal Sekce As RoleSectionFilter, ByVal SloupecVlastnik As String, ByVal SloupecUzivatel As String, ByVal SloupecStredisko As String, ByVal SloupecSklad As String) As String
        If Not Pouzit Then Return ""
        Dim IDUser As Integer = CurrentConnection.mdCurrent.User.ID
        If IDRole(IDUser) < 1 Then Return ""
        Select Case RoleOption(IDUser, Sekce)
            Case RoleSectionOption.Omezene_jen_vlastni, RoleSectionOption.MojePartnery, RoleSectionOption.Vlastnik_Odberatel, RoleSectionOption.AccessOwnOnly
                If SloupecVlastnik = "" Then Return ""
                Return " INNER JOIN UZIVATELE RoleFilterVlastnik ON RoleFilterVlastnik.ID = " & SloupecVlastnik & " AND RoleFilterVlastnik.ID = " & IDUser & " "
            Case RoleSectionOption.MojeStredisko, RoleSectionOption.OwnStreidsko, RoleSectionOption.OwnProvoz, RoleSectionOption.Omezene_jen_sklady
                If SloupecStredisko = "" Then Return ""
                Return " INNER JOIN PROVOZOVNY_CIS_Strediska RoleFilterStredisko ON RoleFilterStredisko.ID = " & SloupecStredisko & " AND RoleFilterStredisko.ID = " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " "
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>Vidi uzivatel jen informace svych partneru (UZIVATELE_Role.ViewOwnPartnerInformations); bez role ne.</summary>
    Public Shared Function ViewOwnPartnerInformations(ByVal IDUser As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(R.ViewOwnPartnerInformations,0) FROM UZIVATELE_Role R INNER JOIN UZIVATELE U ON U.ID_Role=R.ID WHERE U.ID=@ID", "@ID", IDUser) & "") <> 0
    End Function

    ''' <summary>Co role uzivatele skryva v cenach; bez role nic.</summary>
    Public Shared Function RolePriceView(ByVal IDUser As Integer) As RolePriceViewConfig
        Dim r As New RolePriceViewConfig
        r.ViewType = RolePriceOption.Direct
        Dim cm As New SqlCommand("SELECT R.HideSupplier, R.HideBuyPrice, R.PriceViewType, R.PriceViewPercentAdd FROM UZIVATELE_Role R INNER JOIN UZIVATELE U ON U.ID_Role=R.ID WHERE U.ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDUser)
            rd = cm.ExecuteReader
            If rd.Read Then
                r.HideSupplier = Val(rd("HideSupplier") & "") <> 0
                r.HideBuyPrice = Val(rd("HideBuyPrice") & "") <> 0
                If Val(rd("PriceViewType") & "") > 0 Then r.ViewType = CType(CInt(Val(rd("PriceViewType") & "")), RolePriceOption)
                r.PercentAdd = Database.cSysnum(rd("PriceViewPercentAdd") & "")
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    ''' <summary>True, kdyz prihlaseny uzivatel vidi vsechna strediska (UZIVATELE.set_VsechnaStrediska=1).</summary>
    Public Shared ReadOnly Property ZobrazitVsechnaStrediska As Boolean
        Get
            Return CInt(Database.Scalar("SELECT count(*) FROM UZIVATELE WHERE ID=@ID AND isnull(set_VsechnaStrediska,0)=1", "@ID", CurrentConnection.mdCurrent.User.ID)) > 0
        End Get
    End Property
#End Region


    ''' <summary>Omezeni podle role v sekci Sekce bez sloupcu dotazu (statistiky 041): bez sloupcu neni co omezit, text je prazdny.</summary>
    Public Shared Function SQL_ByUserRoleFilter(ByVal Pouzit As Boolean, ByVal Sekce As RoleSectionFilter) As String
        Return SQL_ByUserRoleFilter(Pouzit, Sekce, "", "", "", "")
    End Function
    ''' <summary>Prihlaseny uzivatel ma pokladnu (UZIVATELE.Is_Pokladna = 1).</summary>
    Public Shared ReadOnly Property MaPokladnu As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(Is_Pokladna,0) FROM UZIVATELE WHERE ID=@ID", "@ID", CurrentConnection.mdCurrent.User.ID) & "") = 1
        End Get
    End Property

    ''' <summary>Uzivatel IDUzivatel smi menit stredisko (UZIVATELE.PovolitZmenuStrediska = 1).</summary>
    Public Shared Function PovolitZmenuStrediska(ByVal IDUzivatel As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(PovolitZmenuStrediska,0) FROM UZIVATELE WHERE ID=@ID", "@ID", IDUzivatel) & "") = 1
    End Function

    ''' <summary>Uzivatel IDUzivatel smi menit sklad (UZIVATELE.PovolitZmenuSkladu = 1).</summary>
    Public Shared Function PovolitZmenuSkladu(ByVal IDUzivatel As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(PovolitZmenuSkladu,0) FROM UZIVATELE WHERE ID=@ID", "@ID", IDUzivatel) & "") = 1
    End Function
    ''' <summary>
    ''' Role dovoluje v pohybech (vydejkach, prehled prodeje 052) jen odberatele, jejichz je uzivatel
    ''' vlastnikem: volba sekce vydejek je omezena na vlastni.
    ''' </summary>
    Public Shared Function RoleMovementsByCustomer(ByVal IDUser As Integer) As Boolean
        Return RoleOption(IDUser, RoleSectionFilter.SKL_Vydejky) = RoleSectionOption.Omezene_jen_vlastni
    End Function

End Class
End Namespace
