' Adds to the shared partner class the static members this module uses: deleting and merging
' partners, bank account lookup and search, partner data for documents, and many per-partner
' settings. Settings come from two places. Columns of the partner's SYSTEM_Kontakty row are read
' through Hodnota and converted by Priznak, Cislo, Desetinne or Text. Other settings sit in a
' SYSTEM_Kontakty_Settings row with no centre; HodnotaNastaveni reads it and ZapsatNastaveni
' writes it, inserting the row on the first write. The settings properties query the database on
' every get and set, and nothing is cached.
Namespace NETCore.Partneri
''' <summary>
''' Partneri (SYSTEM_Kontakty): udaje drzi Core.Shared.Partneri.Partner (038), tato trida je dedi a
''' pridava rozhrani casti Partneri (SetNew/GetNew) a odstraneni partnera.
''' </summary>
Public Class Partner
    Inherits Core.[Shared].Partneri.Partner

    ''' <summary>
    ''' One value for the whole process. GetNew returns whatever SetNew last stored, and Nothing
    ''' before any SetNew call.
    ''' </summary>
    Private Shared iInterface As IxlezaInterface_Partner = Nothing

    ''' <summary>
    ''' Replaces the stored instance; passing Nothing clears it.
    ''' </summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Partner)
        iInterface = Value
    End Sub

    ''' <summary>
    ''' Returns the stored instance as it is and never creates one.
    ''' </summary>
    Public Shared Function GetNew() As IxlezaInterface_Partner
        Return iInterface
    End Function

    ''' <summary>Nazev partnera (bez udaju distributora).</summary>
    Public Overloads Shared ReadOnly Property Nazev(ByVal ID As Integer) As String
        Get
            ' Forwards to the inherited two-argument overload with False as the second argument.
            Return Nazev(ID, False)
        End Get
    End Property

    ''' <summary>
    ''' Forwards to the inherited overload with the second argument fixed to False.
    ''' </summary>
    Public Overloads Shared ReadOnly Property IDSidla(ByVal ID As Integer) As Integer
        Get
            Return IDSidla(ID, False)
        End Get
    End Property

    ''' <summary>
    ''' Vysledek Delete. Dvojice jmen (OK/Deleted ...) nesou stejnou hodnotu; volajici pouzivaji obe.
    ''' </summary>
    Public Enum DeleteResponse
        Cancelled = 0
        ''' <summary>
        ''' Callers compare by value, so aliases are interchangeable. Deleted equals OK (1), and
        ''' every error name equals DeleteError (2).
        ''' </summary>
        OK = 1
        Deleted = 1
        DeleteError = 2
        ErrorOccurred = 2
        NotDeleted = 2
        NOT_OK = 2
        [Error] = 2
        ErrorSQL = 2
        ''' <summary>
        ''' Value 3 is what Delete returns when other tables still reference the partner.
        ''' </summary>
        UndeletableVazby = 3
        Undeletable = 3
        BindedToOtherTable = 3
        NOT_Delete = 3
        ''' <summary>
        ''' Value 4 is what Delete returns when the card's approval level is above the user's.
        ''' </summary>
        UnderApprovationLevel = 4
        NoApproved = 4
        NOT_Approved = 4
        UnderAccessRightLevel = 5
        NoRights = 5
        NoRight = 5
    End Enum

    ''' <summary>
    ''' Odstrani partnera. Nejde to, kdyz ma karta vyssi provereni (ID_Provereni) nez prihlaseny
    ''' uzivatel (supervisor smi vse), nebo kdyz se k ni vztahuji doklady, objednavky, karty zbozi
    ''' ci provozovny. Na nic se nepta: seznamy se ptaji samy (Uplne=False), karty, ktere zahazuji
    ''' novy zaznam, odstranuji partnera uplne (Uplne=True); radek zmizi v obou pripadech.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Uplne As Boolean) As DeleteResponse
        ' One command serves all three statements. Only CommandText changes, so @ID and @IDUser
        ' stay bound throughout.
        Dim cm As New SqlCommand("", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
            ' Supervisors skip the approval check and go straight to the reference count.
            If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
                ' Counts the partner only when its ID_Provereni exceeds the highest ID_Provereni
                ' found for the user, with NULL on either side read as 0. E.g. card level 3 and
                ' user level 2 give 1, and deletion is refused.
                cm.CommandText = "SELECT count(*) FROM SYSTEM_Kontakty WHERE ID=@ID AND isnull(ID_Provereni,0) > (SELECT isnull(max(ID_Provereni),0) FROM UZIVATELE WHERE ID=@IDUser)"
                If CInt(cm.ExecuteScalar) > 0 Then Return DeleteResponse.UnderApprovationLevel
            End If
            ' Adds up references from four places: goods receipts (as supplier or recipient),
            ' orders (as contact or recipient), products (as supplier), and partners naming this
            ' one as head office. The partner's own row is left out of the last count, so pointing
            ' at itself does not block deletion. Any nonzero total stops the delete.
            cm.CommandText = "SELECT (SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID OR ID_Prijemce=@ID) + " &
                             "(SELECT count(*) FROM OBJEDNAVKY WHERE ID_Kontakt=@ID OR ID_Prijemce=@ID) + " &
                             "(SELECT count(*) FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID) + " &
                             "(SELECT count(*) FROM SYSTEM_Kontakty WHERE ID_Centraly=@ID AND ID<>@ID)"
            If CInt(cm.ExecuteScalar) > 0 Then Return DeleteResponse.UndeletableVazby
            ' Reached only when both checks pass. This statement removes only the partner row
            ' itself.
            cm.CommandText = "DELETE FROM SYSTEM_Kontakty WHERE ID=@ID"
            cm.ExecuteNonQuery()
            Return DeleteResponse.OK
        Catch ex As Exception
            ' Any exception, including one raised by the checks, goes to the error handler and is
            ' returned as DeleteError rather than rethrown.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return DeleteResponse.DeleteError
        Finally
            ' Runs after each Return above, so the command is closed on every path.
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zkratka dodavatele (SYSTEM_Kontakty.JeDodavatel_Zkratka); prazdna, kdyz partner neni.
    ''' </summary>
    Public Shared ReadOnly Property ZkratkaDodavatele(ByVal ID As Integer) As String
        Get
            ' Text trims the value and gives "" for a NULL column as well as for a missing
            ' partner.
            Return Text(ID, "JeDodavatel_Zkratka")
        End Get
    End Property


    ''' <summary>Bankovni ucet partnera (SYSTEM_Kontakty_CislaUctu).</summary>
    Public Class BankovniUcetPartnera
        ''' <summary>
        ''' Stays -1 when no account row was found; see UcetPartnera.
        ''' </summary>
        Public ID As Integer
        Public IDKontakt As Integer
        Public Ucet_Predcisli As String
        Public Ucet_Cislo As String
        Public KodBanky As String
        Public IBAN As String
        Public IDMena As Integer
        ''' <summary>
        ''' JeHlavni, JeOvereny and JeUzamcen are True only when the stored value is exactly 1.
        ''' </summary>
        Public JeHlavni As Boolean
        Public JeOvereny As Boolean
        ''' <summary>
        ''' Filled from the column Je_Podepsany.
        ''' </summary>
        Public JeUzamcen As Boolean
    End Class

    ''' <summary>Ucet partnera podle ID uctu; neznamy ucet ma ID -1.</summary>
    Public Shared Function BankovniUcetInfo(ByVal IDUcet As Integer) As BankovniUcetPartnera
        ' The statement uses only @A, so the 0 passed for the second value has no effect on the
        ' result.
        Return UcetPartnera("SELECT * FROM SYSTEM_Kontakty_CislaUctu WHERE ID=@A", IDUcet, 0)
    End Function

    ''' <summary>
    ''' Ucet partnera pro platby v dane mene, hlavni prvni; neni-li v te mene zadny, hlavni ucet
    ''' partnera. ID -1, kdyz partner zadny ucet nema.
    ''' </summary>
    Public Shared Function BankovniUcetProPlatbu(ByVal IDKontakt As Integer, ByVal IDMena As Integer) As BankovniUcetPartnera
        ' Sorts accounts in the requested currency first, then main accounts, then by lowest ID;
        ' the helper takes the first row. E.g. a partner has a main CZK account and a non-main EUR
        ' account. Asking for EUR gives the EUR account; asking for USD gives the main CZK
        ' account.
        Return UcetPartnera("SELECT * FROM SYSTEM_Kontakty_CislaUctu WHERE KontaktID=@A ORDER BY CASE WHEN ID_Mena=@B THEN 0 ELSE 1 END, isnull(Je_Hlavni,0) DESC, ID", IDKontakt, IDMena)
    End Function

    Private Shared Function UcetPartnera(ByVal Sql As String, ByVal A As Integer, ByVal B As Integer) As BankovniUcetPartnera
        ' These defaults are returned unchanged when nothing is found: ID, IDKontakt and IDMena
        ' are -1, the strings are empty and the flags are False.
        Dim u As New BankovniUcetPartnera With {.ID = -1, .IDKontakt = -1, .Ucet_Predcisli = "", .Ucet_Cislo = "", .KodBanky = "", .IBAN = "", .IDMena = -1}
        Dim dt As New DataTable
        ' The connection is disposed when the Using block ends, after DataTable.Load has read the
        ' whole result.
        Using cn As SqlClient.SqlConnection = Database.Connection
            Dim cm As New SqlClient.SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@A", A)
            cm.Parameters.AddWithValue("@B", B)
            dt.Load(cm.ExecuteReader)
        End Using
        ' With no rows, the defaults above are returned.
        If dt.Rows.Count = 0 Then Return u
        Dim r As DataRow = dt.Rows(0)
        ' ID is converted directly with CInt. The other numeric columns go through Val, so NULL
        ' gives 0.
        u.ID = CInt(r("ID"))
        u.IDKontakt = CInt(Val(r("KontaktID") & ""))
        u.Ucet_Predcisli = Trim(r("CisloUctu_Predcisli") & "")
        u.Ucet_Cislo = Trim(r("CisloUctu_Text") & "")
        u.KodBanky = Trim(r("CisloUctu_KodBanky") & "")
        u.IBAN = Trim(r("IBAN") & "")
        u.IDMena = CInt(Val(r("ID_Mena") & ""))
        u.JeHlavni = Val(r("Je_Hlavni") & "") = 1
        u.JeOvereny = Val(r("Je_Overeny") & "") = 1
        u.JeUzamcen = Val(r("Je_Podepsany") & "") = 1
        Return u
    End Function

    ''' <summary>
    ''' Partner, jehoz ucet (predcisli-cislo/kod banky, jen cislice) nebo IBAN odpovida textu podle
    ''' metody hledani; -1, kdyz zadny.
    ''' </summary>
    Public Shared Function SearchByBankAccount(ByVal Ucet As String, ByVal Metoda As Core.Enums.MetodaHledani) As Integer
        ' The search pattern is built only from what ExtractNumbers returns. An empty result
        ' returns -1 without querying.
        Dim Cisla As String = Utils.UtilsString.ExtractNumbers(Ucet)
        If Cisla.Length = 0 Then Return -1
        Dim Vzor As String
        ' Zacina, Konci and Presne give prefix, suffix and exact patterns; any other method
        ' matches anywhere. E.g. digits 0100 with Konci give '%0100'.
        Select Case Metoda
            Case Core.Enums.MetodaHledani.Zacina : Vzor = Cisla & "%"
            Case Core.Enums.MetodaHledani.Konci : Vzor = "%" & Cisla
            Case Core.Enums.MetodaHledani.Presne : Vzor = Cisla
            Case Else : Vzor = "%" & Cisla & "%"
        End Select
        Using cn As SqlClient.SqlConnection = Database.Connection
            ' Prefix, number and bank code are joined with no separator and matched as one string.
            ' The IBAN is matched with its spaces removed. If several accounts match, main
            ' accounts come first, then the lowest ID.
            Dim cm As New SqlClient.SqlCommand("SELECT TOP 1 KontaktID FROM SYSTEM_Kontakty_CislaUctu " &
                "WHERE isnull(CisloUctu_Predcisli,'') + isnull(CisloUctu_Text,'') + isnull(CisloUctu_KodBanky,'') LIKE @V " &
                "OR replace(isnull(IBAN,''),' ','') LIKE @V ORDER BY isnull(Je_Hlavni,0) DESC, ID", cn)
            cm.Parameters.AddWithValue("@V", Vzor)
            Dim v As Object = cm.ExecuteScalar
            ' No matching account makes ExecuteScalar return Nothing, and a NULL KontaktID gives
            ' DBNull; both return -1.
            If v Is Nothing OrElse IsDBNull(v) Then Return -1
            Return CInt(v)
        End Using
    End Function
#Region "Nastaveni partnera (sloupce SYSTEM_Kontakty)"
    ''' <summary>Hodnota sloupce Sloupec partnera ID (Nothing, kdyz partner neni nebo hodnota chybi).</summary>
    Friend Shared Function Hodnota(ByVal ID As Integer, ByVal Sloupec As String) As Object
        ' Sloupec is put into the SQL text as the column name, so it must name a column of
        ' SYSTEM_Kontakty. Only ID is passed as a parameter.
        Return Database.Hodnota("SELECT " & Sloupec & " FROM SYSTEM_Kontakty WHERE ID=@ID", "@ID", ID)
    End Function

    ''' <summary>Zapise hodnotu do sloupce Sloupec partnera ID.</summary>
    Friend Shared Sub Nastavit(ByVal ID As Integer, ByVal Sloupec As String, ByVal Value As Object)
        ' As in Hodnota, Sloupec is part of the statement text, while the value and the ID are
        ' parameters.
        Database.Execute("UPDATE SYSTEM_Kontakty SET " & Sloupec & "=@Value WHERE ID=@ID", "@Value", Value, "@ID", ID)
    End Sub

    ''' <summary>Priznak zapsany jako 1/0.</summary>
    Friend Shared Sub Nastavit(ByVal ID As Integer, ByVal Sloupec As String, ByVal Value As Boolean)
        ' Flags are stored as 1 or 0, which Priznak reads back as True or False.
        Nastavit(ID, Sloupec, If(Value, 1, 0))
    End Sub

    ''' <summary>Hodnota sloupce jako priznak (cislo ruzne od 0), cele cislo, desetinne cislo a text bez mezer na okrajich; chybejici je False, 0, "".</summary>
    Friend Shared Function Priznak(ByVal ID As Integer, ByVal Sloupec As String) As Boolean
        ' Reuses the numeric conversion, so any nonzero stored number counts as True, not only 1.
        Return Desetinne(ID, Sloupec) <> 0
    End Function

    Friend Shared Function Cislo(ByVal ID As Integer, ByVal Sloupec As String) As Integer
        ' CInt rounds to the nearest integer, with halves going to the even number. E.g. 2.5 gives
        ' 2 and 3.5 gives 4.
        Return CInt(Desetinne(ID, Sloupec))
    End Function

    Friend Shared Function Desetinne(ByVal ID As Integer, ByVal Sloupec As String) As Double
        Return Database.cSysnum(Hodnota(ID, Sloupec) & "")
    End Function

    Friend Shared Function Text(ByVal ID As Integer, ByVal Sloupec As String) As String
        ' Concatenating with "" turns Nothing or DBNull into an empty string before trimming.
        Return Trim(Hodnota(ID, Sloupec) & "")
    End Function

    ''' <summary>
    ''' Stored in the partner's SYSTEM_Kontakty row as 1 or 0 through the Boolean overload of
    ''' Nastavit.
    ''' </summary>
    Public Shared Property AutoFinisherAggregateSplitByDeliveryAddress(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "AutoFinisherAggregateSplitByDeliveryAddress")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "AutoFinisherAggregateSplitByDeliveryAddress", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same storage as the flag above, in its own column.
    ''' </summary>
    Public Shared Property AutoFinisherAggregateSplitByTransport(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "AutoFinisherAggregateSplitByTransport")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "AutoFinisherAggregateSplitByTransport", Value)
        End Set
    End Property

    ''' <summary>
    ''' An integer code in SYSTEM_Kontakty; a missing value reads as 0.
    ''' </summary>
    Public Shared Property AutoFinisherCashDocOverloadBehavior(ByVal ID As Integer, Optional ByVal VcetneVychozi As Boolean = False) As Integer
        Get
            Return Cislo(ID, "AutoFinisherCashDocOverloadBehavior")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "AutoFinisherCashDocOverloadBehavior", Value)
        End Set
    End Property

    ''' <summary>
    ''' Integer code read through Cislo, so a missing value gives 0.
    ''' </summary>
    Public Shared Property AutoFinisherCashInvoiceOverloadBehavior(ByVal ID As Integer, Optional ByVal VcetneVychozi As Boolean = False) As Integer
        Get
            Return Cislo(ID, "AutoFinisherCashInvoiceOverloadBehavior")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "AutoFinisherCashInvoiceOverloadBehavior", Value)
        End Set
    End Property

    ''' <summary>
    ''' Integer code; the setter writes the number unchanged.
    ''' </summary>
    Public Shared Property AutoFinisherCorrectionItemsBehavior(ByVal ID As Integer, Optional ByVal VcetneVychozi As Boolean = False) As Integer
        Get
            Return Cislo(ID, "AutoFinisherCorrectionItemsBehavior")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "AutoFinisherCorrectionItemsBehavior", Value)
        End Set
    End Property

    ''' <summary>
    ''' Integer code read through Cislo; a missing value gives 0.
    ''' </summary>
    Public Shared Property AutoFinisherCreditOverloadBehavior(ByVal ID As Integer, Optional ByVal VcetneVychozi As Boolean = False) As Integer
        Get
            Return Cislo(ID, "AutoFinisherCreditOverloadBehavior")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "AutoFinisherCreditOverloadBehavior", Value)
        End Set
    End Property

    ''' <summary>
    ''' Read from the settings row, not SYSTEM_Kontakty. If(..., -1) replaces only Nothing, so a
    ''' missing row or value gives -1 and a stored number is converted with CInt.
    ''' </summary>
    Public Shared Property BonusPointsProfil(ByVal ID As Integer) As Integer
        Get
            Return CInt(If(HodnotaNastaveni(ID, "BonusPointsProfil"), -1))
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "BonusPointsProfil", Value)
        End Set
    End Property

    ''' <summary>
    ''' Read through CisloNastaveni, so a missing row gives 0, which is Off.
    ''' </summary>
    Public Shared Property BonusPointsType(ByVal ID As Integer) As BunusPointsTypes
        Get
            Return CType(CisloNastaveni(ID, "BonusPointsType"), BunusPointsTypes)
        End Get
        Set(ByVal Value As BunusPointsTypes)
            ZapsatNastaveni(ID, "BonusPointsType", CInt(Value))
        End Set
    End Property

    ''' <summary>
    ''' Nastaveni partnera (profilu objednavek pod zapornym ID) ve sloupci Sloupec jeho radku
    ''' SYSTEM_Kontakty_Settings bez strediska, odkud je cte 038 CustomOrderConfiguration, 046
    ''' (seznam partneru, prehled bonusu) a 023 (ImportEDI: EDIWSType); Nothing, kdyz radek nebo hodnota chybi.
    ''' </summary>
    Friend Shared Function HodnotaNastaveni(ByVal ID As Integer, ByVal Sloupec As String) As Object
        ' isnull(IDStredisko,-1)=-1 treats a NULL centre and centre -1 as the same general row;
        ' rows for a specific centre are not read. Sloupec is put into the SQL text as a column
        ' name.
        Return Database.Hodnota("SELECT " & Sloupec & " FROM SYSTEM_Kontakty_Settings WHERE IDPartner=@ID AND isnull(IDStredisko,-1)=-1", "@ID", ID)
    End Function

    Private Shared Function CisloNastaveni(ByVal ID As Integer, ByVal Sloupec As String) As Integer
        ' Val of the text form gives 0 for Nothing, NULL or non-numeric text, and stops at the
        ' first character that is not part of a number.
        Return CInt(Val(HodnotaNastaveni(ID, Sloupec) & ""))
    End Function

    ''' <summary>Zapise nastaveni do radku partnera; kdyz jeste neni, zalozi jej (stredisko -1).</summary>
    Friend Shared Sub ZapsatNastaveni(ByVal ID As Integer, ByVal Sloupec As String, ByVal Value As Object)
        ' Tries the update first. When Execute's result is 0 (no general row was updated), a row
        ' is inserted with centre -1. So the first write of any setting creates the row, and later
        ' writes update it.
        If Database.Execute("UPDATE SYSTEM_Kontakty_Settings SET " & Sloupec & "=@Value WHERE IDPartner=@ID AND isnull(IDStredisko,-1)=-1", "@Value", Value, "@ID", ID) = 0 Then
            ' The new row sets only the partner, the centre and this one column.
            Database.Execute("INSERT INTO SYSTEM_Kontakty_Settings (IDPartner, IDStredisko, " & Sloupec & ") VALUES (@ID, -1, @Value)", "@ID", ID, "@Value", Value)
        End If
    End Sub

    ''' <summary>Priznak zapsany jako 1/0.</summary>
    Private Shared Sub ZapsatNastaveni(ByVal ID As Integer, ByVal Sloupec As String, ByVal Value As Boolean)
        ' Flags are written as 1 or 0 and read back by the getters as nonzero or zero.
        ZapsatNastaveni(ID, Sloupec, If(Value, 1, 0))
    End Sub

    Public Shared Property CustomOrderOption(ByVal ID As Integer) As CustomOrderTypes
        Get
            ' A missing settings row gives 0, which is CustomOrderTypes.Standard.
            Return CType(CisloNastaveni(ID, "OrderCustom"), CustomOrderTypes)
        End Get
        Set(ByVal Value As CustomOrderTypes)
            ZapsatNastaveni(ID, "OrderCustom", CInt(Value))
        End Set
    End Property

    Public Shared Property CustomOrderProfileID(ByVal ID As Integer) As Integer
        Get
            ' -1 when no profile ID is stored.
            Return CInt(If(HodnotaNastaveni(ID, "OrderCustom_IDProfile"), -1))
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_IDProfile", Value)
        End Set
    End Property

    ''' <summary>
    ''' Each order mode keeps its settings in the settings row. Basic, Intraday, Stock and
    ''' StockProducent each have an allow flag, an alternative stock, a transport and a
    ''' take-back-order flag. PersonalFast has the same set without a transport.
    ''' </summary>
    Public Shared Property CustomOrder_BasicAllow(ByVal ID As Integer) As Boolean
        Get
            ' Any nonzero stored number counts as allowed. The setter goes through the Boolean
            ' overload and writes 1 or 0.
            Return CisloNastaveni(ID, "OrderCustom_Basic") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Basic", Value)
        End Set
    End Property

    ''' <summary>
    ''' A missing value reads as 0 through CisloNastaveni.
    ''' </summary>
    Public Shared Property CustomOrder_BasicIDAlternativeStock(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Basic_IDAlternativeStock")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Basic_IDAlternativeStock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_BasicIDTransport(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Basic_IDTransport")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Basic_IDTransport", Value)
        End Set
    End Property

    ''' <summary>
    ''' Nonzero means True; written as 1 or 0.
    ''' </summary>
    Public Shared Property CustomOrder_BasicTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_Basic_TakeBO") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Basic_TakeBO", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_IntradayAllow(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_Intraday") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Intraday", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_IntradayIDAlternativeStock(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Intraday_IDAlternativeStock")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Intraday_IDAlternativeStock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_IntradayIDTransport(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Intraday_IDTransport")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Intraday_IDTransport", Value)
        End Set
    End Property

    ''' <summary>
    ''' Nonzero means True; written as 1 or 0.
    ''' </summary>
    Public Shared Property CustomOrder_IntradayTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_Intraday_TakeBO") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Intraday_TakeBO", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_PersonalFastAllow(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_PersonalFast") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_PersonalFast", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_PersonalFastIDAlternativeStock(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_PersonalFast_IDAlternativeStock")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_PersonalFast_IDAlternativeStock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_PersonalFastTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_PersonalFast_TakeBO") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_PersonalFast_TakeBO", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockAllow(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_Stock") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Stock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockIDAlternativeStock(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Stock_IDAlternativeStock")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Stock_IDAlternativeStock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockIDTransport(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_Stock_IDTransport")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_Stock_IDTransport", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_Stock_TakeBO") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_Stock_TakeBO", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockProducentAllow(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_StockProducent") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_StockProducent", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockProducentIDAlternativeStock(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_StockProducent_IDAlternativeStock")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_StockProducent_IDAlternativeStock", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockProducentIDTransport(ByVal ID As Integer) As Integer
        Get
            Return CisloNastaveni(ID, "OrderCustom_StockProducent_IDTransport")
        End Get
        Set(ByVal Value As Integer)
            ZapsatNastaveni(ID, "OrderCustom_StockProducent_IDTransport", Value)
        End Set
    End Property

    Public Shared Property CustomOrder_StockProducentTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return CisloNastaveni(ID, "OrderCustom_StockProducent_TakeBO") <> 0
        End Get
        Set(ByVal Value As Boolean)
            ZapsatNastaveni(ID, "OrderCustom_StockProducent_TakeBO", Value)
        End Set
    End Property

    ''' <summary>
    ''' From here on the properties use SYSTEM_Kontakty columns again, not the settings row.
    ''' </summary>
    Public Shared Property ExcludeAutoFinisher(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "ExcludeAutoFinisher")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "ExcludeAutoFinisher", Value)
        End Set
    End Property

    ''' <summary>
    ''' Read trimmed but written as given, so any surrounding spaces are stored yet never returned.
    ''' </summary>
    Public Shared Property ExtID(ByVal ID As Integer) As String
        Get
            Return Text(ID, "ExtID")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "ExtID", Value)
        End Set
    End Property

    Public Shared Property ExtIDUse(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "ExtIDUse")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "ExtIDUse", Value)
        End Set
    End Property

    ''' <summary>
    ''' A missing owner reads as 0, not -1.
    ''' </summary>
    Public Shared Property IDVlastnik(ByVal ID As Integer) As Integer
        Get
            Return Cislo(ID, "ID_Vlastnik")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "ID_Vlastnik", Value)
        End Set
    End Property

    Public Shared Property JeDodavatel(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "JeDodavatel")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "JeDodavatel", Value)
        End Set
    End Property

    Public Shared Property Osloveni(ByVal ID As Integer) As String
        Get
            Return Text(ID, "Osloveni")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "Osloveni", Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as the enum's integer value and cast back on read; a missing value becomes the enum
    ''' member with value 0.
    ''' </summary>
    Public Shared Property PaymentTypeCorrection(ByVal ID As Integer) As Payments.Enums.PaymentTypes
        Get
            Return CType(Cislo(ID, "PaymentTypeCorrection"), Payments.Enums.PaymentTypes)
        End Get
        Set(ByVal Value As Payments.Enums.PaymentTypes)
            Nastavit(ID, "PaymentTypeCorrection", CInt(Value))
        End Set
    End Property

    Public Shared Property PlatceDPH(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "PlatceDPH")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "PlatceDPH", Value)
        End Set
    End Property

    Public Shared Property PredkontaceByPartner(ByVal ID As Integer) As String
        Get
            Return Text(ID, "PredkontaceByPartner")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "PredkontaceByPartner", Value)
        End Set
    End Property

    Public Shared Property PredkontaceUse(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "PredkontaceUse")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "PredkontaceUse", Value)
        End Set
    End Property

    Public Shared Property PriceListExportXMLConfig(ByVal ID As Integer) As String
        Get
            Return Text(ID, "PriceListExportXMLConfig")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "PriceListExportXMLConfig", Value)
        End Set
    End Property

    ''' <summary>
    ''' A partner-wide flag in SYSTEM_Kontakty. It is separate from the Refakturace(ID, IDDodavatel)
    ''' overload, which reads SYSTEM_Kontakty_Refakturace.
    ''' </summary>
    Public Shared Property Refakturace(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "Refakturace")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "Refakturace", Value)
        End Set
    End Property

    ''' <summary>
    ''' A decimal percentage read through Desetinne; a missing value reads as 0.
    ''' </summary>
    Public Shared Property RefakturaceProcenta(ByVal ID As Integer) As Double
        Get
            Return Desetinne(ID, "RefakturaceProcenta")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "RefakturaceProcenta", Value)
        End Set
    End Property

    Public Shared Property RequireDeliveryConfirmation(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "RequireDeliveryConfirmation")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "RequireDeliveryConfirmation", Value)
        End Set
    End Property

    Public Shared Property SPECConfiguration(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "SPECConfiguration")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "SPECConfiguration", Value)
        End Set
    End Property

    Public Shared Property SPECDOCLineEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "SPECDOCLineEnabled")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "SPECDOCLineEnabled", Value)
        End Set
    End Property

    ''' <summary>
    ''' Read through Cislo, so a stored decimal is rounded.
    ''' </summary>
    Public Shared Property SPECDOCLineNumber(ByVal ID As Integer) As Integer
        Get
            Return Cislo(ID, "SPECDOCLineNumber")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "SPECDOCLineNumber", Value)
        End Set
    End Property

    Public Shared Property SPECVATBase(ByVal ID As Integer) As Double
        Get
            Return Desetinne(ID, "SPECVATBase")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "SPECVATBase", Value)
        End Set
    End Property

    Public Shared Property SPECVATEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "SPECVATEnabled")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "SPECVATEnabled", Value)
        End Set
    End Property

    Public Shared Property SPECVATReduced(ByVal ID As Integer) As Double
        Get
            Return Desetinne(ID, "SPECVATReduced")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "SPECVATReduced", Value)
        End Set
    End Property

    Public Shared Property SYNCChargePercent_Merged(ByVal ID As Integer) As Double
        Get
            Return Desetinne(ID, "SYNCChargePercent_Merged")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "SYNCChargePercent_Merged", Value)
        End Set
    End Property

    Public Shared Property SYNCChargePercent_Separate(ByVal ID As Integer) As Double
        Get
            Return Desetinne(ID, "SYNCChargePercent_Separate")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "SYNCChargePercent_Separate", Value)
        End Set
    End Property

    Public Shared Property SYNCEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "SYNCEnabled")
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "SYNCEnabled", Value)
        End Set
    End Property

    Public Shared Property SYNCLogin(ByVal ID As Integer) As String
        Get
            Return Text(ID, "SYNCLogin")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "SYNCLogin", Value)
        End Set
    End Property

    Public Shared Property SYNCPwd(ByVal ID As Integer) As String
        Get
            Return Text(ID, "SYNCPwd")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "SYNCPwd", Value)
        End Set
    End Property

    ''' <summary>
    ''' A missing value reads as 0.
    ''' </summary>
    Public Shared Property SkupinaObjednavek(ByVal ID As Integer) As Integer
        Get
            Return Cislo(ID, "SkupinaObjednavek")
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "SkupinaObjednavek", Value)
        End Set
    End Property

    ''' <summary>
    ''' Read trimmed through Text; a missing value gives "".
    ''' </summary>
    Public Shared Property VariableSymbol(ByVal ID As Integer) As String
        Get
            Return Text(ID, "VariableSymbol")
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "VariableSymbol", Value)
        End Set
    End Property

#End Region

#Region "Dalsi udaje partnera"
    ''' <summary>Zpusob pridelovani bonusovych bodu (SYSTEM_Kontakty_Settings.BonusPointsType).</summary>
    Public Enum BunusPointsTypes
        ''' <summary>
        ''' Off, ppNONE and forbidden all equal 0, so a value of 0 read back matches any of these
        ''' names.
        ''' </summary>
        Off = 0
        ppNONE = 0
        StandardSetting = 1
        ppSYSTEM = 1
        ''' <summary>
        ''' Profil (2) goes with the profile ID kept in BonusPointsProfil.
        ''' </summary>
        Profil = 2
        ppPROFILE = 2
        forbidden = 0
    End Enum

    ''' <summary>Rezim objednavek partnera (SYSTEM_Kontakty_Settings.OrderCustom).</summary>
    Public Enum CustomOrderTypes
        Standard = 0
        Individual = 1
        Profile = 2
        ' Jak je jmenuje uzavreni kosiku (016): bez rezimu objednavek.
        Disabled = Standard
        None = Standard
    End Enum

    ''' <summary>Skupiny tiskopisu, pro ktere ma partner vychozi sestavu (sloupce DefaultReport_*).</summary>
    Public Enum DefaultReportGroup
        ''' <summary>
        ''' Several names share a value, and SkupinaSloupec turns each value into its first declared
        ''' name. E.g. Invoices, Faktura and Faktury all map to DefaultReport_Faktury.
        ''' </summary>
        Faktury = 1
        Paragony = 2
        Dobropisy = 3
        Vydejky = 4
        ''' <summary>
        ''' OrdersToSupplier (5) has a single name and maps to DefaultReport_OrdersToSupplier.
        ''' </summary>
        OrdersToSupplier = 5
        ''' <summary>Nakup: soupisy vracenych polozek dodavateli (027).</summary>
        Purchase = 6
        ' Jmena skupin, jak je uvadi tisk faktury (052); sloupec je podle prvniho jmena hodnoty.
        Invoices = Faktury
        DeliveryNotes = Vydejky
        ''' <summary>Dodaci listy - vydejky, jak je tiskne 052 (Tisk_Vydejka).</summary>
        DodacíListyVýdejky = 7
        ''' <summary>Skupiny, jak je jmenuje hromadny tisk dokladu (052 H_Tisk_Doklady); nabidky maji vlastni sloupec.</summary>
        Faktura = Faktury
        ''' <summary>
        ''' Vydejka and DeliveryNotes equal Vydejky (4), so they read DefaultReport_Vydejky.
        ''' </summary>
        Vydejka = Vydejky
        ''' <summary>
        ''' 50 is unique, so its column is DefaultReport_Nabidky.
        ''' </summary>
        Nabidky = 50
        ''' <summary>Skupiny, jak je jmenuje tisk paragonu a dobropisu (052).</summary>
        Paragon = Paragony
        ''' <summary>
        ''' VydaneDoklady equals Dobropisy (3), so it reads DefaultReport_Dobropisy.
        ''' </summary>
        VydaneDoklady = Dobropisy
    End Enum

    Public Shared Property DefaultPrintReportForGroup(ByVal ID As Integer, ByVal Group As DefaultReportGroup) As Integer
        Get
            ' The column name comes from SkupinaSloupec. E.g. Group Paragon gives
            ' DefaultReport_Paragony; a missing value reads as 0.
            Return Cislo(ID, "DefaultReport_" & SkupinaSloupec(Group))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "DefaultReport_" & SkupinaSloupec(Group), Value)
        End Set
    End Property

    ''' <summary>Nastaveni exportu ceniku do XML (tentyz sloupec jako PriceListExportXMLConfig).</summary>
    Public Shared Property PriceListXMLExportXMLConfig(ByVal ID As Integer) As String
        Get
            ' Same column, so reads are trimmed by Text and writes go through Nastavit.
            Return PriceListExportXMLConfig(ID)
        End Get
        Set(ByVal Value As String)
            PriceListExportXMLConfig(ID) = Value
        End Set
    End Property

    ''' <summary>Stupen provereni karty (ID_Provereni); uzivatel s nizsim ji nesmi otevrit.</summary>
    Public Shared Function Approving(ByVal ID As Integer) As Integer
        ' 0 when the partner has no level stored.
        Return Cislo(ID, "ID_Provereni")
    End Function

    Public Shared Function get_Approving(ByVal ID As Integer) As Integer
        ' Alias that returns the same value as Approving.
        Return Approving(ID)
    End Function

    ''' <summary>True, kdyz ma partner platne (nesmazane) vystrahy (SYSTEM_Kontakty_Vystrahy).</summary>
    Public Shared Function get_MaVystrahy(ByVal ID As Integer) As Boolean
        ' A NULL Deleted counts as not deleted, so such warnings are included.
        Return CInt(Database.Scalar("SELECT count(*) FROM SYSTEM_Kontakty_Vystrahy WHERE ID_Kontakt=@ID AND isnull(Deleted,0)=0", "@ID", ID)) > 0
    End Function

    ''' <summary>True, kdyz ma sidlo provozovny (SYSTEM_Kontakty s ID_Centraly sidla a Je_Provozovna=1).</summary>
    Public Shared Function MaProvozovny(ByVal ID As Integer) As Boolean
        ' Counts only rows with Je_Provozovna=1; a NULL there counts as not a branch.
        Return CInt(Database.Scalar("SELECT count(*) FROM SYSTEM_Kontakty WHERE ID_Centraly=@ID AND isnull(Je_Provozovna,0)=1", "@ID", ID)) > 0
    End Function

    ''' <summary>Materska karta subdealera (ID_Materska); -1, kdyz neni.</summary>
    Public Shared ReadOnly Property IDMaterska(ByVal ID As Integer) As Integer
        Get
            Dim v As Object = Hodnota(ID, "ID_Materska")
            ' Only Nothing gives -1. Any stored value goes through Val, so text that is not a
            ' number gives 0.
            If v Is Nothing Then Return -1
            Return CInt(Val(v & ""))
        End Get
    End Property

    ''' <summary>Stat partnera (sloupec Stat), jako IDStat.</summary>
    Public Shared ReadOnly Property IDCountry(ByVal ID As Integer) As Integer
        Get
            ' Forwards to the inherited IDStat.
            Return IDStat(ID)
        End Get
    End Property

    Public Shared ReadOnly Property Country(ByVal ID As Integer) As InterfaceDefinition.RALMETECCurrency.CountryInfo
        Get
            ' Looks up the country record by the partner's IDStat.
            Return Core.Shared.Country.Country(IDStat(ID))
        End Get
    End Property

    Public Shared ReadOnly Property Currency(ByVal ID As Integer) As Core.Shared.WorldRegions.Currency.CurrencyInfo
        Get
            ' IDCurrency gives -1 for a partner without a currency, and that -1 is what Currency
            ' receives.
            Return Core.Shared.WorldRegions.Currency.Currency(IDCurrency(ID))
        End Get
    End Property

    ''' <summary>Oblast partnera podle jeho statu (WorldRegions.Region).</summary>
    Public Shared ReadOnly Property Region(ByVal ID As Integer) As InterfaceDefinition.RALMETECCurrency.RegionInfo
        Get
            Return WorldRegions.Region.Region(IDStat(ID))
        End Get
    End Property

    ''' <summary>
    ''' Prijemce zbozi partnera (ID_PrijemceZbozi); kdyz neni nastaven, partner sam, jako ho vybere
    ''' ctlPartner (046) po vyhledani ("sidlo firmy"); -1 bez partnera.
    ''' </summary>
    Public Shared ReadOnly Property IDPrijemce(ByVal ID As Integer, ByVal ForDate As Date) As Integer
        Get
            Dim v As Integer = Cislo(ID, "ID_PrijemceZbozi")
            ' A positive ID_PrijemceZbozi wins; otherwise the partner itself if its ID is
            ' positive; otherwise -1. E.g. ID 12 with ID_PrijemceZbozi 0 gives 12, and ID 0 gives
            ' -1.
            Return If(v > 0, v, If(ID > 0, ID, -1))
        End Get
    End Property

    ''' <summary>Prida partnerovi kontakt (telefon, e-mail ...) typu IDTyp do SYSTEM_Kontakty_SeznamKontaktu.</summary>
    Public Shared Sub AddKontakt(ByVal ID As Integer, ByVal Kontakt As String, ByVal IDTyp As Integer)
        ' Each call inserts a new row, so adding the same contact twice stores it twice.
        Database.Execute("INSERT INTO SYSTEM_Kontakty_SeznamKontaktu (KontaktID, TypKontaktuID, ObsahKontaktu) VALUES (@ID, @Typ, @Kontakt)", "@ID", ID, "@Typ", IDTyp, "@Kontakt", Kontakt)
    End Sub

    ''' <summary>Zkopiruje cenove nastaveni (hladina, oblast, rezim, meny) partnera IDZdroj na partnery v seznamu.</summary>
    Public Shared Sub CopyPriceSetting(ByVal IDZdroj As Integer, ByVal Partneri As Collection)
        ' Each item is converted with CInt, so the collection must hold numbers or numeric
        ' strings. One UPDATE runs per target.
        For Each IDCil As Object In Partneri
            ' The comma join pairs target row C with source row Z. If the source ID does not exist
            ' the join is empty and the target is left unchanged.
            Database.Execute("UPDATE C SET CenovaSkupina=Z.CenovaSkupina, ID_Area=Z.ID_Area, Price_CustomerMode=Z.Price_CustomerMode, ID_Mena=Z.ID_Mena, ID_MenaCenik=Z.ID_MenaCenik FROM SYSTEM_Kontakty C, SYSTEM_Kontakty Z WHERE C.ID=@Cil AND Z.ID=@Zdroj", "@Cil", CInt(IDCil), "@Zdroj", IDZdroj)
        Next
    End Sub

    ''' <summary>
    ''' Slouci partnera IDOld do IDNew: doklady, objednavky, produkty a provozovny prevede na IDNew
    ''' a kartu IDOld odstrani. True, kdyz se to povedlo.
    ''' </summary>
    Public Shared Function SloucitPartnery(ByVal IDOld As Integer, ByVal IDNew As Integer) As Boolean
        ' The statements run as one batch, in order: documents, receipts, orders, products and
        ' branches are moved to @New, and only then is the IDOld row deleted. The delete therefore
        ' comes after the references listed here have moved.
        Dim cm As New SqlCommand("UPDATE DOKLADY SET ID_Kontakt=@New WHERE ID_Kontakt=@Old; " &
                                 "UPDATE DOKLADY_Prijemky SET ID_Dodavatel=@New WHERE ID_Dodavatel=@Old; " &
                                 "UPDATE OBJEDNAVKY SET ID_Kontakt=@New WHERE ID_Kontakt=@Old; " &
                                 "UPDATE SKLAD_Produkty SET ID_Dodavatel=@New WHERE ID_Dodavatel=@Old; " &
                                 "UPDATE SYSTEM_Kontakty SET ID_Centraly=@New WHERE ID_Centraly=@Old AND ID<>@Old; " &
                                 "DELETE FROM SYSTEM_Kontakty WHERE ID=@Old", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Old", IDOld)
            cm.Parameters.AddWithValue("@New", IDNew)
            cm.ExecuteNonQuery()
            ' True means the batch ran without an exception; it does not report how many rows were
            ' moved.
            Return True
        Catch ex As Exception
            ' Errors are reported through the handler and turned into False instead of being
            ' rethrown.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function
#End Region

#Region "Udaje partnera"
    ''' <summary>Udaje partnera pro doklady (PartnerInfo).</summary>
    Public Structure PartnerData
        Public ID As Integer
        Public Nazev As String
        Public nums_ICO As String
        Public Adresa_Ulice As String
        Public Adresa_Mesto As String
        ''' <summary>
        ''' Either the currency asked for or, when that was below 1, the partner's own ID_Mena.
        ''' </summary>
        Public IDCurrency As Integer
        Public NazevFirmy As String
        Public Adesa_PSC As String
        Public nums_DIC As String
        Public Adresa_Okres As String
        Public Adresa_Kraj As String
        Public Adresa_Stat As String
        ''' <summary>Prvni telefon partnera (kontakt druhu TEL).</summary>
        Public kontakt_Telefon As String
        ''' <summary>Bankovni ucet partnera v mene IDCurrency.</summary>
        Public BankovniUcet As Core.Shared.Setting.Structures.NastaveniBankovnihoUctu
    End Structure

    ''' <summary>Mena partnera (SYSTEM_Kontakty.ID_Mena); -1, kdyz nema zadnou.</summary>
    Public Shared Function IDCurrency(ByVal ID As Integer) As Integer
        Dim v As Integer = Cislo(ID, "ID_Mena")
        ' 0 or a missing value becomes -1.
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>
    ''' Udaje partnera ID (nazev, ICO, adresa) pro doklad v mene IDCurrency (-1: mena partnera).
    ''' Neexistujici partner da prazdne udaje.
    ''' </summary>
    Public Shared Function PartnerInfo(ByVal ID As Integer, ByVal IDCurrency As Integer) As PartnerData
        ' Starts with empty strings so that a partner that is not found still returns non-null
        ' text fields.
        Dim r As New PartnerData With {.ID = ID, .Nazev = "", .nums_ICO = "", .Adresa_Ulice = "", .Adresa_Mesto = "", .IDCurrency = IDCurrency, .NazevFirmy = "", .Adesa_PSC = "",
                                       .nums_DIC = "", .Adresa_Okres = "", .Adresa_Kraj = "", .Adresa_Stat = "", .kontakt_Telefon = ""}
        ' The subquery takes the partner's first TEL-type contact by lowest contact ID. Contact
        ' types come from the a_Ciselnik list chosen by Import.CiselnikDruhuKontaktu.
        Dim cm As New SqlCommand("SELECT NazevFirmy, ICO, Ulice, Mesto, PSC, ID_Mena, DIC, Okres, Kraj, Stat, " &
                                 "(SELECT TOP 1 K.ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu K JOIN a_Ciselnik T ON K.TypKontaktuID=T.ID WHERE K.KontaktID=SYSTEM_Kontakty.ID AND T.CiselnikID=@Druhy AND T.Val_2='TEL' ORDER BY K.ID) AS Telefon " &
                                 "FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Druhy", Import.CiselnikDruhuKontaktu)
            rd = cm.ExecuteReader
            If rd.Read Then
                r.Nazev = Trim(rd("NazevFirmy") & "")
                r.nums_DIC = Trim(rd("DIC") & "")
                r.Adresa_Okres = Trim(rd("Okres") & "")
                r.Adresa_Kraj = Trim(rd("Kraj") & "")
                ' Stat holds a country ID. Only positive IDs are looked up; otherwise Adresa_Stat
                ' stays empty.
                If Val(rd("Stat") & "") > 0 Then r.Adresa_Stat = Core.Shared.Country.Country(CInt(Val(rd("Stat") & ""))).CountryName & ""
                r.kontakt_Telefon = Trim(rd("Telefon") & "")
                r.nums_ICO = Trim(rd("ICO") & "")
                r.Adresa_Ulice = Trim(rd("Ulice") & "")
                r.Adresa_Mesto = Trim(rd("Mesto") & "")
                ' Gets the same trimmed NazevFirmy value as Nazev.
                r.NazevFirmy = r.Nazev
                r.Adesa_PSC = Trim(rd("PSC") & "")
                ' When IDCurrency is below 1, the partner's ID_Mena replaces it, and a NULL there
                ' gives 0. E.g. called with -1 for a partner in currency 2, both the result and
                ' the bank account use 2.
                If IDCurrency < 1 Then r.IDCurrency = CInt(Val(rd("ID_Mena") & ""))
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        ' Uses the currency settled above, and runs even when the partner row was not found.
        r.BankovniUcet = BankovniUcet(ID, r.IDCurrency)
        Return r
    End Function
#End Region


    ''' <summary>Bankovní účet partnera v dané měně.</summary>
    Public Shared Function BankovniUcet(ByVal ID As Integer, ByVal IDMena As Integer) As Core.Shared.Setting.Structures.NastaveniBankovnihoUctu
        ' Forwards to the shared bank and cash settings lookup with the partner ID and currency.
        Return Core.Shared.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(ID, IDMena)
    End Function



    ''' <summary>Splatnost faktur partnera ve dnech (SYSTEM_Kontakty.Splatnost, jinak 14).</summary>
    Public Shared Function Maturity(ByVal ID As Integer) As Integer
        Dim v As Object = Hodnota(ID, "Splatnost")
        ' Only a Nothing result gives 14. A stored number is converted with CInt, so 30 gives 30.
        Return If(v Is Nothing, 14, CInt(v))
    End Function



    ''' <summary>Jmeno skupiny ve sloupci DefaultReport_*: prvni jmeno jeji hodnoty v poradi deklarace.</summary>
    Private Shared Function SkupinaSloupec(ByVal Group As DefaultReportGroup) As String
        ' Reflection lists the enum's public static fields, and First takes one whose value equals
        ' Group. A value with no declared name, e.g. CType(8, DefaultReportGroup), makes First
        ' throw InvalidOperationException.
        Return GetType(DefaultReportGroup).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).First(Function(f) CInt(f.GetValue(Nothing)) = CInt(Group)).Name
    End Function
    ''' <summary>Dodavateli se na skladovy stitek tiskne cizi kod polozky (SYSTEM_Kontakty.TisknoutCiziKodNaSkladovyStitek = 1).</summary>
    Public Shared Function TisknoutCiziKodNaSkladovyStitek(ByVal ID As Integer) As Boolean
        ' Unlike Priznak, which accepts any nonzero number, only exactly 1 counts here, so a
        ' stored 2 gives False.
        Return Desetinne(ID, "TisknoutCiziKodNaSkladovyStitek") = 1
    End Function
End Class
End Namespace
