Namespace NETCore.Partneri
''' <summary>
''' Partneri (SYSTEM_Kontakty): udaje drzi Core.Shared.Partneri.Partner (038), tato trida je dedi a
''' pridava rozhrani casti Partneri (SetNew/GetNew) a odstraneni partnera.
''' </summary>
Public Class Partner
    Inherits Core.[Shared].Partneri.Partner

    Private Shared iInterface As IxlezaInterface_Partner = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Partner)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_Partner
        Return iInterface
    End Function

    ''' <summary>Nazev partnera (bez udaju distributora).</summary>
    Public Overloads Shared ReadOnly Property Nazev(ByVal ID As Integer) As String
        Get
            Return Nazev(ID, False)
        End Get
    End Property

    ''' <summary>
    ''' Vysledek Delete. Dvojice jmen (OK/Deleted ...) nesou stejnou hodnotu; volajici pouzivaji obe.
    ''' </summary>
    Public Enum DeleteResponse
        Cancelled = 0
        OK = 1
        Deleted = 1
        DeleteError = 2
        ErrorOccurred = 2
        UndeletableVazby = 3
        Undeletable = 3
        UnderApprovationLevel = 4
        NoApproved = 4
        UnderAccessRightLevel = 5
        NoRights = 5
    End Enum

    ''' <summary>
    ''' Odstrani partnera. Nejde to, kdyz ma karta vyssi provereni (ID_Provereni) nez prihlaseny
    ''' uzivatel (supervisor smi vse), nebo kdyz se k ni vztahuji doklady, objednavky, karty zbozi
    ''' ci provozovny. S Ask=True se nejdriv zepta uzivatele.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Ask As Boolean) As DeleteResponse
        Dim cm As New SqlCommand("", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
            If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
                cm.CommandText = "SELECT count(*) FROM SYSTEM_Kontakty WHERE ID=@ID AND isnull(ID_Provereni,0) > (SELECT isnull(max(ID_Provereni),0) FROM UZIVATELE WHERE ID=@IDUser)"
                If CInt(cm.ExecuteScalar) > 0 Then Return DeleteResponse.UnderApprovationLevel
            End If
            cm.CommandText = "SELECT (SELECT count(*) FROM DOKLADY_Prijemky WHERE ID_Dodavatel=@ID OR ID_Prijemce=@ID) + " &
                             "(SELECT count(*) FROM OBJEDNAVKY WHERE ID_Kontakt=@ID OR ID_Prijemce=@ID) + " &
                             "(SELECT count(*) FROM SKLAD_Produkty WHERE ID_Dodavatel=@ID) + " &
                             "(SELECT count(*) FROM SYSTEM_Kontakty WHERE ID_Centraly=@ID AND ID<>@ID)"
            If CInt(cm.ExecuteScalar) > 0 Then Return DeleteResponse.UndeletableVazby
            If Ask AndAlso Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný záznam?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Return DeleteResponse.Cancelled
            cm.CommandText = "DELETE FROM SYSTEM_Kontakty WHERE ID=@ID"
            cm.ExecuteNonQuery()
            Return DeleteResponse.OK
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return DeleteResponse.DeleteError
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zkratka dodavatele (SYSTEM_Kontakty.JeDodavatel_Zkratka); prazdna, kdyz partner neni.
    ''' </summary>
    Public Shared ReadOnly Property ZkratkaDodavatele(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT JeDodavatel_Zkratka FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property


    ''' <summary>Bankovni ucet partnera (SYSTEM_Kontakty_CislaUctu).</summary>
    Public Structure BankovniUcetPartnera
        Public ID As Integer
        Public IDKontakt As Integer
        Public Ucet_Predcisli As String
        Public Ucet_Cislo As String
        Public KodBanky As String
        Public IBAN As String
        Public IDMena As Integer
        Public JeHlavni As Boolean
        Public JeOvereny As Boolean
        Public JeUzamcen As Boolean
    End Structure

    ''' <summary>Ucet partnera podle ID uctu; neznamy ucet ma ID -1.</summary>
    Public Shared Function BankovniUcetInfo(ByVal IDUcet As Integer) As BankovniUcetPartnera
        Return UcetPartnera("SELECT * FROM SYSTEM_Kontakty_CislaUctu WHERE ID=@A", IDUcet, 0)
    End Function

    ''' <summary>
    ''' Ucet partnera pro platby v dane mene, hlavni prvni; neni-li v te mene zadny, hlavni ucet
    ''' partnera. ID -1, kdyz partner zadny ucet nema.
    ''' </summary>
    Public Shared Function BankovniUcet(ByVal IDKontakt As Integer, ByVal IDMena As Integer) As BankovniUcetPartnera
        Return UcetPartnera("SELECT * FROM SYSTEM_Kontakty_CislaUctu WHERE KontaktID=@A ORDER BY CASE WHEN ID_Mena=@B THEN 0 ELSE 1 END, isnull(Je_Hlavni,0) DESC, ID", IDKontakt, IDMena)
    End Function

    Private Shared Function UcetPartnera(ByVal Sql As String, ByVal A As Integer, ByVal B As Integer) As BankovniUcetPartnera
        Dim u As New BankovniUcetPartnera With {.ID = -1, .IDKontakt = -1, .Ucet_Predcisli = "", .Ucet_Cislo = "", .KodBanky = "", .IBAN = "", .IDMena = -1}
        Dim dt As New DataTable
        Using cn As SqlClient.SqlConnection = Database.Connection
            Dim cm As New SqlClient.SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@A", A)
            cm.Parameters.AddWithValue("@B", B)
            dt.Load(cm.ExecuteReader)
        End Using
        If dt.Rows.Count = 0 Then Return u
        Dim r As DataRow = dt.Rows(0)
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
        Dim Cisla As String = Utils.UtilsString.ExtractNumbers(Ucet)
        If Cisla.Length = 0 Then Return -1
        Dim Vzor As String
        Select Case Metoda
            Case Core.Enums.MetodaHledani.Zacina : Vzor = Cisla & "%"
            Case Core.Enums.MetodaHledani.Konci : Vzor = "%" & Cisla
            Case Core.Enums.MetodaHledani.Presne : Vzor = Cisla
            Case Else : Vzor = "%" & Cisla & "%"
        End Select
        Using cn As SqlClient.SqlConnection = Database.Connection
            Dim cm As New SqlClient.SqlCommand("SELECT TOP 1 KontaktID FROM SYSTEM_Kontakty_CislaUctu " &
                "WHERE isnull(CisloUctu_Predcisli,'') + isnull(CisloUctu_Text,'') + isnull(CisloUctu_KodBanky,'') LIKE @V " &
                "OR replace(isnull(IBAN,''),' ','') LIKE @V ORDER BY isnull(Je_Hlavni,0) DESC, ID", cn)
            cm.Parameters.AddWithValue("@V", Vzor)
            Dim v As Object = cm.ExecuteScalar
            If v Is Nothing OrElse IsDBNull(v) Then Return -1
            Return CInt(v)
        End Using
    End Function
End Class
End Namespace
