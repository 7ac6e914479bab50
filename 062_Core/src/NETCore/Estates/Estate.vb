' Reads and writes fixed-asset data in MAJETEK and its write-off, movement and depreciation-group
' tables with parameterised SQL on the shared Database.Connection. Every method except
' GetOdpisovaSkupinaNastaveni goes through Hodnota, which binds name/value pairs and runs one
' statement. The Add methods and UlozitOdpis only UPDATE an existing row by ID, so an ID with no
' row writes nothing and raises no error.
Namespace NETCore.Estates
''' <summary>
''' Majetek (MAJETEK): ceny karty, odpisy (MAJETEK_Odpisy: ID_TypOdpisu 1 ucetni, 2 danovy),
''' pohyby majetku (MAJETEK_Pohyby: ID_Druh 5 odpis, 7 likvidace, 8 prvotni prijem) a nastaveni
''' odpisovych skupin (MAJETEK_OdpisoveSkupiny). Radky odpisu a pohybu zaklada volajici
''' (Database.NewID); metody Add je vyplni.
''' </summary>
Public Class Estate

    ''' <summary>Sazby a koeficienty odpisove skupiny (rovnomerne a zrychlene odpisovani).</summary>
    Public Structure NastaveniOdpisoveSkupiny
        ''' <summary>
        ''' All six fields stay 0 when no group has the requested ID, because
        ''' GetOdpisovaSkupinaNastaveni returns the fresh structure unfilled.
        ''' </summary>
        Public DelkaOdpisu As Integer
        Public SazbaPrvniRok As Double
        Public SazbaDalsiRok As Double
        Public SazbaZvysenaCena As Double
        Public KoefPrvniRok As Double
        Public KoefDalsiRok As Double
    End Structure

    Private Shared Function Hodnota(ByVal SQL As String, ByVal ParamArray Parametry() As Object) As Object
        Dim cm As New SqlCommand(SQL, Database.Connection)
        For i As Integer = 0 To Parametry.Length - 1 Step 2
            cm.Parameters.AddWithValue(CStr(Parametry(i)), Parametry(i + 1))
        Next
        Try
            Return cm.ExecuteScalar
        Finally
            Database.Close(cm)
        End Try
    End Function

    Public Shared Function GetPorizovaciCenu(ByVal IDMajetek As Integer) As Double
        ' Appending an empty string turns a missing row (Nothing) or a NULL column into "" before
        ' cSysnum parses it.
        Return Database.cSysnum(Hodnota("SELECT Cena FROM MAJETEK WHERE ID=@ID", "@ID", IDMajetek) & "")
    End Function

    Public Shared Function GetVstupniCenu(ByVal IDMajetek As Integer) As Double
        Return Database.cSysnum(Hodnota("SELECT Cena_Vstupni FROM MAJETEK WHERE ID=@ID", "@ID", IDMajetek) & "")
    End Function

    ''' <summary>Co je z majetku odepsano k dnesku (pohyby druhu 5); karta ukazuje vstupni cenu bez teto castky.</summary>
    Public Shared Function GetCenuZustatku(ByVal IDMajetek As Integer) As Double
        ' Only write-off movements dated up to the server's current time count, and isnull yields
        ' 0 when there are none. Example: 1000 yesterday plus 500 next month gives 1000.
        Return Database.cSysnum(Hodnota("SELECT isnull(Sum(Castka),0) FROM MAJETEK_Pohyby WHERE ID_Majetek=@ID AND ID_Druh=5 AND Datum<=getdate()", "@ID", IDMajetek) & "")
    End Function

    Public Shared Sub UpdateCenaVstupni(ByVal IDMajetek As Integer, ByVal Castka As String)
        ' The amount arrives as text and is parsed by cSysnum before it is stored.
        Hodnota("UPDATE MAJETEK SET Cena_Vstupni=@Castka WHERE ID=@ID", "@Castka", Database.cSysnum(Castka), "@ID", IDMajetek)
    End Sub

    Public Shared Sub UpdateCenaZustatku(ByVal IDMajetek As Integer, ByVal Castka As String)
        Hodnota("UPDATE MAJETEK SET Cena_Zustatku=@Castka WHERE ID=@ID", "@Castka", Database.cSysnum(Castka), "@ID", IDMajetek)
    End Sub

    ''' <summary>Druh odpisovani: 2 rovnomerny, 1 zrychleny.</summary>
    Public Shared Sub UpdateDruhOdpisu(ByVal IDMajetek As Integer, ByVal DruhOdpisu As Integer)
        Hodnota("UPDATE MAJETEK SET DruhOdpisu=@Druh WHERE ID=@ID", "@Druh", DruhOdpisu, "@ID", IDMajetek)
    End Sub

    Public Shared Sub UpdateOdpisovaSkupina(ByVal IDMajetek As Integer, ByVal IDSkupina As Integer)
        Hodnota("UPDATE MAJETEK SET ID_OdpisovaSkupina=@Skupina WHERE ID=@ID", "@Skupina", IDSkupina, "@ID", IDMajetek)
    End Sub

    Public Shared Function GetPocetOdpisyDanove(ByVal IDMajetek As Integer) As Integer
        ' count(*) always returns one row, so CInt never gets Nothing, and an asset without tax
        ' write-offs gives 0.
        Return CInt(Hodnota("SELECT count(*) FROM MAJETEK_Odpisy WHERE ID_Majetek=@ID AND ID_TypOdpisu=@Typ", "@ID", IDMajetek, "@Typ", CInt(Enums.TypOdepisu.DanovyOdpis)))
    End Function

    Public Shared Sub DeleteOdpisyDanove(ByVal IDMajetek As Integer)
        Hodnota("DELETE MAJETEK_Odpisy WHERE ID_Majetek=@ID AND ID_TypOdpisu=@Typ", "@ID", IDMajetek, "@Typ", CInt(Enums.TypOdepisu.DanovyOdpis))
    End Sub

    ''' <summary>Pohyby odpisu (druh 5), ktere navrh danovych odpisu zapisuje spolu s odpisy.</summary>
    Public Shared Sub DeletePohybyDanoveOdpisy(ByVal IDMajetek As Integer)
        Hodnota("DELETE MAJETEK_Pohyby WHERE ID_Majetek=@ID AND ID_Druh=5", "@ID", IDMajetek)
    End Sub

    Public Shared Function GetOdpisovaSkupinaNastaveni(ByVal IDSkupina As Integer) As NastaveniOdpisoveSkupiny
        Dim n As New NastaveniOdpisoveSkupiny
        Dim cm As New SqlCommand("SELECT DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok FROM MAJETEK_OdpisoveSkupiny WHERE ID=@ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDSkupina)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            If rd.Read Then
                ' Val reads the leading number of the text, so an empty or NULL length gives 0,
                ' and CInt rounds a fractional value.
                n.DelkaOdpisu = CInt(Val(rd("DelkaOdpisu") & ""))
                n.SazbaPrvniRok = Database.cSysnum(rd("SazbaPrvniRok") & "")
                n.SazbaDalsiRok = Database.cSysnum(rd("SazbaDalsiRok") & "")
                n.SazbaZvysenaCena = Database.cSysnum(rd("SazbaZvysenaCena") & "")
                n.KoefPrvniRok = Database.cSysnum(rd("KoefPrvniRok") & "")
                n.KoefDalsiRok = Database.cSysnum(rd("KoefDalsiRok") & "")
            End If
        Finally
            ' Database.Close receives the reader and command even when ExecuteReader throws, in
            ' which case rd is still Nothing.
            Database.Close(rd, cm)
        End Try
        Return n
    End Function

    Public Shared Sub AddDanovyOdpis(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal Datum As Date, ByVal Castka As Double, ByVal Poznamka As String, ByVal AddNewMode As Boolean)
        ' Both Add methods write the same row through UlozitOdpis and differ only in the write-off
        ' type they pass.
        UlozitOdpis(ID, IDMajetek, Enums.TypOdepisu.DanovyOdpis, Datum, Castka, Poznamka)
    End Sub

    Public Shared Sub AddUcetniOdpis(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal Datum As Date, ByVal Castka As Double, ByVal Poznamka As String, ByVal AddNewMode As Boolean)
        UlozitOdpis(ID, IDMajetek, Enums.TypOdepisu.UcetniOdpis, Datum, Castka, Poznamka)
    End Sub

    Private Shared Sub UlozitOdpis(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal Typ As Enums.TypOdepisu, ByVal Datum As Date, ByVal Castka As Double, ByVal Poznamka As String)
        ' Overwrites every column of the existing row with ID and stamps it with the user of the
        ' current connection, not a passed-in one; a Nothing note is stored as an empty string.
        Hodnota("UPDATE MAJETEK_Odpisy SET ID_Majetek=@IDMajetek, ID_TypOdpisu=@Typ, Datum=@Datum, Castka=@Castka, Poznamka=@Poznamka, ID_Uzivatel=@IDUzivatel WHERE ID=@ID",
                "@IDMajetek", IDMajetek, "@Typ", CInt(Typ), "@Datum", Datum, "@Castka", Castka, "@Poznamka", Poznamka & "", "@IDUzivatel", CurrentConnection.mdCurrent.User.ID, "@ID", ID)
    End Sub

    ''' <summary>
    ''' Vyplni pohyb majetku ID (druh, likvidacni protokol, uzivatel, datum, castka, poznamka, doklad).
    ''' Prvotni prijem (druh 8) dava majetku i porizovaci cenu (Cena); jeho smazani ji nuluje (039 Majetek_Pohyby).
    ''' </summary>
    Public Shared Sub AddPohybMajetku(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal IDDruh As Integer, ByVal IDLikvidacniProtokol As Integer, ByVal IDUzivatel As Integer, ByVal Datum As Object, ByVal Castka As String, ByVal Poznamka As String, ByVal IDDoklad As Integer)
        ' A Nothing date becomes DBNull.Value so the column is set to NULL, since a parameter
        ' whose value is Nothing is not sent and the command fails.
        Hodnota("UPDATE MAJETEK_Pohyby SET ID_Majetek=@IDMajetek, ID_Druh=@Druh, ID_LikvidacniProtokol=@Protokol, ID_Uzivatel=@IDUzivatel, Datum=@Datum, Castka=@Castka, Poznamka=@Poznamka, ID_Doklad=@IDDoklad WHERE ID=@ID",
                "@IDMajetek", IDMajetek, "@Druh", IDDruh, "@Protokol", IDLikvidacniProtokol, "@IDUzivatel", IDUzivatel, "@Datum", If(Datum Is Nothing, CObj(DBNull.Value), Datum),
                "@Castka", Database.cSysnum(Castka & ""), "@Poznamka", Poznamka & "", "@IDDoklad", IDDoklad, "@ID", ID)
        ' A separate statement after the movement is written: only an initial receipt (kind 8)
        ' copies its amount into MAJETEK.Cena, so a receipt of 25000 makes GetPorizovaciCenu
        ' return 25000; other kinds leave the price alone.
        If IDDruh = 8 Then Hodnota("UPDATE MAJETEK SET Cena=@Castka WHERE ID=@ID", "@Castka", Database.cSysnum(Castka & ""), "@ID", IDMajetek)
    End Sub

End Class
End Namespace
