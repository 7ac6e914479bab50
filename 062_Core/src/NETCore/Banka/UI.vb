Imports System.Data.SqlClient

Namespace NETCore.Banka
''' <summary>
''' Parovani plateb z bankovnich vypisu (BANKA_Vypisy_Polozky) s doklady: platba se zapise jako
''' uhrada dokladu (DOKLADY_Uhrady, druh FirmaBP).
''' </summary>
Public Class UI

    ''' <summary>
    ''' Sparuje platbu IDPlatba s dokladem IDDoklad. S UhraditZbytek se uhradi nejvyse to, co
    ''' dokladu zbyva uhradit; bez nej (novy doklad, ktery jeste castku nema) cela platba.
    ''' </summary>
    Public Shared Sub Sparovat(ByVal IDPlatba As Integer, ByVal IDDoklad As Integer, ByVal Prepocitat As Boolean, ByVal Dorovnat As Boolean, ByVal UhraditZbytek As Boolean)
        Dim p As DataRow = Platba(IDPlatba)
        If p Is Nothing Then Exit Sub
        Dim Castka As Double = Math.Abs(Database.cSysnum(p("Castka") & "")) - Math.Abs(Database.cSysnum(p("Sparovano") & ""))
        If UhraditZbytek Then Castka = Math.Min(Castka, Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit_Cizi)
        If Castka <= 0 Then Exit Sub
        Core.Uhrady.Uhrada.Create(IDDoklad, IDPlatba, Payments.Enums.PaymentDocTypes.FirmaBP, 1, CInt(Val(p("ID_Mena") & "")), Castka, If(IsDBNull(p("Datum_Splatnost")), Now, CDate(p("Datum_Splatnost"))), "", False, 1, False)
        If Dorovnat Then Core.Uhrady.Uhrada.Dorovnat(IDDoklad)
    End Sub

    ''' <summary>
    ''' Automaticke parovani: kazda platba, ktera jeste neni cela sparovana, se sparuje s
    ''' neuhrazenym dokladem se stejnym variabilnim symbolem (vypis ho drzi jako cislo, u dokladu se
    ''' uvodni nuly nepocitaji: 6 = 000006). True, kdyz se neco sparovalo.
    ''' </summary>
    Public Shared Function Parovani() As Boolean
        Dim dt As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT P.ID, D.ID AS ID_Doklad FROM BANKA_Vypisy_Polozky P JOIN DOKLADY D ON REPLACE(LTRIM(REPLACE(D.VariabilniSymbol, '0', ' ')), ' ', '0')=CAST(P.VarSymbol AS nvarchar(20)) " &
                                     "WHERE isnull(P.VarSymbol,'')<>'' AND isnull(D.Je_Uhrazeno,0) NOT IN (@Uhrazeno) " &
                                     "AND abs(isnull(P.Castka,0)) > (SELECT isnull(sum(abs(U.Castka_Cizi)),0) FROM DOKLADY_Uhrady U WHERE U.ID_Uhrada=P.ID AND U.ID_Uhrada_Typ=@Typ) ORDER BY P.ID", cn)
            cm.Parameters.AddWithValue("@Uhrazeno", CInt(Doklady.UniversalController.StavDokladu.Uhrazeno))
            cm.Parameters.AddWithValue("@Typ", CInt(Payments.Enums.PaymentDocTypes.FirmaBP))
            dt.Load(cm.ExecuteReader)
        End Using
        For Each r As DataRow In dt.Rows
            Sparovat(CInt(r("ID")), CInt(r("ID_Doklad")), True, True, True)
        Next
        Return dt.Rows.Count > 0
    End Function

    ''' <summary>Platba s castkou, ktera je z ni uz sparovana (Sparovano).</summary>
    Private Shared Function Platba(ByVal ID As Integer) As DataRow
        Dim dt As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT P.Castka, P.ID_Mena, P.Datum_Splatnost, (SELECT isnull(sum(U.Castka_Cizi),0) FROM DOKLADY_Uhrady U WHERE U.ID_Uhrada=P.ID AND U.ID_Uhrada_Typ=@Typ) AS Sparovano " &
                                     "FROM BANKA_Vypisy_Polozky P WHERE P.ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Typ", CInt(Payments.Enums.PaymentDocTypes.FirmaBP))
            dt.Load(cm.ExecuteReader)
        End Using
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function
End Class
End Namespace
