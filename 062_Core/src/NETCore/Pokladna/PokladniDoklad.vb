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
        Dim Cmd As New SqlCommand("SELECT " & Sloupec & " FROM DOKLADY_PrijmoveDoklady WITH (NOLOCK) WHERE ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return Cmd.ExecuteScalar
        Finally
            NETCore.Database.Close(Cmd)
        End Try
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
        Return Val(Hodnota("Castka", ID) & "")
    End Function

    ''' <summary>
    ''' Pokladnik (uzivatel) dokladu.
    ''' </summary>
    Public Shared Property IDUzivatel(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota("ID_Uzivatel", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            Dim Cmd As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=@IDUzivatel WHERE ID=@ID", NETCore.Database.Connection)
            Try
                Cmd.Parameters.AddWithValue("@IDUzivatel", value)
                Cmd.Parameters.AddWithValue("@ID", ID)
                Cmd.ExecuteNonQuery()
            Finally
                NETCore.Database.Close(Cmd)
            End Try
        End Set
    End Property

    ''' <summary>Rada pokladnich dokladu, do ktere doklad patri (cislo dokladu zacina jeji zkratkou).</summary>
    Public Enum TypRadyPD
        Standardni = 0
        Rozvoz = 1
        Prijmovy = 0
    End Enum

    ''' <summary>
    ''' Vystavi pokladni doklad k uhrade vydaneho dokladu IDDoklad a zapise jeho uhradu (DOKLADY_Uhrady,
    ''' druh 2 prijmovy, 20 vydajovy). Castka 0 = cela zbyvajici castka dokladu; kladna castka je prijem,
    ''' zaporna vydej. IDUzivatel pod 1 = pokladna prihlaseneho uzivatele. Vraci ID pokladniho dokladu,
    ''' -1 kdyz neni co uhradit nebo pri chybe.
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Rada As TypRadyPD, ByVal Podepsat As Boolean, ByVal Castka As Double, ByVal IDUzivatel As Integer) As Integer
        Dim c As Doklady.UniversalController.CastkaDokladu = Doklady.UniversalController.Castka(IDDoklad)
        If Castka = 0 Then Castka = Math.Sign(c.Castka) * c.Castka_ZbyvaUhradit
        If Math.Abs(Castka) < 0.005 Then Return -1
        If IDUzivatel < 1 Then IDUzivatel = Session.IDUser
        Dim Druh As Enums.TypPohybu = If(Castka > 0, Enums.TypPohybu.Prijem, Enums.TypPohybu.Vydej)
        Dim Ucel As String = "Úhrada dokladu " & Doklady.Vydane.Doklad.CisloDokladu(IDDoklad)
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_PrijmoveDoklady (ID_Druh, ID_Doklad, ID_Kontakt, Castka, Castka_Zakladni, Kurz, ID_Mena, Datum, ID_Uzivatel, Podepsano, Podepsano_Datum, Ucel) " &
                                 "SELECT @Druh, ID, ID_Kontakt, @Castka, @Castka, 1, @Mena, getdate(), @U, @Podepsano, CASE WHEN @Podepsano=1 THEN getdate() END, @Ucel FROM DOKLADY WHERE ID=@Doklad SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Castka", Math.Abs(Castka))
            cm.Parameters.AddWithValue("@Mena", If(c.IDMena > 0, c.IDMena, Setting.SettingForMenaKurz.HlavniObchodniMena))
            cm.Parameters.AddWithValue("@U", IDUzivatel)
            cm.Parameters.AddWithValue("@Podepsano", If(Podepsat, 1, 0))
            cm.Parameters.AddWithValue("@Ucel", Ucel)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            Dim ID As Integer = CInt(Val(cm.ExecuteScalar & ""))
            If ID < 1 Then Return -1
            Dim cc As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET Cislo=@Cislo WHERE ID=@ID", NETCore.Database.Connection)
            cc.Parameters.AddWithValue("@Cislo", If(Rada = TypRadyPD.Rozvoz, "R", "") & If(Druh = Enums.TypPohybu.Prijem, "PPD", "VPD") & ID.ToString.PadLeft(6, "0"c))
            cc.Parameters.AddWithValue("@ID", ID)
            cc.ExecuteNonQuery()
            NETCore.Database.Close(cc)
            Uhrady.Uhrada.Create(IDDoklad, ID, If(Druh = Enums.TypPohybu.Prijem, Payments.Enums.PaymentDocTypes.Receipt, Payments.Enums.PaymentDocTypes.Vydajovy), 1, c.IDMena, Castka, Now, Ucel, True, 1, False)
            Return ID
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Prijmovy pokladni doklad na zbyvajici castku dokladu IDDoklad; vraci jeho ID (-1 zadny).</summary>
    Public Shared Function CreateIncome(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Podepsat As Boolean) As Integer
        Return Create(Session, IDDoklad, TypRadyPD.Standardni, Podepsat, Math.Abs(Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit), -1)
    End Function

    ''' <summary>Vydajovy pokladni doklad na zbyvajici castku dokladu IDDoklad; vraci jeho ID (-1 zadny).</summary>
    Public Shared Function CreateOutcome(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Podepsat As Boolean) As Integer
        Return Create(Session, IDDoklad, TypRadyPD.Standardni, Podepsat, -Math.Abs(Doklady.UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit), -1)
    End Function
End Class
End Namespace
