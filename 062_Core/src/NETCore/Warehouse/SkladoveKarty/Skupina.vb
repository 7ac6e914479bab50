Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Drzi rozhrani skladovych skupin, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Skupina
    Private Shared iInterface As IxlezaInterface_Skupina = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Skupina)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Skupina
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Karty produktu skupiny IDSkupina ve skladu IDSklad s jejich stavem (MJ_FIFO), serazene podle ID
    ''' karty; s JenSkladem jen karty se stavem nad nulou.
    ''' </summary>
    Public Shared Function PrehledKaret(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal JenSkladem As Boolean) As SortedList(Of Integer, Double)
        Dim Karty As New SortedList(Of Integer, Double)
        Dim cm As New SqlCommand("SELECT SKLAD_Karty.ID, isnull(SKLAD_Karty.MJ_FIFO,0) as MJ FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " &
                                 "WHERE SKLAD_Produkty.ID_Parent=@Skupina AND SKLAD_Karty.ID_Sklad=@Sklad AND (@Jen=0 OR isnull(SKLAD_Karty.MJ_FIFO,0) > 0)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Jen", If(JenSkladem, 1, 0))
            rd = cm.ExecuteReader
            While rd.Read
                Karty(CInt(rd("ID"))) = CDbl(rd("MJ"))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return Karty
    End Function

    ''' <summary>
    ''' Stav skupiny IDSkupina ve skladu IDSklad (soucet MJ_FIFO jejich karet), jak ho pocita
    ''' Core.Shared...Skupina.MJSkladem; posledni priznak na souctu nic nemeni.
    ''' </summary>
    Public Shared Function MJSkladem(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal VsechnySklady As Boolean, ByVal JenHlavni As Boolean, ByVal Aktualni As Boolean) As Double
        Return Core.Shared.NETCore.Sklad.SkladoveKarty.Skupina.MJSkladem(IDSkupina, IDSklad, VsechnySklady, JenHlavni)
    End Function

    ''' <summary>Rezervovane mnozstvi skupiny IDSkupina ve skladu IDSklad (soucet MJ_Rezervace jejich karet).</summary>
    Public Shared Function MJRezervace(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Dim cm As New SqlCommand("SELECT sum(isnull(SKLAD_Karty.MJ_Rezervace,0)) FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " &
                                 "WHERE SKLAD_Produkty.ID_Parent=@Skupina AND SKLAD_Karty.ID_Sklad=@Sklad", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            Return Database.cSysnum(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Minimalni stav karet skupiny IDSkupina ve skladu IDSklad (SKLAD_Karty.MJ_Minimum).</summary>
    Public Shared Property Minimum(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            Return StavKaret(IDSkupina, IDSklad, "MJ_Minimum")
        End Get
        Set(ByVal Value As Double)
            NastavitKarty(IDSkupina, IDSklad, "MJ_Minimum", Value)
        End Set
    End Property

    ''' <summary>Maximalni stav karet skupiny IDSkupina ve skladu IDSklad (SKLAD_Karty.MJ_Maximum).</summary>
    Public Shared Property Maximum(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            Return StavKaret(IDSkupina, IDSklad, "MJ_Maximum")
        End Get
        Set(ByVal Value As Double)
            NastavitKarty(IDSkupina, IDSklad, "MJ_Maximum", Value)
        End Set
    End Property

    Private Shared Function StavKaret(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Sloupec As String) As Double
        Dim cm As New SqlCommand("SELECT max(SKLAD_Karty." & Sloupec & ") FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Produkty.ID_Parent=@Skupina AND SKLAD_Karty.ID_Sklad=@Sklad", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            Return Val(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Sub NastavitKarty(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Sloupec As String, ByVal Value As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET " & Sloupec & "=@Value WHERE ID_Sklad=@Sklad AND ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WHERE ID_Parent=@Skupina)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Value", Value)
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
