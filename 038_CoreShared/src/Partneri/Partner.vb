' Reads and writes individual columns of partner (contact) rows in SYSTEM_Kontakty, keyed by
' contact ID, through shared properties that each build their own SqlCommand on a connection
' obtained from Connection and pass it to Close when done. Most getters fetch one value with
' ExecuteScalar and turn DBNull or a missing row into 0 via Val & "". They then map 0 or negatives
' to a default or to -1, and the matching setters issue an UPDATE on the same column. Nazev calls
' JeProvozovna and IDSidla so that a branch resolves to its seat's name, and PartnerInfo fills a
' NastaveniPartnera from one row plus Nazev. No state is kept between calls; every property
' queries the database afresh.
Imports System.Data.SqlClient
Imports Core.[Shared].NETCore.Ceny.Enums
Namespace Partneri
Public Class Partner

#Region "OBECNÉ"
    ''' <summary>
    ''' Builds a NastaveniPartnera snapshot of one contact; Info.ID is set to the requested ID even
    ''' when no row exists, while Nacteno is set to True only in the branch where a row was read.
    ''' </summary>
    Public Shared ReadOnly Property PartnerInfo(ByVal IDPartner As Integer, ByVal GetDistributorData As Boolean) As InterfaceDefinition.RALMETECPartners.NastaveniPartnera
        Get
            Dim Info As New InterfaceDefinition.RALMETECPartners.NastaveniPartnera
            Info.ID = IDPartner
            With Info
                Dim SQLCom As SqlCommand = Nothing
                Dim data As SqlDataReader = Nothing
                Try
                    ' A reader is used instead of ExecuteScalar because many columns of the same
                    ' row are copied; the name itself is taken from Nazev so branches and person
                    ' contacts are formatted consistently.
                    SQLCom = New SqlCommand("SELECT * from SYSTEM_Kontakty with (nolock) where ID=" & IDPartner, Connection)
                    data = SQLCom.ExecuteReader()
                    If data.Read Then
                        ' Nazev runs its own queries (branch check, seat lookup, name CASE) while
                        ' this reader is still open, and receives GetDistributorData to choose its
                        ' connection.
                        .NazevFirmy = Partner.Nazev(IDPartner, GetDistributorData)
                        .Adresa_Ulice = Trim(data("Ulice") & "")
                        .Adresa_Mesto = Trim(data("Mesto") & "")
                        .Adresa_Okres = Trim(data("Okres") & "")
                        .Adresa_Kraj = Trim(data("Kraj") & "")
                        ' The stat column is converted with Val, so an empty or DBNull value
                        ' becomes 0 and Country.Country(0) is asked for the name; IDStat below
                        ' stores the same number.
                        .Adresa_Stat = Country.Country(CInt(Val(data("stat") & ""))).CountryName
                        .IDStat = CInt(Val(data("stat") & ""))
                        .Adesa_PSC = Trim(data("PSC") & "")
                        ' The contact fields are blanked here even when the row was found; none of
                        ' them are read from the row.
                        .kontakt_Email = ""
                        .kontakt_Fax = ""
                        .kontakt_Mobil = ""
                        .kontakt_Telefon = ""
                        .kontakt_Www = ""
                        .nums_DIC = Trim(data("DIC") & "")
                        .nums_ICO = Trim(data("ICO") & "")
                        .nums_DIC2 = Trim(data("DIC_2") & "")
                        ' The parts are concatenated without checking for emptiness, so a row with
                        ' all three columns empty yields "Firma zapsána u , oddíl , vložka ".
                        .SpisovaZnacka = "Firma zapsána u " & Trim(data("SpisovaZnacka") & "") & ", oddíl " & Trim(data("SpisovaZnacka_2") & "") & ", vložka " & Trim(data("SpisovaZnacka_3") & "")
                        .Poznamka = Trim(data("Poznamka_1") & "")
                        .ZkratkaDodavatele = Trim(data("JeDodavatel_Zkratka") & "")
                        .Nacteno = True
                    Else
                        .NazevFirmy = ""
                        .Adresa_Ulice = ""
                        .Adresa_Mesto = ""
                        .Adresa_Okres = ""
                        .Adresa_Kraj = ""
                        .Adresa_Stat = ""
                        .IDStat = -1
                        .Adesa_PSC = ""
                        .kontakt_Email = ""
                        .kontakt_Fax = ""
                        .kontakt_Mobil = ""
                        .kontakt_Telefon = ""
                        .kontakt_Www = ""
                        .nums_DIC = ""
                        .nums_ICO = ""
                        .nums_DIC2 = ""
                        .SpisovaZnacka = ""
                        .Poznamka = ""
                        .ZkratkaDodavatele = ""
                    End If
                Catch ex As Exception
                    MsgBox("Error in: " & Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
                    .NazevFirmy = ""
                    .Adresa_Ulice = ""
                    .Adresa_Mesto = ""
                    .Adresa_Okres = ""
                    .Adresa_Kraj = ""
                    .Adresa_Stat = ""
                    .IDStat = -1
                    .Adesa_PSC = ""
                    .kontakt_Email = ""
                    .kontakt_Fax = ""
                    .kontakt_Mobil = ""
                    .kontakt_Telefon = ""
                    .kontakt_Www = ""
                    .nums_DIC = ""
                    .nums_ICO = ""
                    .nums_DIC2 = ""
                    .SpisovaZnacka = ""
                    .Poznamka = ""
                    .ZkratkaDodavatele = ""
                Finally
                    Close(data, SQLCom)
                End Try
            End With
            Return Info
        End Get
    End Property
    ''' <summary>
    ''' Returns the display name of a contact, formatted by its TypKontaktu; for a branch the name
    ''' of its seat is returned instead.
    ''' </summary>
    Public Shared ReadOnly Property Nazev(ByVal ID As Integer, Optional ByVal GetDistributorData As Boolean = False) As String
        Get
            ' A branch ID is replaced by the seat ID first, so the CASE below runs on the seat
            ' row, not on the branch row.
            If Partner.JeProvozovna(ID) Then ID = Partner.IDSidla(ID, GetDistributorData)
            Dim SQLCom As New SqlCommand()
            Dim _Nazev As String
            ' Persons get titles and names joined by single spaces and trimmed, with " - " plus
            ' Pridomek appended when it is not blank; organisations get NazevFirmy plus the legal
            ' form text from a_Ciselnik via LEFT JOIN; unknown types fall back to NazevFirmy.
            SQLCom = New SqlCommand("SELECT  " _
                    & "   CASE " _
                    & "           WHEN isnull(TypKontaktu, 0) = " & InterfaceDefinition.RALMETECContactType.Firma & " THEN isnull(NazevFirmy, '') " _
                    & "           WHEN isnull(TypKontaktu, 0) = " & InterfaceDefinition.RALMETECContactType.Osoba & " THEN " _
                    & "               CASE " _
                    & "               WHEN LTRIM(isnull(Pridomek, '')) = '' THEN RTRIM(LTRIM(isnull(TitulPredJmenem, '') + ' ' + isnull(KrestniJmeno, '') + ' ' + isnull(Prijmeni, '') + ' ' + isnull(TitulZaJmenem, ''))) " _
                    & "               ELSE RTRIM(LTRIM(isnull(TitulPredJmenem, '') + ' ' + isnull(KrestniJmeno, '') + ' ' + isnull(Prijmeni, '') + ' ' + isnull(TitulZaJmenem, ''))) + ' - ' + isnull(Pridomek, '')  " _
                    & "               END " _
                    & "           WHEN isnull(TypKontaktu, 0) = " & InterfaceDefinition.RALMETECContactType.Organizace & " THEN LTRIM(RTRIM(isnull(NazevFirmy, ''))) + ' ' + isnull(FormaPravnickeOsoby.Val_1, '') " _
                    & "           WHEN isnull(TypKontaktu, 0) = " & InterfaceDefinition.RALMETECContactType.Provozovna & " THEN isnull(NazevFirmy, '') " _
                    & "           WHEN isnull(TypKontaktu, 0) = " & InterfaceDefinition.RALMETECContactType.ObchodniKontakt & " THEN RTRIM(LTRIM(isnull(TitulPredJmenem, '') + ' ' + isnull(KrestniJmeno, '') + ' ' + isnull(Prijmeni, '') + ' ' + isnull(TitulZaJmenem, ''))) " _
                    & "           ELSE isnull(NazevFirmy, '') END AS Nazev FROM " _
                    & "       SYSTEM_Kontakty with (nolock) " _
                    & "           LEFT JOIN a_Ciselnik FormaPravnickeOsoby with (nolock) " _
                    & "           ON SYSTEM_Kontakty.FormaPravOsoby=FormaPravnickeOsoby.ID " _
                    & "WHERE      SYSTEM_Kontakty.ID=" & ID, Connection(GetDistributorData))
            ' A missing row gives Nothing, which & "" turns into an empty string. Trim also
            ' removes the trailing space left when an organisation has no legal form: NazevFirmy
            ' "Alfa" with a null Val_1 gives "Alfa " from SQL and "Alfa" here.
            _Nazev = Trim(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
            Return _Nazev
        End Get
    End Property
    ''' <summary>
    ''' True only when Je_Provozovna reads as the number 1; null, 0, a missing row or any exception
    ''' (swallowed by the empty Catch) give the default False.
    ''' </summary>
    Public Shared ReadOnly Property JeProvozovna(ByVal ID As Integer) As Boolean
        Get
            Dim SQLCom As New SqlCommand()
            SQLCom.Connection = Connection()
            Try
                SQLCom.CommandText = "SELECT Je_Provozovna from SYSTEM_Kontakty where ID=" & ID
                Return IIf(Val(SQLCom.ExecuteScalar() & "") = 1, True, False)
            Catch ex As Exception
            Finally
                Close(SQLCom)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Resolves a contact to its seat: the CASE returns the contact's own ID when it is not a
    ''' branch and ID_Centraly when it is.
    ''' </summary>
    Public Shared ReadOnly Property IDSidla(ByVal ID As Integer, ByVal GetDistributorData As Boolean) As Integer
        Get
            Dim SQLCom As New SqlCommand()
            SQLCom = New SqlCommand("SELECT CASE WHEN isnull(Je_Provozovna,0)=0 THEN ID ELSE ID_Centraly END as ID_Centraly from SYSTEM_Kontakty with (nolock) where ID=" & ID, Connection)
            ' A null ID_Centraly on a branch, or a missing row, yields 0 here, because Val of an
            ' empty string is 0.
            Dim _IDSidla As Integer = Val(SQLCom.ExecuteScalar() & "")
            Close(SQLCom)
            Return _IDSidla
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored country ID; isnull maps null to 0 in SQL and a missing row becomes 0
    ''' through Val.
    ''' </summary>
    Public Shared ReadOnly Property IDStat(ByVal ID As Integer) As Integer
        Get
            Dim SQLCom As New SqlCommand()
            SQLCom = New SqlCommand("SELECT isnull(Stat,0) as IDStat  from SYSTEM_Kontakty with (nolock) where ID=" & ID, Connection)
            Dim _IDStat As Integer = Val(SQLCom.ExecuteScalar() & "")
            Close(SQLCom)
            Return _IDStat
        End Get
    End Property
    ''' <summary>
    ''' Reads NazevFirmy as stored, without the type-based formatting and seat resolution that Nazev
    ''' applies.
    ''' </summary>
    Public Shared ReadOnly Property NazevProvozovny(ByVal IDProvozovna As Integer, ByVal GetDistributorData As Boolean) As String
        Get
            Dim SQLCom As New SqlCommand()
            SQLCom = New SqlCommand("SELECT isnull(NazevFirmy,'') as NazevFirmy FROM SYSTEM_Kontakty with (nolock) where ID=" & IDProvozovna, Connection)
            Dim _NazevProvozovny As String = Trim(SQLCom.ExecuteScalar() & "")
            Close(SQLCom)
            Return _NazevProvozovny
        End Get
    End Property
    ''' <summary>
    ''' Per-contact value with a global fallback: a value of 0 or less (including null or a missing
    ''' row) is replaced by a value from Z_SYSTEM_GLOBAL_SETTING.
    ''' </summary>
    Public Shared ReadOnly Property IDStredisko(ByVal ID As Integer) As Integer
        Get
            Dim SQLCom As New SqlCommand()
            Dim Stredisko As Integer = -1
            SQLCom.Connection = Connection()
            Try
                SQLCom.CommandText = "SELECT Eshop_IDStredisko from SYSTEM_Kontakty where ID=" & ID
                Stredisko = Val(SQLCom.ExecuteScalar() & "")
                ' If the global setting is also empty the result is 0, not -1; -1 is returned only
                ' when a query throws.
                If Stredisko <= 0 Then
                    SQLCom.CommandText = "SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000007"
                    Stredisko = Val(SQLCom.ExecuteScalar() & "")
                End If
                Return Stredisko
            Catch ex As Exception
                Return -1
            Finally
                Close(SQLCom)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Same two-step lookup as IDStredisko, using the Eshop_IDSklad column and a different global
    ''' setting row.
    ''' </summary>
    Public Shared ReadOnly Property IDSklad(ByVal ID As Integer) As Integer
        Get
            Dim SQLCom As New SqlCommand()
            Dim Sklad As Integer = -1
            SQLCom.Connection = Connection()
            Try
                SQLCom.CommandText = "SELECT Eshop_IDSklad from SYSTEM_Kontakty where ID=" & ID
                Sklad = Val(SQLCom.ExecuteScalar() & "")
                ' Falls back when the contact has no positive value; an empty global setting again
                ' yields 0.
                If Sklad <= 0 Then
                    SQLCom.CommandText = "SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000008"
                    Sklad = Val(SQLCom.ExecuteScalar() & "")
                End If
                Return Sklad
            Catch ex As Exception
                Return -1
            Finally
                Close(SQLCom)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Vyhledá cenovou skupinu zákazníka
    ''' </summary>
    Public Shared Property CenovaHladina(ByVal IDKontakt As Integer) As Integer
        Get
            ' The getter assigns to the property name, which VB returns as the result; null or a
            ' missing row gives 0.
            Dim SQLCom As New SqlCommand("SELECT CenovaSkupina from SYSTEM_Kontakty with (nolock) where ID=" & IDKontakt, Connection)
            CenovaHladina = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
        End Get
        Set(ByVal Value As Integer)
            Dim SQLCom = New SqlCommand("UPDATE SYSTEM_Kontakty SET CenovaSkupina=" & Value & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Vyhledá cenovou oblast oddělení zákazníka
    ''' </summary>
    Public Shared Property CenovaOblast(ByVal IDKontakt As Integer) As Integer
        Get
            If IDKontakt = -1 Then CenovaOblast = -1
            Dim SQLCom As New SqlCommand("SELECT ID_Area from SYSTEM_Kontakty with (nolock) where ID=" & IDKontakt, Connection)
            CenovaOblast = Val(SQLCom.ExecuteScalar & "")
            If CenovaOblast = 0 Then CenovaOblast = -1
            Close(SQLCom)
        End Get
        Set(ByVal Value As Integer)
            Dim SQLCom = New SqlCommand("UPDATE SYSTEM_Kontakty SET ID_Area=" & Value & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Rabat_z_MOC and Rabat share 0, and Marze_k_NC and Marze share 1, so each pair are aliases
    ''' that compare equal; only the numbers are stored in the database.
    ''' </summary>
    Public Enum CenovyRezimZakaznika As Integer
        Rabat_z_MOC = 0
        Rabat = 0
        Marze_k_NC = 1
        Marze = 1
        ProcentniSlevy = 2
        Prirazky = 3
    End Enum
    ''' <summary>
    ''' Vyhledá cenový režim zákazníka
    ''' </summary>
    Public Shared Property CenovyRezim(ByVal IDKontakt As Integer) As CenovyRezimZakaznika
        Get
            Dim SQLCom As New SqlCommand("SELECT Price_CustomerMode from SYSTEM_Kontakty with (nolock) where ID=" & IDKontakt, Connection)
            ' The Double from Val is converted implicitly to the enum, so a null column reads as 0
            ' (Rabat_z_MOC/Rabat) and unlisted numbers pass through unchanged.
            CenovyRezim = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
        End Get
        Set(ByVal Value As CenovyRezimZakaznika)
            ' The enum is written as its integer value through CType, matching how the getter
            ' reads it back.
            Dim SQLCom = New SqlCommand("UPDATE SYSTEM_Kontakty SET Price_CustomerMode=" & CType(Value, Integer) & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    Public Shared Property RCLevel(ByVal IDKontakt As Integer) As RefferencePriceLevel
        Get
            Dim SQLCom As New SqlCommand("SELECT Price_RCLevel from SYSTEM_Kontakty with (nolock) where ID=" & IDKontakt, Connection)
            ' As with CenovyRezim, the numeric column is converted implicitly into
            ' RefferencePriceLevel; null reads as 0.
            RCLevel = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
        End Get
        Set(ByVal Value As RefferencePriceLevel)
            Dim SQLCom = New SqlCommand("UPDATE SYSTEM_Kontakty SET Price_RCLevel=" & CType(Value, Integer) & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    Public Shared Property IDCurrency(ByVal IDPartner As Integer) As Integer
        Get
            Dim SQLCom As New SqlCommand("SELECT ID_Mena FROM SYSTEM_Kontakty with (nolock) where ID=" & IDPartner, Connection)
            Dim _return As Integer = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
            ' Any value below 1 (null, 0, missing row) falls back to HlavniObchodniMena, so the
            ' getter never returns 0 while the column itself may still hold it.
            If _return < 1 Then Return Setting.SettingForMenaKurz.HlavniObchodniMena
            Return _return
        End Get
        Set(ByVal Value As Integer)
            Dim SQLCom As New SqlCommand("UPDATE SYSTEM_Kontakty SET ID_Mena=" & Value & " where ID=" & IDPartner, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Vraci číslo měny kontaktu, do které se převádí cena v ceníku (pro generování)
    ''' </summary>
    Public Shared Property IDCurrencyPriceList(ByVal IDPartner As Integer) As Integer
        Get
            Dim SQLCom As New SqlCommand("SELECT ID_MenaCenik FROM SYSTEM_Kontakty with (nolock) where ID=" & IDPartner, Connection)
            Dim _return As Integer = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
            ' Same fallback as IDCurrency but for ID_MenaCenik; e.g. a stored 0 reads back as
            ' HlavniObchodniMena, not as 0.
            If _return < 1 Then Return Setting.SettingForMenaKurz.HlavniObchodniMena
            Return _return
        End Get
        Set(ByVal Value As Integer)
            Dim SQLCom As New SqlCommand("UPDATE SYSTEM_Kontakty SET ID_MenaCenik=" & Value & " where ID=" & IDPartner, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    Public Shared Property PermanentExchangeRate(ByVal IDKontakt As Integer) As Boolean
        Get
            Dim SQLCom As New SqlCommand("SELECT PevnyKurz from SYSTEM_Kontakty where ID=" & IDKontakt, Connection)
            ' Only a stored 1 counts as True; the setter below writes 1 or 0 so the round trip is
            ' consistent.
            PermanentExchangeRate = IIf(Val(SQLCom.ExecuteScalar & "") = 1, True, False)
            Close(SQLCom)
        End Get
        Set(ByVal Value As Boolean)
            Dim SQLCom = New SqlCommand("UPDATE SYSTEM_Kontakty SET PevnyKurz=" & IIf(Value, 1, 0) & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Vraci pevnou konverzní hodnotu pro kontakt. Je-li při načtení místo čísla prázdno, je vrácena hodnota 1. Key je ID kontaktu.
    ''' Kontakt není žádný parametr host objektu pevný kurz, ale cizí klíč.
    ''' Je-li obchodní doklad vystaven v kurzu pevném, pak host objektu pevný kurz ukládá hodnotu kurzu pevnou, jenž se použije v přepočtu k hlavní měně.
    ''' </summary>
    Public Shared Property PermanentExchangeRateValue(ByVal IDKontakt As Integer) As Double
        Get
            Dim SQLCom As New SqlCommand("SELECT PevnyKurzHodnota from SYSTEM_Kontakty where ID=" & IDKontakt, Connection)
            PermanentExchangeRateValue = cSysnum(SQLCom.ExecuteScalar & "")
            ' The check is on the converted number, so an explicitly stored 0 is also returned as
            ' 1, not only an empty value.
            If PermanentExchangeRateValue = 0 Then PermanentExchangeRateValue = 1
            Close(SQLCom)
        End Get
        Set(ByVal Value As Double)
            Dim SQLCom As New SqlCommand("UPDATE SYSTEM_Kontakty SET PevnyKurzHodnota=" & cSQLnum(Value) & " where ID=" & IDKontakt, Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Převezme ze zadaného data den v týdnu. Binární pole v datech partnera je doprava nastaveno dle operací v týdnu a v tomto případě je nalezena doprava pro daný den v týdnu.
    ''' Je-li doprava pro zadaný den v týdnu nastavena, je vrácena Dopava. Není-li nastavena, hledá se ostatní doprava. 
    ''' Je to důležité, někteří partneři nerozdělují dopravu dle dne v týdnu a mají přiřazenu jen ostatní, tato je pak vyhledána. Není-li pak ani tato nastavena, pak se vrací hodnota -1.
    ''' </summary>
    ''' <param name="IDPartner">ID Parnera</param>
    ''' <param name="ForDate">Den pro který hledáme dopravu</param>
    ''' <returns>Vrací ID Druhu dopravy</returns>
    Public Shared ReadOnly Property IDDopravniSluzba(ByVal IDPartner As Integer, ByVal ForDate As Date) As Integer
        Get
            ' Branches consult only the Doprava_Ostatni flag; other contacts first check the flag
            ' for the weekday of ForDate and fall back to Doprava_Ostatni; -1 means nothing is
            ' set, no row exists or a query failed.
            Dim SQLCOM As New SqlCommand
            Dim Data As SqlDataReader
            Try
                If JeProvozovna(IDPartner) Then
                    SQLCOM = New SqlCommand("SELECT * from SYSTEM_Kontakty where ID=" & IDPartner, Connection)
                Else
                    Dim DayNumber As Short
                    ' DayOfWeek numbers Sunday as 0, which is moved to 7 so Monday..Sunday map to
                    ' columns Doprava_1..Doprava_7; e.g. a Sunday date reads Doprava_7 and
                    ' Doprava_7_Val.
                    Select Case ForDate.DayOfWeek
                        Case 1 : DayNumber = 1
                        Case 2 : DayNumber = 2
                        Case 3 : DayNumber = 3
                        Case 4 : DayNumber = 4
                        Case 5 : DayNumber = 5
                        Case 6 : DayNumber = 6
                        Case 0 : DayNumber = 7
                    End Select
                    SQLCOM = New SqlCommand("SELECT * from SYSTEM_Kontakty where ID=" & IDPartner, Connection)
                    'den nemá rozpis (pro jednotlivý dny) doprav, ale má nastaveneu Ostatní dopravu:
                    Data = SQLCOM.ExecuteReader
                    If Data.Read Then
                        ' A transport ID is returned only when the day flag is exactly 1; a flag
                        ' of 0 or null moves on to the Doprava_Ostatni check.
                        If Val(Data("Doprava_" & DayNumber) & "") = 1 Then
                            Return Val(Data("Doprava_" & DayNumber & "_Val") & "")
                        ElseIf Val(Data("Doprava_Ostatni") & "") = 1 Then
                            Return Val(Data("Doprava_Ostatni_Val") & "")
                        Else
                            Return -1
                        End If
                    Else
                        Return -1
                    End If
                End If
                ' Reached only for branches, because the other path always returns inside its Else
                ' block; Finally still runs after every Return.
                Data = SQLCOM.ExecuteReader
                If Data.Read Then
                    If Val(Data("Doprava_Ostatni") & "") = 1 Then Return Val(Data("Doprava_Ostatni_Val") & "")
                    Return -1
                Else
                    Return -1
                End If
            Catch ex As Exception
                Return -1
            Finally
                Close(Data, SQLCOM)
            End Try
        End Get
    End Property
    Public Shared Property FormaUhrady(ByVal IDPartner As Integer) As Enums.FormyUhrady
        Get
            Dim SQLCOM As New SqlCommand("SELECT VychoziFormaUhrady from SYSTEM_Kontakty where ID=" & IDPartner, Connection)
            Dim _FormaUhrady As Enums.FormyUhrady = Val(SQLCOM.ExecuteScalar() & "")
            ' A stored 0, null or missing row is reported as Uhrada_Hotove, so the getter never
            ' yields 0 even though the column may hold it.
            If _FormaUhrady = 0 Then _FormaUhrady = Enums.FormyUhrady.Uhrada_Hotove
            Close(SQLCOM)
            Return _FormaUhrady
        End Get
        Set(ByVal Value As Enums.FormyUhrady)
            Dim SQLCOM As New SqlCommand("UPDATE SYSTEM_Kontakty SET VychoziFormaUhrady=" & Value & " where ID=" & IDPartner, Connection)
            SQLCOM.ExecuteNonQuery()
            Close(SQLCOM)
        End Set
    End Property
    Public Shared ReadOnly Property PaymentType(ByVal IDPartner As Integer) As InterfaceDefinition.RALMETECPartners.PartnerPaymentType
        Get
            Dim Cmd As New SqlCommand("SELECT VychoziFormaUhrady FROM SYSTEM_Kontakty WHERE ID=" & IDPartner, Connection)
            Dim Data As SqlDataReader = Cmd.ExecuteReader
            ' -1 is returned when no row exists. For an existing row only the value 2 maps to
            ' WireTransfer; every other value, including 0 or null, maps to Cash.
            PaymentType = -1
            If Data.Read = True Then
                If Val(Data("VychoziFormaUhrady") & "") = 2 Then
                    PaymentType = InterfaceDefinition.RALMETECPartners.PartnerPaymentType.WireTransfer
                Else
                    PaymentType = InterfaceDefinition.RALMETECPartners.PartnerPaymentType.Cash
                End If
            End If
            Close(Data, Cmd)
            Return PaymentType
        End Get
    End Property
    ''' <summary>
    ''' Reads the first Marze row for the partner from SYSTEM_Kontakty_Marze; no row gives 0.
    ''' </summary>
    Public Shared Property MarzePodrizeneho(ByVal IDKontakt As Integer) As Double
        Get
            Dim SQLCom As New SqlCommand("SELECT Marze from SYSTEM_Kontakty_Marze with (nolock) where IDPartner=" & IDKontakt, Connection)
            Dim _return As Double = Val(SQLCom.ExecuteScalar & "")
            Close(SQLCom)
            Return _return
        End Get
        Set(ByVal Value As Double)
            ' Delete and insert run as one batch in a single command, so the partner keeps exactly
            ' one row afterwards, stored with IDSkupina -1.
            Dim SQLCom As New SqlCommand("DELETE FROM SYSTEM_Kontakty_Marze WHERE IDPartner=" & IDKontakt & "; INSERT INTO SYSTEM_Kontakty_Marze (IDPartner, IDSkupina, Marze) VALUES (" & IDKontakt & ", -1, " & InterfaceDefinition.InterfaceFunctions.cSQLnum(Value) & ");", Connection)
            SQLCom.ExecuteNonQuery()
            Close(SQLCom)
        End Set
    End Property
    ''' <summary>
    ''' Returns the parent contact ID as a string: a positive ID_Materska converted to text,
    ''' otherwise "-1" for null, 0, negative or a missing row.
    ''' </summary>
    Public Shared ReadOnly Property GetParentPartner(ID As Integer) As String
        Get
            Dim SQLCOM As New SqlCommand
            SQLCOM.Connection = Connection()
            Try
                SQLCOM.CommandText = "SELECT ISNULL(ID_Materska, -1) from SYSTEM_KONTAKTY WHERE ID=" & ID
                Dim idm As Integer = Val(SQLCOM.ExecuteScalar() & String.Empty)
                If idm > 0 Then
                    Return idm
                Else
                    Return -1
                End If
            Catch ex As Exception
                ' Errors are passed on to the caller, unlike the other getters here that return -1
                ' or False; Finally still runs Close before the exception leaves.
                Throw ex
            Finally
                Close(SQLCOM)
            End Try
        End Get
    End Property
#End Region

End Class
End Namespace
