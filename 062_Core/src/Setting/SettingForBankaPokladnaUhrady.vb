Imports Core.Setting.Structures

Namespace Setting
''' <summary>
''' Nastaveni banky, pokladny a uhrad. BankovniUcet (ucet partnera ci firmy pro doklad) drzi
''' Core.Shared.Setting.SettingForBankaPokladnaUhrady (038); tato trida ji dedi a pridava ucty firmy
''' (GLOBAL_BankovniUcty), adresar bankovnich vypisu a kontroly pri tvorbe prikazu
''' (Z_SYSTEM_GLOBAL_SETTING 100045001 az 100045005).
''' </summary>
Public Class SettingForBankaPokladnaUhrady
    Inherits Core.[Shared].Setting.SettingForBankaPokladnaUhrady

    ''' <summary>Platne ucty firmy (Je_Platny 1 nebo prazdne), hlavni prvni.</summary>
    Public Shared ReadOnly Property BankovniUcty() As List(Of BankUcet)
        Get
            Dim Result As New List(Of BankUcet)
            For Each r As DataRow In NETCore.Database.Tabulka("SELECT * FROM GLOBAL_BankovniUcty WHERE isnull(Je_Platny,1)=1 ORDER BY isnull(Je_Hlavni,0) DESC, ID").Rows
                Result.Add(Ucet(r))
            Next
            Return Result
        End Get
    End Property

    ''' <summary>Ucet firmy podle ID; neznamy ucet ma ID -1 a prazdne texty.</summary>
    Public Shared ReadOnly Property DetailBankovnihoUctu(ByVal ID As Integer) As BankUcet
        Get
            Dim dt As DataTable = NETCore.Database.Tabulka("SELECT * FROM GLOBAL_BankovniUcty WHERE ID=@ID", "@ID", ID)
            If dt.Rows.Count = 0 Then
                Return New BankUcet With {.ID = -1, .IDMena = -1, .NazevBanky = "", .KodBanky = "", .Mena = "", .Ucet_Predcisli = "", .Ucet_Cislo = "", .Ucet_Kompletni = "", .num_IBAN = "", .num_Swift = "", .Popis = ""}
            End If
            Return Ucet(dt.Rows(0))
        End Get
    End Property

    Private Shared Function Ucet(ByVal r As DataRow) As BankUcet
        Dim u As New BankUcet
        u.ID = CInt(r("ID"))
        u.NazevBanky = Trim(r("Banka_Text") & "")
        u.KodBanky = Trim(r("CisloUctu_KodBanky") & "")
        u.Ucet_Predcisli = Trim(r("CisloUctu_Predcisli") & "")
        u.Ucet_Cislo = Trim(r("CisloUctu_Text") & "")
        If u.Ucet_Predcisli.Length > 0 Then
            u.Ucet_Kompletni = u.Ucet_Predcisli & "-" & u.Ucet_Cislo & "/" & u.KodBanky
        Else
            u.Ucet_Kompletni = u.Ucet_Cislo & "/" & u.KodBanky
        End If
        u.IDMena = CInt(Val(r("ID_Mena") & ""))
        u.Mena = NETCore.WorldRegions.Currency.Currency(u.IDMena).Zkratka
        u.num_IBAN = Trim(r("IBAN") & "")
        u.num_Swift = Trim(r("Swift") & "")
        u.Popis = Trim(r("Popis") & "")
        Return u
    End Function

    ''' <summary>
    ''' Ucet firmy pro doklady relace Session v mene MenaUctu (GLOBAL_BankovniUcty): ucet strediska
    ''' relace, jinak kterykoli ucet v te mene, jinak ucet v hlavni obchodni mene; hlavni a platny
    ''' prvni. Bez uctu prazdne texty a ID_Mena -1.
    ''' </summary>
    Public Overloads Shared ReadOnly Property BankovniUcet(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal MenaUctu As Integer) As Core.Shared.Setting.Structures.NastaveniBankovnihoUctu
        Get
            Dim u As New Core.Shared.Setting.Structures.NastaveniBankovnihoUctu With {.NazevBanky = "", .KodBanky = "", .ID_Mena = -1, .Mena = "", .Ucet_Predcisli = "", .Ucet_Cislo = "", .Ucet_Kompletni = "", .num_BLZ = "", .num_IBAN = "", .num_Swift = "", .Popis = "", .SystemoveCisloUctu = "", .CisloUctuProTisk = ""}
            Dim dt As DataTable = NETCore.Database.Tabulka("SELECT TOP 1 * FROM GLOBAL_BankovniUcty WHERE ID_Mena IN (@Mena, @Hlavni) ORDER BY CASE WHEN ID_Mena=@Mena THEN 0 ELSE 1 END, CASE WHEN ID_Stredisko=@Stredisko THEN 0 ELSE 1 END, isnull(Je_Platny,1) DESC, isnull(Je_Hlavni,0) DESC, ID",
                                                           "@Mena", MenaUctu, "@Hlavni", SettingForMenaKurz.HlavniObchodniMena, "@Stredisko", If(Session Is Nothing, -1, Session.IDStredisko))
            If dt.Rows.Count = 0 Then Return u
            Dim r As DataRow = dt.Rows(0)
            Dim b As BankUcet = Ucet(r)
            u.NazevBanky = b.NazevBanky
            u.KodBanky = b.KodBanky
            u.ID_Mena = b.IDMena
            u.Mena = b.Mena
            u.Ucet_Predcisli = b.Ucet_Predcisli
            u.Ucet_Cislo = b.Ucet_Cislo
            u.Ucet_Kompletni = b.Ucet_Kompletni
            u.SystemoveCisloUctu = Trim(r("CisloUctu_System") & "")
            u.num_BLZ = Trim(r("BLZ") & "")
            u.num_IBAN = b.num_IBAN
            u.num_Swift = b.num_Swift
            u.Popis = b.Popis
            u.JeHlavni = Val(r("Je_Hlavni") & "") = 1
            u.JePlatny = Val(r("Je_Platny") & "") = 1
            u.VolbyTisku = CType(Val(r("VolbaTisku") & ""), Core.Shared.Setting.Enums.VolbyTiskuBankovnihoUctu)
            ' Jako v Core.Shared: jina volba tisku nez ucet ci IBAN necha cislo pro tisk prazdne.
            Select Case u.VolbyTisku
                Case Core.Shared.Setting.Enums.VolbyTiskuBankovnihoUctu.TisknoutUcet
                    u.CisloUctuProTisk = u.Ucet_Kompletni
                Case Core.Shared.Setting.Enums.VolbyTiskuBankovnihoUctu.TisknoutIBAN
                    u.CisloUctuProTisk = u.num_IBAN
            End Select
            Return u
        End Get
    End Property

    ''' <summary>Adresar, ve kterem import hleda soubory bankovnich vypisu.</summary>
    Public Shared ReadOnly Property AdresarProBankovniVypisy() As String
        Get
            Return Globalni.Text(100045001, "")
        End Get
    End Property

    ''' <summary>Prikaz jen na hlavni, overeny a uzamceny ucet partnera.</summary>
    Public Shared ReadOnly Property PrikazyKontrolovatOverenyUcet() As Boolean
        Get
            Return Globalni.Priznak(100045002, "0")
        End Get
    End Property

    ''' <summary>Prikaz jen k dokladu schvalenemu k uhrade.</summary>
    Public Shared ReadOnly Property PrikazyKontrolovatSchvaleniUhrady() As Boolean
        Get
            Return Globalni.Priznak(100045003, "0")
        End Get
    End Property

    ''' <summary>Prikaz k dobropisu jen potvrzenemu zakaznikem.</summary>
    Public Shared ReadOnly Property PrikazyKontrolovatPotvrzeniDobropisu() As Boolean
        Get
            Return Globalni.Priznak(100045004, "0")
        End Get
    End Property

    ''' <summary>Prikaz k dobropisu jen kdyz jsou vsechny jeho doklady uhrazeny.</summary>
    Public Shared ReadOnly Property PrikazyKontrolovatStavDokladuDobropisu() As Boolean
        Get
            Return Globalni.Priznak(100045005, "0")
        End Get
    End Property
End Class
End Namespace
