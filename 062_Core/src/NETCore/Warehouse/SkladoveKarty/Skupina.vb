' Group stock figures and min/max settings: a shared interface for the group window, a list of the
' group's cards with their stock, reservation sums, and the SKLAD_Produkty_MinMax row keyed by
' group and warehouse. Reads of that row go through MinMaxHodnota. Writes go through MinMaxZapsat,
' which creates the row on first write and takes a SET list plus a callback that adds its
' parameters. The lock reuses Karta.MinMaxLock's Nacti and Parametry. The two-argument MJSkladem
' forwards to the five-argument one, which delegates to Core.Shared.
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Drzi rozhrani skladovych skupin, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Skupina
    ''' <summary>
    ''' Stays Nothing until SetNew is called; Open calls GetNew.Open, so calling it before SetNew
    ''' throws a NullReferenceException.
    ''' </summary>
    Private Shared iInterface As IxlezaInterface_Skupina = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Skupina)
        iInterface = Value
    End Sub

    ''' <summary>
    ''' A property here, unlike Karta.GetNew, so callers write GetNew.Open(...).
    ''' </summary>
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
        ' Keyed by card ID, so enumeration comes out in ID order without an ORDER BY.
        Dim Karty As New SortedList(Of Integer, Double)
        ' Only cards of products whose ID_Parent is the group; @Jen=0 switches off the stock
        ' filter, so a card with MJ_FIFO 0 or NULL appears when JenSkladem is False and not when
        ' it is True.
        Dim cm As New SqlCommand("SELECT SKLAD_Karty.ID, isnull(SKLAD_Karty.MJ_FIFO,0) as MJ FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " &
                                 "WHERE SKLAD_Produkty.ID_Parent=@Skupina AND SKLAD_Karty.ID_Sklad=@Sklad AND (@Jen=0 OR isnull(SKLAD_Karty.MJ_FIFO,0) > 0)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.Parameters.AddWithValue("@Jen", If(JenSkladem, 1, 0))
            rd = cm.ExecuteReader
            While rd.Read
                ' The indexer assigns rather than adds.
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
        ' Limited to one warehouse; no matching card gives NULL, passed on as empty text.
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
    ''' <summary>Zamek minima a maxima skupiny ve skladu (SKLAD_Produkty_MinMax.HOLDMIN...).</summary>
    Public Class MinMaxLock
        Inherits Karta.MinMaxLock
        ''' <summary>
        ''' Adds nothing to Karta.MinMaxLock; LockMinMax is typed as Karta.MinMaxLock, so an
        ''' instance of either class can be passed.
        ''' </summary>
        Public Sub New(ByVal HoldMin As Boolean, ByVal HoldMinDate As Date, ByVal HoldMinReason As String, ByVal HoldMinIDUser As Integer, ByVal HoldMinDateValid As Date)
            MyBase.New(HoldMin, HoldMinDate, HoldMinReason, HoldMinIDUser, HoldMinDateValid)
        End Sub
    End Class

    ''' <summary>Minimum skupiny IDSkupina ve skladu IDSklad (SKLAD_Produkty_MinMax.MJ_Min).</summary>
    Public Shared Property Minimum(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            ' A group and warehouse without a row reach cSysnum as empty text.
            Return Database.cSysnum(MinMaxHodnota("MJ_Min", IDSkupina, IDSklad) & "")
        End Get
        Set(ByVal Value As Double)
            ' The SET fragment and the lambda adding @Hodnota must use the same name; on a new row
            ' MinMaxZapsat first inserts MJ_Min 0, MJ_Max 0, HOLDMIN 0, so setting Minimum to 5
            ' leaves Maximum at 0 until it is set.
            MinMaxZapsat("MJ_Min=@Hodnota", IDSkupina, IDSklad, Sub(cm) cm.Parameters.AddWithValue("@Hodnota", Value))
        End Set
    End Property

    ''' <summary>Maximum skupiny IDSkupina ve skladu IDSklad (SKLAD_Produkty_MinMax.MJ_Max).</summary>
    Public Shared Property Maximum(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            Return Database.cSysnum(MinMaxHodnota("MJ_Max", IDSkupina, IDSklad) & "")
        End Get
        Set(ByVal Value As Double)
            MinMaxZapsat("MJ_Max=@Hodnota", IDSkupina, IDSklad, Sub(cm) cm.Parameters.AddWithValue("@Hodnota", Value))
        End Set
    End Property

    ''' <summary>Zamek minima a maxima skupiny ve skladu.</summary>
    Public Shared Property LockMinMax(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Karta.MinMaxLock
        Get
            ' HOLDMIN is aliased HoldMin because Nacti reads the column by that name.
            Dim cm As New SqlCommand("SELECT HOLDMIN as HoldMin, HoldMinDate, HoldMinReason, HoldMinIDUser, HoldMinDateValid FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@Skupina", IDSkupina)
                cm.Parameters.AddWithValue("@Sklad", IDSklad)
                rd = cm.ExecuteReader
                ' Without a row for the pair this returns the unlocked default.
                Return Karta.MinMaxLock.Nacti(rd)
            Finally
                Database.Close(rd, cm)
            End Try
        End Get
        Set(ByVal Value As Karta.MinMaxLock)
            ' AddressOf binds Parametry to this Value, and each name in the SET list matches a
            ' parameter Parametry adds.
            MinMaxZapsat("HOLDMIN=@HoldMin, HoldMinDate=@HoldMinDate, HoldMinReason=@HoldMinReason, HoldMinIDUser=@HoldMinIDUser, HoldMinDateValid=@HoldMinDateValid", IDSkupina, IDSklad, AddressOf Value.Parametry)
        End Set
    End Property

    ''' <summary>
    ''' Sloupec is spliced into the SQL text, so it must be a column of SKLAD_Produkty_MinMax.
    ''' </summary>
    Private Shared Function MinMaxHodnota(ByVal Sloupec As String, ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad", "@Skupina", IDSkupina, "@Sklad", IDSklad)
    End Function

    ''' <summary>Zapise sloupce Nastaveni radku skupiny a skladu v SKLAD_Produkty_MinMax; chybejici radek nejdriv zalozi.</summary>
    Private Shared Sub MinMaxZapsat(ByVal Nastaveni As String, ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal Parametry As Action(Of SqlCommand))
        ' The IF NOT EXISTS insert runs in the same batch before the UPDATE, so the UPDATE always
        ' finds a row for the group and warehouse.
        Dim cm As New SqlCommand("IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_MinMax WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad) " &
                                 "INSERT INTO SKLAD_Produkty_MinMax (ID_Skupina, ID_Sklad, MJ_Min, MJ_Max, HOLDMIN) VALUES (@Skupina, @Sklad, 0, 0, 0); " &
                                 "UPDATE SKLAD_Produkty_MinMax SET " & Nastaveni & " WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            ' The callback must add every parameter named in Nastaveni before execution; a missing
            ' one makes ExecuteNonQuery fail.
            Parametry(cm)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub


    ''' <summary>Stav skupiny IDSkupina ve skladu IDSklad.</summary>
    Public Shared Function MJSkladem(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        ' Passes VsechnySklady False, JenHlavni False and Aktualni True, so only the given
        ' warehouse is summed.
        Return MJSkladem(IDSkupina, IDSklad, False, False, True)
    End Function
End Class
End Namespace
