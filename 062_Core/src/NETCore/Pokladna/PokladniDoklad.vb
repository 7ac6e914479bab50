Namespace NETCore.Pokladna
''' <summary>
''' Pokladni doklad (radek DOKLADY_PrijmoveDoklady): drzi rozhrani, ktere preda MapClasses, a cte
''' a zapisuje jednotlive udaje dokladu. Rozhrani (IxlezaInterface_PokladniDoklad) je pokladni doklad,
''' ktery se umi otevrit (Open).
''' </summary>
Public MustInherit Class PokladniDoklad
    Public MustOverride Sub Open(ID As Int32)

    Private Shared iInterface As IxlezaInterface_PokladniDoklad = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_PokladniDoklad)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_PokladniDoklad
        Get
            Return iInterface
        End Get
    End Property

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return NETCore.Database.Scalar("SELECT " & Sloupec & " FROM DOKLADY_PrijmoveDoklady WITH (NOLOCK) WHERE ID=@ID", "@ID", ID)
    End Function

    ''' <summary>
    ''' Doklad byl vytisten pres fiskalni modul (PrintedOnFiskal).
    ''' </summary>
    Public Shared Function TisknutoFM(ByVal ID As Integer) As Boolean
        Return Val(Hodnota("PrintedOnFiskal", ID) & "") <> 0
    End Function

    Public Shared Function IDMena(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("ID_Mena", ID) & ""))
    End Function

    Public Shared Function Cislo(ByVal ID As Integer) As String
        Return Hodnota("Cislo", ID) & ""
    End Function

    Public Shared Function Castka(ByVal ID As Integer) As Double
        Return Database.cSysnum(Hodnota("Castka", ID) & "")
    End Function

    ''' <summary>
    ''' Pokladnik (uzivatel) dokladu.
    ''' </summary>
    Public Shared Property IDUzivatel(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota("ID_Uzivatel", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            NETCore.Database.Execute("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=@IDUzivatel WHERE ID=@ID", "@IDUzivatel", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>Prijmovy pokladni doklad na zbyvajici castku dokladu IDDoklad; vraci jeho ID (-1 zadny).</summary>
    Public Shared Function CreateIncome(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Podepsat As Boolean) As Integer
        Return Create(Session, IDDoklad, TypRadyPD.Standardni, True, Math.Abs(Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit), -1)
    End Function

    ''' <summary>Vydajovy pokladni doklad na zbyvajici castku dokladu IDDoklad; vraci jeho ID (-1 zadny).</summary>
    Public Shared Function CreateOutcome(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Podepsat As Boolean) As Integer
        Return Create(Session, IDDoklad, TypRadyPD.Standardni, True, -Math.Abs(Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit), -1)
    End Function
End Class
End Namespace
