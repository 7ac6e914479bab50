' Computes customer-specific pricing inputs and manages promotion states, all through shared
' members that build SQL text and run it on Database.Connection. The inputs are a percentage
' discount resolved by a fallback cascade over discount rows, a discount chosen by quantity band,
' a surcharge summed from linked packaging products, and the promotion currently running for a
' product. The promotion lookup calls StavAkce_Odberatel to decide whether a found promotion
' applies to the partner, and the StavAkce properties read and write per-partner promotion states.
' The pricing members report exceptions to ErrorHandler.HandleErr and return a neutral result (0.0
' or a promotion marked with IDAkce -1), whereas the state properties let exceptions propagate to
' the caller. Every query closes its command, and usually its reader, before the next one is built
' on the shared connection.
Imports System.Data.SqlClient
Imports Core.Shared.Partneri
Imports Core.Shared.NETCore
Imports Core.Shared.NETCore.Ceny
Imports Core.Shared.NETCore.Ceny.Prodejni

Namespace NETCore.Ceny.Prodejni
Partial Public Class Zakaznika


#Region "Akcni ceny produktu"



    ''' <summary>
    ''' Vrací rabat produktu pro daného zákazníka v režimu dynamických slev. 
    ''' </summary>
    Public Shared Function RabatProcenta_Dodatecny(ByVal IDZakaznik As Integer, ByVal IDProdukt As Integer) As Double
        ' Tries up to ten queries against SYSTEM_Kontakty_Slevy and stops at the first row found.
        ' The first five query types 4, 3, 2, 1 and then -1 with the product's supplier, and the
        ' last five repeat that order with ID_Dodavatel=-1. Example: if no supplier-specific row
        ' exists but a type 3 row with supplier -1 does, the seventh query supplies the result.
        Try
            ' The product's group, the customer's price level and the product's supplier filter
            ' every query in the cascade.
            Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(IDProdukt)
            Dim IDCenovaHladina As Integer = Partner.CenovaHladina(IDZakaznik)

            Dim IDDodavatel As Integer = Produkty.Produkt.IDDodavatel(IDProdukt)
            Dim com As SqlClient.SqlCommand
            Dim Dr As Sqlclient.SqlDataReader
            Dim Rabat As Double = 0.0

            ' Zarazeni supplies one classification ID per level (name group, assortment, subgroup,
            ' main group), and each query uses the ID matching its ID_Skupina_Typ.
            Dim Zarazeni As Produkty.Skupina.ZarazeniSkupiny = Produkty.Skupina.Zarazeni(IDSkupina)

            'Dodatecne slevy
            'SKUPINA NAZVU
            com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 4 & " AND ID_Skupina=" & Zarazeni.IDNazev & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=" & IDDodavatel, Database.Connection)
            ' Each branch closes the reader and command before building the next query, so only
            ' one reader is open on the shared connection at a time.
            Dr = com.ExecuteReader
            If Dr.Read Then
                ' Because of isnull in this query, a matching row whose Rabat_Procenta is NULL
                ' still ends the search and yields 0.0 rather than falling through to the next
                ' level.
                Rabat = CType(Dr("Rabat_Procenta"), Double)
                Database.Close(Dr, com)
            Else
                Database.Close(Dr, com)
                ' Skupina sortimentu
                com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 3 & " AND ID_Skupina=" & Zarazeni.IDSortiment & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=" & IDDodavatel, Database.Connection)
                Dr = com.ExecuteReader
                If Dr.Read Then
                    Rabat = CType(Dr("Rabat_Procenta"), Double)
                    Database.Close(Dr, com)
                Else
                    Database.Close(Dr, com)
                    ' PodSkupina produktu
                    com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 2 & " AND ID_Skupina=" & Zarazeni.IDPPodskupina & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=" & IDDodavatel, Database.Connection)
                    Dr = com.ExecuteReader
                    If Dr.Read Then
                        Rabat = CType(Dr("Rabat_Procenta"), Double)
                        Database.Close(Dr, com)
                    Else
                        Database.Close(Dr, com)
                        com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 1 & " AND ID_Skupina=" & Zarazeni.IDPSkupina & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=" & IDDodavatel, Database.Connection)
                        Dr = com.ExecuteReader
                        If Dr.Read Then
                            Rabat = CType(Dr("Rabat_Procenta"), Double)
                            Database.Close(Dr, com)
                        Else
                            Database.Close(Dr, com)
                            'PromocniSlevy
                            com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & -1 & " AND ID_Skupina=-1 AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=" & IDDodavatel, Database.Connection)
                            Dr = com.ExecuteReader
                            If Dr.Read Then
                                Rabat = CType(Dr("Rabat_Procenta"), Double)
                                Database.Close(Dr, com)
                            Else
                                Database.Close(Dr, com)
                                'SKUPINA NAZVU
                                com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 4 & " AND ID_Skupina=" & Zarazeni.IDNazev & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1", Database.Connection)
                                Dr = com.ExecuteReader
                                If Dr.Read Then
                                    Rabat = CType(Dr("Rabat_Procenta"), Double)
                                    Database.Close(Dr, com)
                                Else
                                    Database.Close(Dr, com)

                                    ' Skupina sortimentu
                                    com = New SqlClient.SqlCommand("SELECT isnull(Rabat_Procenta,0.00) as Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 3 & " AND ID_Skupina=" & Zarazeni.IDSortiment & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1", Database.Connection)
                                    Dr = com.ExecuteReader
                                    If Dr.Read Then
                                        Rabat = CType(Dr("Rabat_Procenta"), Double)
                                        Database.Close(Dr, com)
                                    Else
                                        Database.Close(Dr, com)

                                        ' PodSkupina produktu
                                        com = New SqlClient.SqlCommand("SELECT Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 2 & " AND ID_Skupina=" & Zarazeni.IDPPodskupina & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1", Database.Connection)
                                        Dr = com.ExecuteReader
                                        If Dr.Read Then
                                            Rabat = CType(Dr("Rabat_Procenta") & "", Double)
                                            Database.Close(Dr, com)
                                        Else
                                            Database.Close(Dr, com)
                                            'Hlavni vyrobkove skupiny
                                            com = New SqlClient.SqlCommand("SELECT Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & 1 & " AND ID_Skupina=" & Zarazeni.IDPSkupina & " AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1", Database.Connection)
                                            Dr = com.ExecuteReader
                                            If Dr.Read Then
                                                Rabat = CType(Dr("Rabat_Procenta"), Double)
                                                Database.Close(Dr, com)
                                            Else
                                                Database.Close(Dr, com)
                                                'PromocniSlevy
                                                com = New SqlClient.SqlCommand("SELECT Rabat_Procenta FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & -1 & " AND ID_Skupina=-1 AND ID_Hladina=" & IDCenovaHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1", Database.Connection)
                                                Dr = com.ExecuteReader
                                                If Dr.Read Then
                                                    Rabat = CType(Dr("Rabat_Procenta"), Double)
                                                    Database.Close(Dr, com)
                                                Else
                                                    Database.Close(Dr, com)
                                                End If
                                            End If
                                        End If
                                    End If

                                End If
                            End If
                        End If

                    End If

                End If

            End If

            ' Rabat keeps its initial 0.0 when none of the ten queries returns a row.
            Return Rabat
        Catch ex As Exception
            ' Any failure, whether the connection, a conversion or the lookup helpers, is reported
            ' and returns 0.0, which callers cannot tell apart from "no discount".
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return 0.0
        End Try
    End Function


    ''' <summary>
    ''' Vrací rabat produktu na zaklade mnozstevnich slev
    ''' </summary>
    Public Shared Function RabatProcenta_Mnozstevni(ByVal IDPodprodukt As Integer, ByVal IDZakaznik As Integer, ByVal Mnozstvi As Double) As Double
        Try
            ' Picks the Sleva of the customer's row for this subproduct whose MJ_Od..MJ_Do band
            ' contains the quantity, with both bounds inclusive. InvariantCulture keeps the
            ' decimal point valid in SQL: under a comma-decimal culture, 2.5 would otherwise be
            ' written as "2,5". Example: with bands 1–9 and 10–49, a quantity of 10 selects the
            ' second band, and a quantity on an edge shared by two bands matches both.
            Dim com As New SqlClient.SqlCommand("SELECT Sleva  " & _
                                                "FROM       SYSTEM_Kontakty_Indivceny_Ms with (nolock) " & _
                                                "WHERE      ID_Kontakt=" & IDZakaznik & " " & _
                                                "AND            ID_Podprodukt = " & IDPodprodukt & " " & _
                                                "AND            MJ_Od<=" & Mnozstvi.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & _
                                                "AND            MJ_Do>=" & Mnozstvi.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                "    ", Database.Connection)
            ' ExecuteScalar returns only the first column of the first row, or Nothing when no
            ' band matches. Appending "" gives cSysnum a string in every case.
            Dim result As Double = Database.cSysnum(com.ExecuteScalar() & "")
            Database.Close(com)
            Return result
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Priplatek za typova balení produktu
    ''' </summary>
    Public Shared ReadOnly Property Priplatky(ByVal IDProdukt As Integer, ByVal IDPartner As Integer) As Double
        Get
            ' Resolves the partner's price level and price area, then delegates to the
            ' three-argument overload.
            Return Priplatky(IDProdukt, Partner.CenovaHladina(IDPartner), Partner.CenovaOblast(IDPartner))
        End Get
    End Property

    ''' <summary>
    ''' Priplatek za typova balení produktu
    ''' </summary>
    Public Shared ReadOnly Property Priplatky(ByVal IDProdukt As Integer) As Double
        Get
            ' Uses price level 0 and area -1. In the query, -1 matches price rows whose ID_Area is
            ' NULL because of isnull(ID_Area,-1).
            Return Priplatky(IDProdukt, 0, -1)
        End Get
    End Property

    ''' <summary>
    ''' Priplatek za typova balení produktu
    ''' </summary>
    Public Shared ReadOnly Property Priplatky(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer) As Double
        Get
            Try
                ' Filters price rows to the given level and area, keeps only type 2 products, and
                ' joins them through SKLAD_Produkty_VazaneProdukty as bound products. It sums
                ' their prices per owning product and returns the sum for IDProdukt. Example: a
                ' product bound to two type 2 products priced 5 and 3 yields 8, and a product with
                ' no priced bound products yields no row.
                Dim com As New SqlClient.SqlCommand("SELECT Cena FROM (SELECT sum(isnull(SKLAD_Produkty_Ceny.Cena_Prodejni,0.0)) as Cena , SKLAD_Produkty_VazaneProdukty.ID_Produkt FROM (SELECT * FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & " and isnull(ID_Area,-1)=" & IDArea & ") SKLAD_Produkty_Ceny JOIN (SELECT * FROM SKLAD_Produkty with (nolock) where ID_Typ=" & 2 & ") SKLAD_Produkty ON SKLAD_Produkty_Ceny.ID_Produkt=SKLAD_Produkty.ID JOIN SKLAD_Produkty_VazaneProdukty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany GROUP BY SKLAD_Produkty_VazaneProdukty.ID_Produkt) Priplatky WHERE      ID_Produkt=" & IDProdukt, Database.Connection)

                ' A missing row makes ExecuteScalar return Nothing, which is turned into a string
                ' before cSysnum parses it.
                Dim result As Double = Database.cSysnum(com.ExecuteScalar() & "")
                Database.Close(com)
                Return result
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Return 0.0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Vrací informaci o akci produktu
    ''' </summary>
    ''' <remarks>
    ''' V režimu upgrade misto podskupin produktu akce se vztahuje k produktum skupin.
    ''' </remarks>
    Public Shared ReadOnly Property AkcniCena(ByVal IDProdukt As Integer, ByVal IDPartner As Integer) As AkceNaProdukt
        Get
            ' Looks up a promotion item by the product's group ID rather than the product's own
            ' ID, as the remarks describe, within promotions whose date window contains today. The
            ' date bounds are compared against today at midnight, so a promotion whose Datum_Do is
            ' today is still found.
            Try
                Dim Result As New AkceNaProdukt
                Dim com As New SqlClient.SqlCommand("SELECT " & _
                                                    "    SKLAD_Produkty_Akce.ID, " & _
                                                    "           SKLAD_Produkty_Akce_Polozky.ID_Typ, " & _
                                                    "           SKLAD_Produkty_Akce_Polozky.Cena, " & _
                                                    "           SKLAD_Produkty_Akce_Polozky.Sleva, " & _
                                                    "           SKLAD_Produkty_Akce.Potvrdit_Dodavatele , " & _
                                                    "           SKLAD_Produkty_Akce.Potvrdit_Odberatele, " & _
                                                    "           SKLAD_Produkty_Akce_Polozky.ID_Produkt , " & _
                                                    "           SKLAD_Produkty_Akce.ID , " & _
                                                    "           SKLAD_Produkty_Akce.Nazev " & _
                                                    "FROM       SKLAD_Produkty_Akce with (nolock) " & _
                                                    "           JOIN " & _
                                                    "           SKLAD_Produkty_Akce_Polozky with (nolock) ON SKLAD_Produkty_Akce_Polozky.ID_Akce=SKLAD_Produkty_Akce.ID " & _
                                                    "WHERE      SKLAD_Produkty_Akce_Polozky.ID_Produkt=" & Produkty.Produkt.IDSkupina(IDProdukt) & " AND " & _
                                                    "           SKLAD_Produkty_Akce.Datum_Od<='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' AND SKLAD_Produkty_Akce.Datum_Do>='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' " & _
                                                    "           ", Database.Connection)
                Dim Dr As SqlClient.SqlDataReader = com.ExecuteReader
                ' Only the first returned row is used. If several promotions match, the result is
                ' whichever row the server returns first.
                If Dr.Read Then
                    Result.IDAkce = CType(Dr("ID"), Integer)
                    Result.JevAkci = True
                    Result.NazevAkce = Dr("Nazev") & ""
                    ' The result is filled in before the partner's state is checked, and the
                    ' Select below may then reset it to the empty values.
                    Result.AkcniCena = Database.cSysnum(Dr("Cena") & "")

                    'Vlastni akce
                    Dim StavAkce_Odb As StavAkce = StavAkce_Odberatel(Result.IDAkce, IDPartner)
                    ' With no state row (_NA), the promotion applies unless it requires the
                    ' customer to confirm it (Potvrdit_Odberatele = 1). Povoleno keeps it, and
                    ' Zakazano always clears it.
                    Select Case StavAkce_Odb
                        Case StavAkce._NA
                            ' Val turns a NULL flag (empty string after the concatenation) into 0,
                            ' which counts as not requiring confirmation.
                            If Val(Dr("Potvrdit_Odberatele") & "") = 1 Then
                                Result.IDAkce = -1
                                Result.JevAkci = False
                                Result.NazevAkce = ""
                                Result.AkcniCena = 0
                            End If
                        Case StavAkce.Povoleno
                        Case StavAkce.Zakazano
                            Result.IDAkce = -1
                            Result.JevAkci = False
                            Result.NazevAkce = ""
                            Result.AkcniCena = 0
                    End Select
                Else
                    ' IDAkce -1, JevAkci False, an empty name and price 0 form the "no promotion"
                    ' result, which is also returned on error and for rejected promotions.
                    Result.IDAkce = -1
                    Result.JevAkci = False
                    Result.NazevAkce = ""
                    Result.AkcniCena = 0
                End If
                Database.Close(com)
                Return Result
            Catch ex As Exception
                ' Any exception, including one raised inside StavAkce_Odberatel, is reported and
                ' replaced by the same "no promotion" result.
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Dim Result As New AkceNaProdukt
                Result.IDAkce = -1
                Result.JevAkci = False
                Result.NazevAkce = ""
                Result.AkcniCena = 0
                Return Result
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Vrací stav akce pro daného odběratele
    ''' </summary>
    Public Shared Property StavAkce_Odberatel(ByVal IDAkce As Integer, ByVal IDPartner As Integer) As StavAkce
        Get
            ' Reads the customer's stored state for a promotion, and the absence of a row means
            ' _NA.
            Dim com As New SqlClient.SqlCommand("SELECT Stav FROM SKLAD_Produkty_Akce_Odberatele WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
            Dim Dr As SqlClient.SqlDataReader = com.ExecuteReader
            Dim Stav As StavAkce
            If Dr.Read Then
                ' Stav is parsed with Val before the enum cast, so a NULL Stav becomes 0.
                Stav = CType(Val(Dr("Stav") & ""), StavAkce)
            Else
                Stav = StavAkce._NA
            End If
            Database.Close(Dr, com)
            Return Stav
        End Get
        Set(ByVal value As StavAkce)
                ' _NA is represented by deleting the row, which makes the getter report _NA again.
                ' Any other value first updates the existing row. If no row was updated, it fills
                ' a row whose ID comes from Database.NewID, and that second UPDATE only takes
                ' effect if a row with that ID exists when it runs.
                Select Case value
                    Case StavAkce._NA
                        Dim com As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_Odberatele WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
                        com.ExecuteNonQuery()
                        Database.Close(com)
                    Case Else
                    ' The enum value is concatenated into the SQL as its underlying integer.
                    Dim s As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_Akce_Odberatele SET Stav=" & value & " WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
                    If s.ExecuteNonQuery() = 0 Then
                        Database.Close(s)
                        s = New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_Akce_Odberatele SET Stav=" & value & ",ID_Akce=" & IDAkce & " , ID_Kontakt=" & IDPartner & " WHERE ID=" & Database.NewID("SKLAD_Produkty_Akce_Odberatele"), Database.Connection)
                        s.ExecuteNonQuery()
                    End If
                    Database.Close(s)
                End Select

        End Set
    End Property

    ''' <summary>
    ''' Vrací stav akce pro daného dodavatele
    ''' </summary>
    Public Shared Property StavAkce_Dodavatel(ByVal IDAkce As Integer, ByVal IDPartner As Integer) As StavAkce
        Get
            ' Mirrors StavAkce_Odberatel for suppliers, using SKLAD_Produkty_Akce_Dodavatele: no
            ' row means _NA, and Stav is parsed with Val.
            Dim com As New SqlClient.SqlCommand("SELECT Stav FROM SKLAD_Produkty_Akce_Dodavatele WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
            Dim Dr As SqlClient.SqlDataReader = com.ExecuteReader
            Dim Stav As StavAkce
            If Dr.Read Then
                Stav = CType(Val(Dr("Stav") & ""), StavAkce)
            Else
                Stav = StavAkce._NA
            End If
            Database.Close(Dr, com)
            Return Stav
        End Get
        Set(ByVal value As StavAkce)
                ' Uses the same scheme as the customer setter: _NA deletes the row, otherwise an
                ' update of the existing row, falling back to filling a row allocated by
                ' Database.NewID.
                Select Case value
                    Case StavAkce._NA
                        Dim com As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_Dodavatele WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
                        com.ExecuteNonQuery()
                        Database.Close(com)
                    Case Else
                    Dim s As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_Akce_Dodavatele SET Stav=" & value & " WHERE ID_Akce=" & IDAkce & " AND ID_Kontakt=" & IDPartner, Database.Connection)
                    If s.ExecuteNonQuery() = 0 Then
                        Database.Close(s)
                        s = New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_Akce_Dodavatele SET Stav=" & value & ",ID_Akce=" & IDAkce & " , ID_Kontakt=" & IDPartner & " WHERE ID=" & Database.NewID("SKLAD_Produkty_Akce_Dodavatele"), Database.Connection)
                        s.ExecuteNonQuery()
                    End If
                    Database.Close(s)
                End Select
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Plain holder pairing a discount percentage with a flag marking it as dynamic, and it has no
    ''' logic of its own.
    ''' </summary>
    Public Class BaseDiscountInfo
        Private _DiscountPercent As Double
        Private _IsDynamic As Boolean

        ''' <summary>
        ''' Starts with no discount (0.0) and the flag off, and assigns both through the properties.
        ''' </summary>
        Public Sub New()
            Me.DiscountPercent = 0.0
            Me.IsDynamic = False
        End Sub

        Public Property DiscountPercent() As Double
            Get
                Return _DiscountPercent
            End Get
            Set(ByVal value As Double)
                _DiscountPercent = value
            End Set
        End Property

        Public Property IsDynamic() As Boolean
            Get
                Return _IsDynamic
            End Get
            Set(ByVal value As Boolean)
                _IsDynamic = value
            End Set
        End Property
    End Class

End Class
End Namespace
