Imports System.Data.SqlClient

Namespace Uhrady

    ''' <summary>Úhrady dokladů (DOKLADY_Uhrady).</summary>
    Public Class Uhrada

        ''' <summary>
        ''' Zapíše úhradu načtenou importem jako Create: IsCizi: částka je v cizí měně dokladu
        ''' (Castka_Cizi), jinak v základní (Castka); druhou částku dá kurz dokladu. Reversed (obrácený
        ''' import): částka se bere v cizí měně vždy. Pak spočte stav úhrady dokladu.
        ''' </summary>
        Public Shared Function CreateByImport(ByVal IDDoklad As Integer, ByVal Castka As Double, ByVal Datum As Date, ByVal IsCizi As Boolean, ByVal Reversed As Boolean) As Integer
            Dim Cizi As Boolean = IsCizi OrElse Reversed
            Dim Kurz As Double = NETCore.Doklady.UniversalController.Castka(IDDoklad).Kurz
            Dim ID As Integer = CInt(Core.NETCore.Database.Scalar("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka, Castka_Cizi, Castka_Uhrady) VALUES (@ID_Doklad, @Datum, @Castka, @Castka_Cizi, @Castka_Uhrady); SELECT SCOPE_IDENTITY()", "@ID_Doklad", IDDoklad, "@Datum", Datum, "@Castka", If(Cizi, Castka * Kurz, Castka), "@Castka_Cizi", If(Cizi, Castka, Castka / Kurz), "@Castka_Uhrady", Castka))
            Prepocitat(IDDoklad)
            Return ID
        End Function

    
    ''' <summary>
    ''' Zapise uhradu dokladu IDDoklad platbou IDUhrada (napr. pokladnim dokladem) druhu Typ, formou
    ''' uhrady IDFormaUhrady, v mene IDMena: Castka je v mene dokladu (Castka_Cizi), v zakladni mene
    ''' je Castka * Kurz (Kurz pod 0 = 1). Vraci ID uhrady. Automaticky a Zauctovat ukladaji priznaky
    ''' uhrady.
    ''' </summary>
    Public Shared Function Create(ByVal IDDoklad As Integer, ByVal IDUhrada As Integer, ByVal Typ As NETCore.Payments.Enums.PaymentDocTypes, ByVal IDFormaUhrady As Integer, ByVal IDMena As Integer, ByVal Castka As Double, ByVal Datum As Date, ByVal Poznamka As String, ByVal Automaticky As Boolean, ByVal Kurz As Double, ByVal Zauctovat As Boolean) As Integer
        If Kurz < 0 Then Kurz = 1
        Dim Cmd As New SqlCommand("INSERT INTO DOKLADY_Uhrady (ID_Doklad, ID_Uhrada, ID_Uhrada_Typ, ID_FormaUhrady, ID_Mena, Castka_Cizi, Castka, Kurz, Datum, Poznamka, Automaticky, Zauctovat, ID_Uzivatel) " &
                                  "VALUES (@IDDoklad, @IDUhrada, @Typ, @IDFormaUhrady, @IDMena, @Castka, @CastkaZakladni, @Kurz, @Datum, @Poznamka, @Automaticky, @Zauctovat, @IDUzivatel); SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@IDDoklad", IDDoklad)
            Cmd.Parameters.AddWithValue("@IDUhrada", IDUhrada)
            Cmd.Parameters.AddWithValue("@Typ", CInt(Typ))
            Cmd.Parameters.AddWithValue("@IDFormaUhrady", IDFormaUhrady)
            Cmd.Parameters.AddWithValue("@IDMena", IDMena)
            Cmd.Parameters.AddWithValue("@Castka", Castka)
            Cmd.Parameters.AddWithValue("@CastkaZakladni", Castka * Kurz)
            Cmd.Parameters.AddWithValue("@Kurz", Kurz)
            Cmd.Parameters.AddWithValue("@Datum", Datum)
            Cmd.Parameters.AddWithValue("@Poznamka", Poznamka)
            Cmd.Parameters.AddWithValue("@Automaticky", If(Automaticky, 1, 0))
            Cmd.Parameters.AddWithValue("@Zauctovat", If(Zauctovat, 1, 0))
            Cmd.Parameters.AddWithValue("@IDUzivatel", CurrentConnection.mdCurrent.User.ID)
            Dim ID As Integer = CInt(Val(Cmd.ExecuteScalar & ""))
            Prepocitat(IDDoklad)
            Return ID
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    ''' <summary>Otevře seznam úhrad dokladu.</summary>
    Public Shared Sub UHRADY_Show(ByVal IDDoklad As Integer)
        Dim f As New FrmSeznamUhrad(IDDoklad)
        NETCore.UserInterface.MainForm.GetNew.AddForm(f)
    End Sub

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

    ''' <summary>
    ''' Uhradí doklady zápočtu IDZapocet (DOKLADY_Zapocty) jejich započtenými částkami v cizí měně;
    ''' doklad, který tento zápočet už uhradil, přeskočí.
    ''' </summary>
    Public Shared Sub DorovnatSouvisejici(ByVal IDZapocet As Integer)
        Dim t As New DataTable
        Using cn As SqlConnection = NETCore.Database.Connection
            Dim cm As New SqlCommand("SELECT Z.ID_Doklad, Z.ID_Mena_Cizi, Z.Castka_Pouzita_Cizi, Z.Kurz FROM DOKLADY_Zapocty Z WHERE Z.ID_Zapocet=@ID " &
                                     "AND NOT EXISTS (SELECT 1 FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=Z.ID_Doklad AND U.ID_Uhrada=@ID AND U.ID_Uhrada_Typ=@Typ)", cn)
            cm.Parameters.AddWithValue("@ID", IDZapocet)
            cm.Parameters.AddWithValue("@Typ", CInt(NETCore.Payments.Enums.PaymentDocTypes.Zapocet))
            t.Load(cm.ExecuteReader)
        End Using
        Dim Cislo As String = NETCore.Doklady.UniversalController.Cislo(IDZapocet)
        For Each r As DataRow In t.Rows
            Create(CInt(r("ID_Doklad")), IDZapocet, NETCore.Payments.Enums.PaymentDocTypes.Zapocet, CInt(NETCore.Payments.Enums.PaymentTypes.Zapocet), CInt(Val(r("ID_Mena_Cizi") & "")),
                   Math.Abs(NETCore.Database.cSysnum(r("Castka_Pouzita_Cizi") & "")), Now, "Zápočet " & Cislo, True, NETCore.Database.cSysnum(r("Kurz") & ""), False)
        Next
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

    ''' <summary>
    ''' Smaže všechny úhrady, které zapsal pokladní doklad IDPlatba (příjmový nebo výdajový), a
    ''' spočte znovu stav úhrady jejich dokladů. False, když se to nepovedlo.
    ''' </summary>
    Public Shared Function DeleteByPaymentID(ByVal IDPlatba As Integer) As Boolean
        Try
            Dim dt As New DataTable
            Using cn As SqlConnection = NETCore.Database.Connection
                Dim cm As New SqlCommand("SELECT ID FROM DOKLADY_Uhrady WHERE ID_Uhrada=@ID AND ID_Uhrada_Typ IN (@P, @V)", cn)
                cm.Parameters.AddWithValue("@ID", IDPlatba)
                cm.Parameters.AddWithValue("@P", CInt(NETCore.Payments.Enums.PaymentDocTypes.Receipt))
                cm.Parameters.AddWithValue("@V", CInt(NETCore.Payments.Enums.PaymentDocTypes.Vydajovy))
                dt.Load(cm.ExecuteReader)
            End Using
            For Each r As DataRow In dt.Rows
                Delete(CInt(r("ID")))
            Next
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ''' <summary>Stav úhrady dokladu (Je_Uhrazeno) podle jeho úhrad; doklad ve zpracování zůstává.</summary>
    Private Shared Sub Prepocitat(ByVal IDDoklad As Integer)
        If NETCore.Doklady.UniversalController.StavZavazku(IDDoklad) = NETCore.Doklady.UniversalController.StavyZavazku.VeZpracovani AndAlso
           NETCore.Doklady.UniversalController.Castka(IDDoklad).Uhrada <> NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then Exit Sub
        NETCore.Doklady.UniversalController.StavZavazku(IDDoklad) = NETCore.Doklady.UniversalController.StavyZavazku.Nic
    End Sub
End Class

End Namespace
