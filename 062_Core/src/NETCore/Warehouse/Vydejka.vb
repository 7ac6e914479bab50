Namespace NETCore.Warehouse
''' <summary>
''' Drzi rozhrani vydejek, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Vydejka
    Private Shared iInterface As IxlezaInterface_Vydejky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Vydejky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Vydejky
        Get
            Return iInterface
        End Get
    End Property
    ''' <summary>Volby zalozeni vydejky.</summary>
    Public Class CreateOptions
        Public Property Poznamka As String = ""
    End Class

    ''' <summary>
    ''' Zalozi vydejku odberateli IDOdberatel (prijemce IDPrijemce) ze skladu IDSklad; vraci jeji ID
    ''' (-1 pri chybe).
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal Druh As Enums.DruhVydeje,
                                  ByVal IDSklad As Integer, ByVal Prevod As Boolean, ByVal IDObjednavka As Integer, ByVal Options As CreateOptions) As Integer
        Return Prijemka.Zalozit(If(Prevod, Enums.DruhPohybu.PrevodZeSkladu, Enums.DruhPohybu.Vydej), Session, IDOdberatel, IDPrijemce, -1, Druh, IDSklad, IDObjednavka, Now)
    End Function

    ''' <summary>
    ''' Prida na vydejku polozku produktu IDProdukt (karta IDSkladKarta); se Zpracovat ji vyda z
    ''' karty (snizi stav). Vraci ID polozky (-1 pri nulovem mnozstvi nebo chybe).
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDVydejka As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJ As Integer,
                                      ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal CenaVydejni As Double, ByVal PC As Double, ByVal MOC As Double, ByVal IDMenaCeny As Integer,
                                      ByVal SlevaProcenta As Double, ByVal BezDPH As Boolean, ByVal IDVyrobek As Integer, ByVal Zpracovat As Boolean, ByVal IDObjednavka As Integer,
                                      ByVal IDPripad As Integer, ByVal IDObjednavkaPolozka As Integer, ByVal IDProdejce As Integer, ByVal IDParentItem As Integer, ByVal Negate As Boolean,
                                      ByVal IDReklamace As Integer, ByVal IDOriginItem As Integer, ByVal IDVratka As Integer, ByVal IDVratkaPolozka As Integer, ByVal IDSklad As Integer, ByVal IDPozice As Integer) As Integer
        Return Prijemka.ZapsatPolozku(IDVydejka, IDProdukt, IDSkladKarta, IDMJ, 0, Mnozstvi, Poznamka, CenaVydejni, Zpracovat)
    End Function

    ''' <summary>Interni vydejka (DOKLADY_Prijemky.Je_Interni = 1).</summary>
    Public Shared Property InterniVydejka(ByVal IDVydejka As Integer) As Boolean
        Get
            Dim cm As New SqlCommand("SELECT isnull(Je_Interni,0) FROM DOKLADY_Prijemky WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDVydejka)
                Return Val(cm.ExecuteScalar & "") = 1
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Dim cm As New SqlCommand("UPDATE DOKLADY_Prijemky SET Je_Interni=@Je WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Je", If(value, 1, 0))
                cm.Parameters.AddWithValue("@ID", IDVydejka)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

    ''' <summary>Číslo výdejky (DOKLADY_Prijemky.Cislo).</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Dim cm As New SqlClient.SqlCommand("SELECT Cislo FROM DOKLADY_Prijemky WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Trim(cm.ExecuteScalar & "")
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Cizí měna výdejky (DOKLADY_Prijemky.ID_Mena_Cizi), 0 když žádná.</summary>
    Public Shared Function IDMenaCizi(ByVal ID As Integer) As Integer
        Dim cm As New SqlClient.SqlCommand("SELECT isnull(ID_Mena_Cizi, 0) FROM DOKLADY_Prijemky WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
