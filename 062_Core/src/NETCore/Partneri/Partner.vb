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

    Private Shared Function Sloupec(ByVal ID As Integer, ByVal Sql As String) As Object
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Má partner vlastní předkontaci pro export do účetnictví (SYSTEM_Kontakty.Predkontace)?</summary>
    Public Shared Function PredkontaceUse(ByVal ID As Integer) As Boolean
        Return PredkontaceByPartner(ID).Length > 0
    End Function

    Public Shared Function PredkontaceByPartner(ByVal ID As Integer) As String
        Return Trim(Sloupec(ID, "SELECT Predkontace FROM SYSTEM_Kontakty WHERE ID=@ID") & "")
    End Function

    ''' <summary>Má partner své číslo v cizím (účetním) systému (SYSTEM_Kontakty.ExtID)?</summary>
    Public Shared Function ExtIDUse(ByVal ID As Integer) As Boolean
        Return ExtID(ID).Length > 0
    End Function

    Public Shared Function ExtID(ByVal ID As Integer) As String
        Return Trim(Sloupec(ID, "SELECT ExtID FROM SYSTEM_Kontakty WHERE ID=@ID") & "")
    End Function

    ''' <summary>Splatnost faktur partnera ve dnech (SYSTEM_Kontakty.Splatnost, jinak 14).</summary>
    Public Shared Function Maturity(ByVal ID As Integer) As Integer
        Dim v As Object = Sloupec(ID, "SELECT Splatnost FROM SYSTEM_Kontakty WHERE ID=@ID")
        Return If(v Is Nothing OrElse IsDBNull(v), 14, CInt(v))
    End Function

    ''' <summary>Bankovní účet partnera v dané měně.</summary>
    Public Shared Function BankovniUcet(ByVal ID As Integer, ByVal IDMena As Integer) As Core.Shared.Setting.Structures.NastaveniBankovnihoUctu
        Return Core.Shared.Setting.SettingForBankaPokladnaUhrady.BankovniUcet(ID, IDMena)
    End Function

End Class
End Namespace
