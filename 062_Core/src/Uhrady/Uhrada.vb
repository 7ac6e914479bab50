Imports System.Data.SqlClient

Namespace Uhrady
''' <summary>
''' Úhrady dokladů (DOKLADY_Uhrady): seznam úhrad dokladu, nová úhrada platbou (banka,
''' pokladna ...) a haléřové dorovnání. Po každé změně se stav úhrady dokladu (Je_Uhrazeno)
''' spočte znovu z jeho úhrad.
''' </summary>
Public Class Uhrada
    ''' <summary>Otevře seznam úhrad dokladu.</summary>
    Public Shared Sub UHRADY_Show(ByVal IDDoklad As Integer)
        Dim f As New FrmSeznamUhrad(IDDoklad)
        NETCore.UserInterface.MainForm.GetNew.AddForm(f)
    End Sub

    ''' <summary>
    ''' Zapíše úhradu dokladu platbou IDPlatba typu TypPlatby (-1 bez platby): Castka v měně
    ''' IDMena (Castka_Cizi), v domácí měně Castka krát Kurz (kurz do 0 je 1). Smer, Dotaz a
    ''' Otevrit volající předávají; úhrada je vždy kladná částka ve směru dokladu. Vrací ID úhrady.
    ''' </summary>
    Public Shared Function Create(ByVal IDDoklad As Integer, ByVal IDPlatba As Integer, ByVal TypPlatby As NETCore.Payments.Enums.PaymentDocTypes, ByVal Smer As Integer, ByVal IDMena As Integer, ByVal Castka As Double, ByVal Datum As Date, ByVal Poznamka As String, ByVal Dotaz As Boolean, ByVal Kurz As Double, ByVal Otevrit As Boolean) As Integer
        If Kurz <= 0 Then Kurz = 1
        Dim ID As Integer
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("INSERT INTO DOKLADY_Uhrady (ID_Doklad, ID_Platba, TypPlatby, ID_Mena, Datum, Castka, Castka_Cizi, Poznamka) " &
                                     "VALUES (@Doklad, @Platba, @Typ, @Mena, @Datum, @Castka, @Cizi, @Poznamka); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@Platba", IDPlatba)
            cm.Parameters.AddWithValue("@Typ", CInt(TypPlatby))
            cm.Parameters.AddWithValue("@Mena", IDMena)
            cm.Parameters.AddWithValue("@Datum", If(Datum = Nothing, Now, Datum))
            cm.Parameters.AddWithValue("@Castka", Math.Round(Math.Abs(Castka) * Kurz, 2))
            cm.Parameters.AddWithValue("@Cizi", Math.Round(Math.Abs(Castka), 2))
            cm.Parameters.AddWithValue("@Poznamka", If(Poznamka, ""))
            ID = CInt(cm.ExecuteScalar)
        End Using
        Prepocitat(IDDoklad)
        Return ID
    End Function

    ''' <summary>
    ''' Haléřové dorovnání: zbývá-li dokladu uhradit méně než 1 (a víc než nic), zapíše úhradu
    ''' zbytku, takže doklad je uhrazen.
    ''' </summary>
    Public Shared Sub Dorovnat(ByVal IDDoklad As Integer)
        Dim c As NETCore.Doklady.UniversalController.CastkaDokladu = NETCore.Doklady.UniversalController.Castka(IDDoklad)
        If c.Castka_ZbyvaUhradit_Cizi >= 0.005 AndAlso c.Castka_ZbyvaUhradit_Cizi < 1 Then
            Dim Kurz As Double = If(c.Castka_Cizi <> 0, c.Castka / c.Castka_Cizi, 1)
            Create(IDDoklad, -1, NETCore.Payments.Enums.PaymentDocTypes.Dorovnani, 1, c.IDMenaCizi, c.Castka_ZbyvaUhradit_Cizi, Now, "Haléřové vyrovnání", False, Kurz, False)
        End If
    End Sub

    ''' <summary>Smaže úhradu a spočte znovu stav úhrady jejího dokladu.</summary>
    Public Shared Sub Delete(ByVal IDUhrada As Integer)
        Dim IDDoklad As Integer
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("SELECT ID_Doklad FROM DOKLADY_Uhrady WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDUhrada)
            IDDoklad = CInt(Val(cm.ExecuteScalar & ""))
            cm.CommandText = "DELETE FROM DOKLADY_Uhrady WHERE ID=@ID"
            cm.ExecuteNonQuery()
        End Using
        If IDDoklad > 0 Then Prepocitat(IDDoklad)
    End Sub

    ''' <summary>Stav úhrady dokladu (Je_Uhrazeno) podle jeho úhrad; doklad ve zpracování zůstává.</summary>
    Private Shared Sub Prepocitat(ByVal IDDoklad As Integer)
        If NETCore.Doklady.UniversalController.StavZavazku(IDDoklad) = NETCore.Doklady.UniversalController.StavyZavazku.VeZpracovani AndAlso
           NETCore.Doklady.UniversalController.Castka(IDDoklad).Uhrada <> NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then Exit Sub
        NETCore.Doklady.UniversalController.StavZavazku(IDDoklad) = NETCore.Doklady.UniversalController.StavyZavazku.Nic
    End Sub
End Class
End Namespace
