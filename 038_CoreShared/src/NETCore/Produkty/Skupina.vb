' Static accessors read and write single fields of SKLAD_Produkty rows by integer ID, plus group
' names in SKLAD_CIS_Produktoveskupiny and warehouse data in PROVOZOVNY_CIS_Sklady. Each database
' accessor builds a command on the shared Database.Connection, runs one reader, scalar or
' non-query statement, and hands the command back to Database.Close. Getters turn NULL or missing
' results into "", 0 or -1 by appending "" before Val or Trim, and some fall back to settings
' defaults. Zarazeni gathers four classifications in one joined query, while DPHSazba and Nazev
' first map the passed ID through Produkt.IDSkupina.
Imports Core.[Shared].NETCore.Produkty.UI
Imports Core.[Shared].NETCore.Sklad

Namespace NETCore.Produkty
    Public Class Skupina

        'pomocne funkce
        Public Structure ZarazeniSkupiny
            ''' <summary>
            ''' Holds the IDSkupina passed to Zarazeni, and the getter sets it even when no row is
            ''' found; the other ID fields stay -1 and the text fields stay "" when nothing is
            ''' assigned.
            ''' </summary>
            Dim ID As Integer
            Dim IDNazev As Integer
            Dim IDSortiment As Integer
            Dim IDPPodskupina As Integer
            Dim IDPSkupina As Integer
            Dim TextNazev As String
            Dim TextSortiment As String
            Dim TextPPodskupina As String
            Dim TextPSkupina As String
        End Structure

        'Zařazení
        Public Shared Property Zarazeni(ByVal IDSkupina As Integer) As ZarazeniSkupiny
            Get

                ' Inside the getter, Zarazeni is the property's implicit return variable.
                ' Presetting it means a missing row, or an exception caught below, still returns a
                ' defined structure with ID filled in.
                With Zarazeni
                    .ID = IDSkupina
                    .IDNazev = -1
                    .IDSortiment = -1
                    .IDPPodskupina = -1
                    .IDPSkupina = -1

                    .TextNazev = ""
                    .TextPPodskupina = ""
                    .TextPSkupina = ""
                    .TextSortiment = ""
                End With

                Try
                    ' LEFT OUTER JOINs keep the product row even when a lookup is missing.
                    ' SKLAD_CIS_Produktoveskupiny is joined twice, filtered to ID_Level 2 for the
                    ' podskupina and to ID_Level 1 for the skupina, and isnull turns absent IDs
                    ' into -1.
                    Dim cmd As New SqlClient.SqlCommand( _
                                    "SELECT     isnull(SKLAD_Produkty.ID_Nazev,-1) AS ID_Nazev, " & _
                                                "isnull(SKLAD_Produkty.ID_Sortiment,-1) as ID_Sortiment , " & _
                                                "isnull(SKLAD_Produkty.ID_Podskupina,-1) AS ID_Produkt_Podskupina, " & _
                                                "isnull(SKLAD_Produkty.ID_Skupina,-1) AS ID_Produkt_Skupina, " & _
                                                "SKLAD_CIS_Nazvy.Nazev AS Nazev, " & _
                                                "SKLAD_CIS_Sortimenty.Nazev AS Sortiment, " & _
                                                "ProduktPodSkupiny.Nazev AS Produkt_Podskupina, " & _
                                                "ProduktSkupiny.Nazev AS Produkt_Skupina " & _
                                    "FROM     SKLAD_Produkty with (nolock) " & _
                                                 "LEFT OUTER JOIN  " & _
                                                 "SKLAD_CIS_Nazvy with (nolock)  " & _
                                             "ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
                                            "LEFT OUTER JOIN " & _
                                            "SKLAD_CIS_Sortimenty with (nolock) " & _
                                            "ON SKLAD_Produkty.ID_Sortiment=SKLAD_CIS_Sortimenty.ID   " & _
                                            "LEFT OUTER JOIN " & _
                                            "(SELECT * FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=2) ProduktPodSkupiny  " & _
                                            "ON SKLAD_Produkty.ID_Podskupina=ProduktPodSkupiny.ID  " & _
                                            "LEFT OUTER JOIN " & _
                                            "(SELECT * FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=1) ProduktSkupiny  " & _
                                            "ON SKLAD_Produkty.ID_Skupina=ProduktSkupiny.ID" & _
                                    " WHERE     SKLAD_Produkty.ID=" & IDSkupina, Database.Connection)

                    Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader
                    ' Only the first row is read, since the WHERE matches a single ID; with no row
                    ' the preset values are returned.
                    If rd.Read Then
                        With Zarazeni
                            ' Val reads the text form, so a NULL ID_Nazev becomes -1 in SQL, then
                            ' "-1", then -1 here, the same as the preset.
                            .IDNazev = Val(rd("ID_Nazev") & "")
                            .IDSortiment = Val(rd("ID_Sortiment") & "")
                            .IDPPodskupina = Val(rd("ID_Produkt_Podskupina") & "")
                            .IDPSkupina = Val(rd("ID_Produkt_Skupina") & "")

                            ' The name columns are not wrapped in isnull, so a missing lookup
                            ' gives DBNull & "" = "", and Trim leaves "".
                            .TextNazev = Trim(rd("Nazev") & "")
                            .TextPPodskupina = Trim(rd("Produkt_Podskupina") & "")
                            .TextPSkupina = Trim(rd("Produkt_Skupina") & "")
                            .TextSortiment = Trim(rd("Sortiment") & "")
                        End With
                    End If
                    ' Reader and command are released before the getter returns the filled
                    ' structure.
                    Database.Close(rd, cmd)
                Catch ex As Exception
                    ' The exception is handed to ErrorHandler and not rethrown, so the caller
                    ' receives the structure as filled up to the failure.
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try

            End Get
            Set(ByVal Value As ZarazeniSkupiny)
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Database.Connection

                Try
                    With cmd
                        ' Only IDSortiment, IDPPodskupina and IDPSkupina are written; Value.ID,
                        ' IDNazev and the text fields are ignored. The row is chosen by the
                        ' property argument IDSkupina, and -1 values are written as -1.
                        .CommandText = "UPDATE       SKLAD_Produkty SET		         ID_Sortiment = " & Value.IDSortiment & " ," & _
                                                                                    "                     ID_Podskupina= " & Value.IDPPodskupina & " ," & _
                                                                                    "                     ID_Skupina = " & Value.IDPSkupina & "  " & _
                                       "FROM          SKLAD_Produkty WHERE	    SKLAD_Produkty.ID=" & IDSkupina

                        .ExecuteNonQuery()
                    End With
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    ' Finally releases the command whether the update succeeded or failed.
                    Database.Close(cmd)
                End Try

            End Set
        End Property

        'zařazení produktů pro import z EDI - na základě zkraceného modelového radku a zkratky značky
        Public Shared Function GetIDForEDI(ByVal KodSkupiny As String, ByVal Vyrobce As String) As Integer
            ' Both inputs go through Database.CorrectSQLString before they are placed inside
            ' quoted literals.
            KodSkupiny = Database.CorrectSQLString(KodSkupiny)
            Vyrobce = Database.CorrectSQLString(Vyrobce)

            ' Vyrobce is compared with LIKE, so wildcard characters in it act as patterns.
            ' ID_Level=1 limits the match to level-1 rows, and if several rows match,
            ' ExecuteScalar takes the first.
            Dim cmd As New SqlClient.SqlCommand("SELECT isnull(ID,-1) as ID FROM SKLAD_Produkty with (nolock) WHERE Kod_Zbozi='" & KodSkupiny & "' AND TecDoc_BrandName Like '" & Vyrobce & "' " & _
                                                "AND ID_Level=1", Database.Connection)
            ' With no matching row ExecuteScalar returns Nothing, which converts to 0 here.
            Dim retval As Integer = cmd.ExecuteScalar
            Database.Close(cmd)

            ' Results of 0 or less become -1. For example, no match gives 0 and then -1, while a
            ' match on ID 57 returns 57.
            Return IIf(retval > 0, retval, -1)
        End Function

        'DPH
        Public Shared Property DPHSazba(ByVal IDSkupina As Integer) As Ucto.DPH.SazbaDPH
            Get
                Try
                    ' The passed ID is first mapped through Produkt.IDSkupina, and the rate is
                    ' read from the row it returns.
                    Dim cmd As New SqlClient.SqlCommand("SELECT ID_SazbaDPH FROM SKLAD_Produkty with (nolock) where ID=" & Produkt.IDSkupina(IDSkupina), Database.Connection)
                    Dim ID As Integer = Val(cmd.ExecuteScalar & "")
                    Database.Close(cmd)
                    ' A NULL column or missing row gives Val("") = 0, and 0 is normalised to -1,
                    ' meaning no rate.
                    If ID = 0 Then ID = -1

                    ' DPHSazba is the implicit return value. Its Sazba is looked up through
                    ' GetDPHValue only for a real rate ID; otherwise it is 0.
                    DPHSazba.IDSazba = ID
                    If ID <> -1 Then DPHSazba.Sazba = Ucto.DPH.UI.GetDPHValue(ID) Else DPHSazba.Sazba = 0
                Catch ex As Exception
                    ' After a failure the caller gets IDSazba -1 and Sazba 0, the same as for a
                    ' product without a rate.
                    DPHSazba.IDSazba = -1
                    DPHSazba.Sazba = 0

                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try

            End Get
            Set(ByVal Value As Ucto.DPH.SazbaDPH)

                ' Unlike the getter, IDSkupina is used as given, without the Produkt.IDSkupina
                ' mapping. Only Value.IDSazba is stored.
                Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty SET ID_SazbaDPH=" & Value.IDSazba & "  where ID=" & IDSkupina, Database.Connection)
                ' There is no Try here, so exceptions reach the caller.
                cmd.ExecuteNonQuery()
                Database.Close(cmd)

            End Set
        End Property


        'Merná jednotka
        Public Shared ReadOnly Property MernaJednotka_Zakladni(ByVal IDSkupina As Integer) As Integer
            Get

                Dim cmd As New SqlClient.SqlCommand("SELECT ID_MJ_Zakladni FROM SKLAD_Produkty where ID=" & IDSkupina, Database.Connection)
                Dim ID As Integer = Val(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                ' A NULL or non-positive ID_MJ_Zakladni (Val gives 0) falls back to the
                ' KartaProduktuMerneJednotky setting.
                If ID < 1 Then ID = [Shared].Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky
                Return ID

            End Get
        End Property

        ''' <summary>
        ''' Reads and writes Kod_Zbozi, the column GetIDForEDI matches against. The getter returns
        ''' "" for NULL or a missing row.
        ''' </summary>
        Public Shared Property KodSkupiny(ByVal IDSkupina As Integer) As String
            Get

                Dim cmd As New SqlClient.SqlCommand("SELECT Kod_Zbozi FROM SKLAD_Produkty with (nolock) where ID=" & IDSkupina, Database.Connection)
                Dim Nazev As String = Trim(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                Return Nazev
            End Get
            Set(ByVal Value As String)

                ' The value passes through CorrectSQLString with 20 as its second argument; Znacka
                ' passes 80.
                Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty SET Kod_Zbozi='" & Database.CorrectSQLString(Value, 20) & "' where ID=" & IDSkupina, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)

            End Set
        End Property

        ''' <summary>
        ''' Tecdoc_BrandName is the column GetIDForEDI compares with LIKE, so together with
        ''' KodSkupiny this sets what an EDI lookup finds.
        ''' </summary>
        Public Shared Property Znacka(ByVal IDSkupina As Integer) As String
            Get

                Dim cmd As New SqlClient.SqlCommand("SELECT Tecdoc_BrandName FROM SKLAD_Produkty with (nolock) where ID=" & IDSkupina, Database.Connection)
                Dim Nazev As String = Trim(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                Return Nazev
            End Get
            Set(ByVal Value As String)

                Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty SET Tecdoc_BrandName='" & Database.CorrectSQLString(Value, 80) & "' where ID=" & IDSkupina, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)

            End Set
        End Property

        Public Shared ReadOnly Property Nazev(ByVal IDSkupina As Integer, Optional ByVal ZobrazitSortiment As Boolean = True, Optional ZobrazitNazev2 As Boolean = False) As String
            Get

                ' The argument is replaced by the mapped ID, and that mapped ID is also what
                ' Nazev2 receives below.
                IDSkupina = Produkt.IDSkupina(IDSkupina)

                Dim cmd As New SqlClient.SqlCommand("SELECT ID_Nazev FROM SKLAD_Produkty where ID=" & IDSkupina, Database.Connection)
                Dim ID As Integer = Val(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                ' The full qualification is needed because this property is itself named Nazev.
                ' IIf evaluates both branches, so Nazev2 is queried even when ZobrazitNazev2 is
                ' False. Trim drops the joining space, so "Alfa" & " " & "" gives "Alfa".
                Dim Text As String = Trim(Global.Core.[Shared].NETCore.Produkty.Nazev.Nazev(ID, ZobrazitSortiment) & " " & IIf(ZobrazitNazev2, Nazev2(IDSkupina), ""))

                Return Text

            End Get
        End Property

        Public Shared ReadOnly Property Nazev2(ByVal IDSkupina As Integer) As String
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT Nazev_2 FROM SKLAD_Produkty with (nolock) where ID=" & IDSkupina, Database.Connection)
                Dim Nazev As String = Trim(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                Return Nazev
            End Get
        End Property


    End Class

    ''' <summary>
    ''' Mirrors Skupina.MernaJednotka_Zakladni on the same table but falls back to the
    ''' KartaSluzbyMerneJednotky setting.
    ''' </summary>
    Public Class Sluzba

        'Merná jednotka
        Public Shared ReadOnly Property MernaJednotka_Zakladni(ByVal IDSluzba As Integer) As Integer
            Get

                Dim cmd As New SqlClient.SqlCommand("SELECT ID_MJ_Zakladni FROM SKLAD_Produkty where ID=" & IDSluzba, Database.Connection)
                Dim ID As Integer = Val(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                If ID < 1 Then ID = [Shared].Setting.SettingForSkladProdukty.KartaSluzbyMerneJednotky
                Return ID

            End Get
        End Property

    End Class

    ''' <summary>
    ''' Reads and renames entries of SKLAD_CIS_Produktoveskupiny, the table Zarazeni joins at levels
    ''' 1 and 2.
    ''' </summary>
    Public Class Struktura

        Public Shared Property NazevSkupiny(ByVal IDSkupina As Integer) As String
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT Nazev FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID=" & IDSkupina, Database.Connection)
                Dim Nazev As String = Trim(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                ' An empty name or a missing row both yield "<nezařazeno>".
                If Nazev.Length = 0 Then Return "<nezařazeno>"
                Return Nazev
            End Get
            Set(ByVal Value As String)

                Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_CIS_Produktoveskupiny  SET Nazev='" & Database.CorrectSQLString(Value) & "' WHERE ID=" & IDSkupina, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)

            End Set
        End Property

        ''' <summary>
        ''' Runs the same query as NazevSkupiny with no ID_Level filter. The only difference is the
        ''' caller-chosen DefaultNazev, which the setter ignores.
        ''' </summary>
        Public Shared Property NazevPodskupiny(ByVal IDPodskupina As Integer, Optional ByVal DefaultNazev As String = "<nezařazeno>") As String
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT Nazev FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID=" & IDPodskupina, Database.Connection)
                Dim Nazev As String = Trim(cmd.ExecuteScalar & "")
                Database.Close(cmd)

                If Nazev.Length = 0 Then Return DefaultNazev
                Return Nazev
            End Get
            Set(ByVal Value As String)

                Dim cmd As New SqlClient.SqlCommand("UPDATE SKLAD_CIS_Produktoveskupiny  SET Nazev='" & Database.CorrectSQLString(Value) & "' WHERE ID=" & IDPodskupina, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)

            End Set
        End Property


    End Class

End Namespace

Namespace NETCore.Produkty.UI

    Public Class Produkty

        ''' <summary>
        ''' Vrací nové vypočtěné kódy
        ''' </summary>
        ''' <param name="ID"></param>
        ''' <returns>Vrací string nového kódu</returns>
        ''' <remarks></remarks>
        Public Shared Function GetNewProductCode(ByVal ID As Integer) As String

            ' IDs of seven or more digits are returned unchanged as text. Smaller IDs are
            ' formatted with a literal leading 1 and six zero placeholders, so 42 gives "1000042"
            ' and 1234567 gives "1234567".
            If ID >= 1000000 Then Return ID
            Return Format(ID, "1000000")

        End Function

    End Class
End Namespace

Namespace NETCore.Sklad
    Public Class Sklady

        ''' <summary>
        ''' Vrátí název skladu pro zadaný Identifikátor skladu
        ''' </summary>
        ''' <param name="ID">Identifikátor skladu</param>
        ''' <returns>Název skladu</returns>
        ''' <remarks></remarks>
        Public Shared Function NazevSkladu(ByVal ID As Integer) As String

            ' Returns the NameEshop column, trimmed, or "" when it is NULL or the warehouse does
            ' not exist.
            Dim cmd As New Data.SqlClient.SqlCommand("SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady WHERE ID=" & ID, Database.Connection)
            Dim Nazev As String = Trim(cmd.ExecuteScalar() & "")
            Database.Close(cmd)
            Return Nazev

        End Function

        ''' <summary>
        ''' Vrací identifikátor střediska pro stanovený identifikátor skladu
        ''' </summary>
        ''' <param name="IDSklad">Identifikátor skladu</param>
        ''' <returns>Identifikátor střediska</returns>
        ''' <remarks></remarks>
        Public Shared Function GetIDStrediska(ByVal IDSklad As Integer) As Integer

            ' isnull gives -1 for a warehouse without a centre, but a missing warehouse returns
            ' Nothing, which becomes "" and Val 0. Callers can therefore see either -1 or 0 for no
            ' centre.
            Dim cmd As New Data.SqlClient.SqlCommand("SELECT ISNULL(ID_Stredisko, -1) ID_Stredisko FROM PROVOZOVNY_CIS_Sklady WHERE ID=" & IDSklad, Database.Connection)
            Dim Cislo As Integer = Val(Trim(cmd.ExecuteScalar() & ""))
            Database.Close(cmd)
            Return Cislo

        End Function

    End Class
End Namespace
