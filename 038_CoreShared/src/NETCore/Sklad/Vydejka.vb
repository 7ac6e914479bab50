' Reads, writes and prices stock issue slips: headers live in DOKLADY_Prijemky and lines in
' DOKLADY_Polozky, linked by ID_Prijemka. Every member is Shared and the class keeps no state
' between calls. CreateFromOrder drives the main path: PrepareOrderToDelivery sets each open order
' line's to-ship quantity from stock, Create and ImportInfoPrijemce_zObjednavky build the header,
' CreateItem writes the lines, and PrepocetPolozekKurzem reprices them at the customer's rate.
' CreateItem calls AddChainedItem for each new line, which adds linked goods, services and
' surcharge text lines through CreateItem, CreateItemOther and CreateItemOutText, tied to the
' parent by ID_PolozkaZdroj. Each line holds base and foreign (_Cizi) prices related by the slip's
' Kurz.
Imports System.Data.SqlClient
Imports System.Collections
Imports System.Collections.Generic
Imports System.Web.UI
Imports System.Configuration

Namespace NETCore.Sklad
Public Class Vydejka
    ''' <summary>
    ''' Chooses which side PrepocetPolozekKurzem and PrepocetPolozkyKurzem hold fixed when the rate
    ''' changes. PonechatCiziMenu keeps the foreign (_Cizi) prices and recomputes the base ones.
    ''' PonechatZakladniMenu keeps the base prices and recomputes the foreign ones.
    ''' </summary>
    Enum ZpusbZmenyKurzu
        PonechatZakladniMenu = 2
        PonechatCiziMenu = 1
    End Enum
    ''' <summary>
    ''' Billing states returned by StavFakturace. The numbers 1 to 4 must match the literals in that
    ''' property's SQL CASE. _NA is returned when the query yields 0 or nothing.
    ''' </summary>
    Enum StavyFakturace
        _NA = -1
        Nevyfakturovano = 1
        Vyfakturovano = 2
        Castecne = 3
        Prazdne = 4
    End Enum
    Enum DeletedItemActions
        _NA = 1
        ValueAdd = 1
        ValueRemove = 2
        Delete = 3
    End Enum

#Region "Properties"
    ''' <summary>
    ''' Treats the slip as foreign when its foreign currency ID is positive and differs from its
    ''' base currency ID. Example: ID_Mena 1 and ID_Mena_Cizi 3 give True. An ID_Mena_Cizi of NULL
    ''' reads as 0 through Val and gives False, and so does a missing slip row.
    ''' </summary>
    Public Shared ReadOnly Property JeZahranicni(ByVal IDVydejka As Integer) As Boolean
        Get
            Dim drData As SqlDataReader
            Dim cmdData As New SqlCommand

            cmdData.Connection = Database.Connection
            Try
                cmdData.CommandText = "SELECT ID_Mena, ID_Mena_Cizi FROM DOKLADY_Prijemky with (nolock)  WHERE ID=" & IDVydejka
                drData = cmdData.ExecuteReader
                If drData.Read Then
                    If Not Val(drData("ID_Mena") & "") = Val(drData("ID_Mena_Cizi") & "") And Val(drData("ID_Mena_Cizi") & "") > 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Throw ex
            Finally
                ' Finally runs before each Return inside the Try block takes effect, so the reader
                ' and command are closed on every path.
                Database.Close(drData, cmdData)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts all lines on the slip and, separately, the lines whose ID_Doklad is -1, then maps the
    ''' pair in SQL. No lines gives 4. All lines at -1 gives 1. Some but not all gives 3. None at -1
    ''' gives 2. Example: 5 lines of which 2 have ID_Doklad=-1 fall into the second WHEN and yield 3
    ''' (Castecne).
    ''' </summary>
    Public Shared ReadOnly Property StavFakturace(ByVal ID As Integer) As StavyFakturace
        Get
            Dim cmdData As New SqlCommand
            Dim R As StavyFakturace

            cmdData.Connection = Database.Connection
            Try
                cmdData.CommandText = "SELECT   " & _
                                      " CASE WHEN isnull(SOUCET.Pocet,0)>0 THEN " & _
                                      "CASE WHEN isnull(SOUCET.Pocet,0) = isnull(SOUCETNevyfakturovany.Pocet,0)  THEN 1 " & _
                                      "WHEN  isnull(SOUCETNevyfakturovany.Pocet,0) > 0 AND isnull(SOUCETNevyfakturovany.Pocet,0) < isnull(SOUCET.Pocet,0)  THEN 3 " & _
                                      " WHEN isnull(SOUCETNevyfakturovany.Pocet,0)=0 THEN 2 ELSE -1 END ELSE 4 END as StavFakturace " & _
                                      " FROM" & _
                                      "	  DOKLADY_Prijemky with (nolock)  " & _
                                      "          LEFT OUTER JOIN " & _
                                      "           (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET " & _
                                      "           ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka " & _
                                      "           LEFT OUTER JOIN " & _
                                      "           (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Prijemka) SOUCETNevyfakturovany " & _
                                      "           ON DOKLADY_Prijemky.ID=SOUCETNevyfakturovany.ID_Prijemka" & _
                                      " WHERE      DOKLADY_Prijemky.ID= " & ID
                ' For a missing slip, ExecuteScalar returns Nothing and Val turns it into 0. Since
                ' 0 is not a member of the enum, it is mapped to _NA instead of being returned as
                ' is.
                R = Val(cmdData.ExecuteScalar & "")
                If R = 0 Then
                    Return StavyFakturace._NA
                Else
                    Return R
                End If
            Catch ex As Exception
                Throw ex
            Finally
                Database.Close(cmdData)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' True when at least one line has PrijmoutNaSklad=1 but still has PrijmutoNaSklad=0, with
    ''' NULLs counted as 0. CreateItem sets the first flag to 1 and takes the second from its
    ''' Zpracovat argument. CreateItemOther and CreateItemOutText write both flags as 0. So only
    ''' goods lines written with Zpracovat False are counted here.
    ''' </summary>
    Public Shared ReadOnly Property MaPolozkyKPrijmuti(ByVal IDVydejka As Integer) As Boolean
        Get
            Dim cmd As SqlCommand
            Dim R As Boolean = False

            cmd = New SqlCommand("SELECT Count(ID) FROM DOKLADY_Polozky WITH (nolock) WHERE isnull(PrijmoutNaSklad,0)=1 AND isnull(PrijmutoNaSklad,0)=0 AND ID_Prijemka=" & IDVydejka, Database.Connection)
            R = IIf(Val(cmd.ExecuteScalar & "") > 0, True, False)
            Database.Close(cmd)
            Return R
        End Get
    End Property
    ''' <summary>
    ''' Exchange rate stored on the slip header. The setter updates only the header; the lines keep
    ''' their own Kurz and prices. PrepocetPolozekKurzem is the method that writes both the lines
    ''' and the header together.
    ''' </summary>
    Public Shared Property Kurz(ByVal IDVydejka As Integer) As Double
        Get
            Dim cmd As SqlCommand
            Dim R As Double

            cmd = New SqlCommand("SELECT Kurz FROM DOKLADY_Prijemky WITH (nolock) WHERE ID=" & IDVydejka, Database.Connection)
            R = Database.cSysnum(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Double)
            Dim cmd As New SqlCommand

            Try
                cmd.CommandText = "UPDATE DOKLADY_Prijemky SET Kurz=" & Database.cSQLnum(value) & " WHERE ID=" & IDVydejka
                cmd.Connection = Database.Connection
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                Database.Close(cmd)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Base currency of the slip. A NULL, zero or missing value is reported as -1, so the currency
    ''' comparisons in CreateItem see -1 rather than 0 in that case.
    ''' </summary>
    Public Shared ReadOnly Property IDMena(ByVal IDVydejka As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Mena FROM DOKLADY_Prijemky WITH (nolock) WHERE ID=" & IDVydejka, Database.Connection)
            R = Val(cmd.ExecuteScalar & "")
            If R = 0 Then R = -1
            Database.Close(cmd)
            Return R
        End Get
    End Property
    ''' <summary>
    ''' Foreign currency of the slip, with 0 or NULL reported as -1 like IDMena. The setter writes
    ''' only the ID and leaves prices and Kurz untouched, so a caller changing the currency must
    ''' reprice the lines separately.
    ''' </summary>
    Public Shared Property IDMenaCizi(ByVal IDVydejka As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Mena_Cizi FROM DOKLADY_Prijemky WITH (nolock) WHERE ID=" & IDVydejka, Database.Connection)
            R = Val(cmd.ExecuteScalar & "")
            If R = 0 Then R = -1
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmd As New SqlCommand

            Try
                cmd.CommandText = "UPDATE DOKLADY_Prijemky SET ID_Mena_Cizi=" & value & " WHERE ID=" & IDVydejka
                cmd.Connection = Database.Connection
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                Database.Close(cmd)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Sum of the lines' after-discount totals in base currency. StavFakturace's subquery adds
    ''' Cena_Celkem_DPH to this same column to get its with-VAT figure, so the value here is without
    ''' VAT.
    ''' </summary>
    Public Shared ReadOnly Property Castka(ByVal IDVydejka As Integer) As Double
        Get
            Dim cmd As SqlCommand
            Dim R As Double

            cmd = New SqlCommand("SELECT Sum(Cena_Celkem_PoSleve) as Castka FROM DOKLADY_Polozky WITH (nolock) WHERE ID_Prijemka=" & IDVydejka, Database.Connection)
            R = Database.cSysnum(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
    End Property
    ''' <summary>
    ''' Same sum as Castka, but over the foreign-currency column Cena_Celkem_PoSleve_Cizi.
    ''' </summary>
    Public Shared ReadOnly Property CastkaCizi(ByVal IDVydejka As Integer) As Double
        Get
            Dim cmd As SqlCommand
            Dim R As Double

            cmd = New SqlCommand("SELECT Sum(Cena_Celkem_PoSleve_Cizi) as Castka FROM DOKLADY_Polozky WITH (nolock) WHERE ID_Prijemka=" & IDVydejka, Database.Connection)
            R = Database.cSysnum(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
    End Property
    ''' <summary>
    ''' Group number shared by related slips; a NULL or missing value reads as 0. New numbers come
    ''' from GetNewDocumentGroupID and are stored through the setter.
    ''' </summary>
    Public Shared Property DocumentGroup(ByVal ID As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT DocGroup FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            R = Val(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE DOKLADY_Prijemky SET DocGroup=" & value & "  WHERE ID=" & ID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End Set
    End Property
    ''' <summary>
    ''' Slip number with surrounding spaces trimmed. Create writes it as EDI followed by the
    ''' zero-padded slip ID.
    ''' </summary>
    Public Shared ReadOnly Property Cislo(ByVal ID As Integer) As String
        Get
            Dim cmd As SqlCommand
            Dim R As String

            cmd = New SqlCommand("SELECT Cislo FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            R = Trim(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
    End Property

    ''' <summary>
    ''' The raw scalar is assigned straight to a Date, so the property relies on the row having a
    ''' Datum. Create sets Datum to GetDate().
    ''' </summary>
    Public Shared ReadOnly Property Datum(ByVal ID As Integer) As Date
        Get
            Dim cmd As SqlCommand
            Dim R As Date

            cmd = New SqlCommand("SELECT Datum FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            R = cmd.ExecuteScalar
            Database.Close(cmd)
            Return R
        End Get
    End Property

    ''' <summary>
    ''' Customer of the slip, stored in the ID_Dodavatel column. Create writes its IDOdberatel
    ''' argument there, and CreateItemOther and CreateItemOutText read it back through this
    ''' property.
    ''' </summary>
    Public Shared Property IDOdberatel(ByVal ID As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Dodavatel FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            R = Val(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE DOKLADY_Prijemky SET ID_Dodavatel=" & value & "  WHERE ID=" & ID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End Set
    End Property
    ''' <summary>
    ''' Recipient of the slip. Create and ImportInfoPrijemce_zObjednavky set it, and CreateItemOther
    ''' passes it with the customer to the price lookup for services.
    ''' </summary>
    Public Shared Property IDPrijemce(ByVal ID As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Prijemce FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            R = Val(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE DOKLADY_Prijemky SET ID_Prijemce=" & value & "  WHERE ID=" & ID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns one more than the highest DocGroup on any slip, so the first group is 1 when no slip
    ''' has one. The number is only computed here; it counts as taken once a caller writes it
    ''' through DocumentGroup.
    ''' </summary>
    Shared Function GetNewDocumentGroupID() As Integer
        Dim R As Integer
        Dim cmd As SqlCommand

        cmd = New SqlCommand("SELECT isnull(max(DocGroup),0) FROM DOKLADY_Prijemky with (nolock) ", Database.Connection)
        R = Val(cmd.ExecuteScalar & "") + 1
        Database.Close(cmd)
        Return R
    End Function

    ''' <summary>
    ''' Copies the recipient ID, address and contact fields from the order onto the slip in a single
    ''' UPDATE. The derived table selects the order row together with the slip ID as Pair, so the
    ''' join pairs exactly that order with that slip. If the order does not exist, the join is empty
    ''' and the slip is left unchanged.
    ''' </summary>
    Shared Sub ImportInfoPrijemce_zObjednavky(ByVal IDVydejka As Integer, ByVal IDObjednavka As Integer)
        Dim cmdData As New SqlCommand

        cmdData.Connection = Database.Connection
        Try
            cmdData.CommandText = "UPDATE     DOKLADY_Prijemky SET" & _
                                  "				ID_Prijemce=Objednavka.ID_Prijemce, " & _
                                  "					Adresa_PRJ_Nazev=Objednavka.Adresa_PRJ_Nazev , " & _
                                  "					Adresa_PRJ_Ulice=Objednavka.Adresa_PRJ_Ulice , " & _
                                  "					Adresa_PRJ_Mesto=Objednavka.Adresa_PRJ_Mesto , " & _
                                  "					Adresa_PRJ_PSC=Objednavka.Adresa_PRJ_PSC , " & _
                                  "					Adresa_PRJ_Okres=Objednavka.Adresa_PRJ_Okres , " & _
                                  "					Adresa_PRJ_Kraj=Objednavka.Adresa_PRJ_Kraj , " & _
                                  "					Adresa_PRJ_Stat=Objednavka.Adresa_PRJ_Stat , " & _
                                  "					Adresa_PRJ_ICO=Objednavka.Adresa_PRJ_ICO , " & _
                                  "					Adresa_PRJ_DIC=Objednavka.Adresa_PRJ_DIC , " & _
                                  "					PRJ_Telefon=Objednavka.PRJ_Telefon , " & _
                                  "					PRJ_Fax=Objednavka.PRJ_Fax , " & _
                                  "					PRJ_Mobil=Objednavka.PRJ_Mobil , " & _
                                  "					PRJ_Email=Objednavka.PRJ_Email , " & _
                                  "					PRJ_Www=Objednavka.PRJ_Www " & _
                                  " FROM" & _
                                  "			DOKLADY_Prijemky JOIN" & _
                                  "			(SELECT " & IDVydejka & " as Pair, OBJEDNAVKY.* FROM OBJEDNAVKY with (nolock) WHERE ID=" & IDObjednavka & ") Objednavka " & _
                                  "					ON DOKLADY_Prijemky.ID=Objednavka.Pair" & _
                                  " WHERE      DOKLADY_Prijemky.ID=" & IDVydejka
            cmdData.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(cmdData)
        End Try
    End Sub
    ''' <summary>
    ''' Fills in a new slip header and returns its ID. Database.NewID allocates the ID, and the
    ''' header is then written with an UPDATE on that ID rather than an INSERT. The customer's
    ''' currency becomes ID_Mena_Cizi, its sell rate becomes Kurz, and the system main currency
    ''' becomes ID_Mena. Prevod selects the movement type and sets Je_Interni to 1. IDPrijemce goes
    ''' into both ID_Objednatel and ID_Prijemce. Errors are rethrown after the command is closed.
    ''' </summary>
    Shared Function Create(ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, _
                           ByVal DorucitKdy As Date, ByVal IDDruhVydeje As Enums.DruhVydeje, _
                           ByVal IDSklad As Integer, ByVal Prevod As Boolean, ByVal Poznamka As String, ByVal IDObjednavka As Integer, ByVal IDStredisko As Integer) As Integer
        Dim R As Integer
        Dim cmd As New SqlCommand

        cmd.Connection = Database.Connection
        Try
            Dim Cislo As String
            Dim IDMenaOdberatele As Integer
            Dim KurzOdberatele As Double
            ' The new ID serves as the return value and as the basis of the slip number.
            Dim IDVydejka As Integer = Database.NewID("DOKLADY_Prijemky")

            R = IDVydejka
            ' The slip number is EDI followed by the ID padded with zeros to eight digits, so ID
            ' 1234 gives EDI00001234. PadLeft does not shorten IDs longer than eight digits.
            Cislo = "EDI" & IDVydejka.ToString.PadLeft(8, "0"c)
            IDMenaOdberatele = Core.Shared.Partneri.Partner.IDCurrency(IDOdberatel)
            ' The rate uses the SellInvoice type for the customer's currency and customer.
            ' CreateFromOrder repeats the same call when it reprices the finished slip.
            KurzOdberatele = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMenaOdberatele, IDOdberatel).exRateSell
            cmd.CommandText = "UPDATE      DOKLADY_Prijemky SET " & _
                              "        ID_Typ=" & IIf(Prevod = False, Enums.DruhPohybu.Vydej, Enums.DruhPohybu.PrevodNaSklad) & " , " & _
                              "Je_Interni=" & IIf(Prevod = False, 0, 1) & " , " & _
                              "Cislo='" & Cislo & "' , " & _
                              "ID_Doklad=" & -1 & " , " & _
                              "ID_DruhPrijmu=" & -1 & " , " & _
                              "ID_DruhVydeje=" & IDDruhVydeje & " , " & _
                              "ID_Sklad=" & IDSklad & " , " & _
                              "ID_Doprava=" & IDDoprava & " , " & _
                              "ID_Stredisko=" & IDStredisko & " , " & _
                              "ID_Dodavatel=" & IDOdberatel & " , " & _
                              "ID_Objednatel=" & IDPrijemce & " , " & _
                              "ID_Prijemce=" & IDPrijemce & " , " & _
                              "ID_Mena=" & Core.Shared.WorldRegions.Currency.MainCurrency.ID & " , " & _
                              "ID_Mena_Cizi=" & IDMenaOdberatele & " , " & _
                              "Kurz=" & Database.cSQLnum(KurzOdberatele) & " , " & _
                              "Datum=GetDate(), " & _
                              "ID_Uzivatel=" & -56 & " , " & _
                              "ID_FormaUhrady=" & Core.Shared.Partneri.Partner.FormaUhrady(IDOdberatel) & " , " & _
                              "Datum_Expedice=GetDate() , " & _
                              "Poznamka='" & Database.CorrectSQLString(Poznamka, 300) & "' , " & _
                              "ID_Objednavka=" & IDObjednavka & "  " & _
                              "FROM       DOKLADY_Prijemky " & _
                              "WHERE ID=" & IDVydejka

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(cmd)
        End Try
        Return R
    End Function
    ''' <summary>
    ''' Deletes every line of the slip whose ID_PolozkaZdroj is IDPolozka, that is, the chained
    ''' lines added for that parent. The delete runs in a transaction on the connection fetched
    ''' here. Slip IDs below 1 return False without touching the database. SQL-level errors are
    ''' shown in a message box and return False; any other error is rethrown after the rollback
    ''' attempt. Finally closes the connection in every case.
    ''' </summary>
    Shared Function RemoveChainedItem(ByVal IDVydejka As Integer, ByVal IDPolozka As Integer) As Boolean
        If IDVydejka < 1 Then Return False
        Dim cmdDelete As SqlCommand
        Dim con As SqlConnection

        con = Database.Connection
        Dim tr As SqlTransaction = con.BeginTransaction
        Try
            cmdDelete = New SqlCommand("DELETE DOKLADY_Polozky where ID_Prijemka=" & IDVydejka & " AND ID_PolozkaZdroj=" & IDPolozka & " " & _
                                       "       ", con, tr)
            cmdDelete.ExecuteNonQuery()
            tr.Commit()
            Return True
        Catch ex As Exception
            Try
                ' Rollback failures are ignored so that the original exception is the one reported
                ' or rethrown.
                tr.Rollback()
            Catch
            End Try

            If Database.isSQLErr(ex.ToString) Then
                MsgBox("DATABASE LEVEL ERROR:" & Chr(13) & Chr(10) & Database.SQLErrToText(ex.ToString), MsgBoxStyle.Exclamation)
            Else
                Throw ex
            End If
            Return False
        Finally
            If Not con Is Nothing Then con.Close()
        End Try
    End Function
    Shared Function AddChainedItems(ByVal IDVydejka As Integer, ByVal ZapsatZbozi As Boolean, ByVal IDSklad As Integer) As Boolean

    End Function
    ''' <summary>
    ''' Adds the lines that hang off one goods line: the product's linked goods and services, plus
    ''' its surcharges as text lines. Each gets ID_PolozkaZdroj set to IDPolozka and the parent's
    ''' quantity. Returns the number of links plus surcharges, -1 when the parent's quantity is zero
    ''' or negative, and 0 when the parent has no product (False converts to 0). CreateItem calls
    ''' back here for each goods line it writes, so linked products that have links of their own are
    ''' expanded too.
    ''' </summary>
    Shared Function AddChainedItem(ByVal IDVydejka As Integer, ByVal IDPolozka As Integer, ByVal ZapsatZbozi As Boolean, ByVal IDSklad As Integer) As Integer
        Dim IDKarta As Integer = -1
        Dim MJPocet As Double = 1
        Dim cmd As New SqlCommand("SELECT ID_Produkt, Mnozstvi_Vydej FROM DOKLADY_Polozky WHERE ID=" & IDPolozka, Database.Connection)
        Dim dr As SqlDataReader

        ' Only the parent's product and issue quantity are needed. A missing line leaves IDKarta
        ' at -1 and MJPocet at 1, so the product check below returns 0.
        dr = cmd.ExecuteReader
        If dr.Read Then
            IDKarta = Val(dr("ID_Produkt") & "")
            MJPocet = Database.cSysnum(dr("Mnozstvi_Vydej") & "")
        End If
        Database.Close(dr, cmd)
        ' Negative quantities stop here. Lines written with Negate or with a negative quantity
        ' therefore get no chained lines and no surcharges.
        If MJPocet <= 0 Then Return -1
        If IDKarta < 1 Then Return False

        Dim R As Integer

        If Produkty.Produkt.HasChainedItems(IDKarta, False) Then
            Dim List As Generic.List(Of Produkty.Produkt.ChainedItem) = Produkty.Produkt.ChainedItems(IDKarta, False)
            For Each Item As Produkty.Produkt.ChainedItem In List
                ' Only services and products are handled. Links of any other type are skipped but
                ' still counted, because R takes List.Count.
                Select Case Item.IDTyp
                    Case InterfaceDefinition.Produkty.Enums.TypKarty.Sluzba
                        CreateItemOther(IDVydejka, Item.IDProdukt, IDPolozka, MJPocet, False)
                    Case InterfaceDefinition.Produkty.Enums.TypKarty.Produkt
                        Dim IDSKProduktRoot As Integer
                        Dim IDSKDodavatelRoot As Integer
                        Dim IDSKProduktChild As Integer
                        Dim IDSkladovaKartaChild As Integer
                        Dim IDMJednotkaChild As Integer

                        ' The child goods card is resolved from the linked product and the parent
                        ' product's supplier, then its warehouse card in IDSklad. The unit is the
                        ' linked product's base unit.
                        IDSKProduktRoot = Item.IDProdukt
                        IDSKDodavatelRoot = Produkty.Produkt.IDDodavatel(IDKarta)

                        IDSKProduktChild = Produkty.Produkt.GetID(IDSKProduktRoot, IDSKDodavatelRoot, True)
                        IDSkladovaKartaChild = SkladoveKarty.Karta.GetID(IDSKProduktChild, IDSklad, True)
                        IDMJednotkaChild = Produkty.Skupina.MernaJednotka_Zakladni(IDSKProduktRoot)
                        ' The link price is passed as both PC and MOC, so the line shows no
                        ' discount. IDPolozka is passed as IDParentItem, so CreateItem returns an
                        ' existing child line with the same product instead of writing a second
                        ' one.
                        CreateItem(IDVydejka, _
                                   IDSKProduktChild, _
                                   IDSkladovaKartaChild, _
                                   IDMJednotkaChild, _
                                   MJPocet, "", _
                                   0, _
                                   Item.Cena, Item.Cena, -1, 0, False, -1, ZapsatZbozi, -1, -1, -1, -1, IDPolozka, False, -1, -1, -1, -1, IDSklad)
                End Select

            Next
            R = List.Count
        Else
            R = 0
        End If

        ' Surcharges become text lines matched by slip, parent line and name. CreateItemOutText
        ' reuses a line with the same name, so running this again for the same parent rewrites
        ' those lines instead of duplicating them.
        Dim ListPriplatky As List(Of Produkty.Produkt.Priplatek) = Produkty.Produkt.Priplatky(IDKarta)

        If ListPriplatky.Count > 0 Then
            R += ListPriplatky.Count
            For Each Priplatek As Produkty.Produkt.Priplatek In ListPriplatky
                CreateItemOutText(IDVydejka, Priplatek.Nazev, MJPocet, Priplatek.Cena, False, IDPolozka, IDKarta)
            Next
        End If

        Return R
    End Function
    ''' <summary>
    ''' Writes one goods line on the slip and returns its ID. It returns -1 when the quantity is
    ''' zero or any step fails; errors go to ErrorHandler.HandleErr and are not rethrown. Prices
    ''' arrive in IDMenaCeny (the slip's base currency when below 1) and are converted into both the
    ''' slip's base and foreign columns. A positive IDParentItem makes the call return an existing
    ''' line with the same parent and product. After writing, it adds the new line's chained items
    ''' and closes the product's price actions for the card's warehouse.
    ''' </summary>
    Shared Function CreateItem(ByVal IDVydejka As Integer, _
                               ByVal IDProdukt As Integer, _
                               ByVal IDSkladKarta As Integer, _
                               ByVal IDMJednotka As Integer, _
                               ByVal Mnozstvi As Double, _
                               ByVal Poznamka As String, _
                               ByVal CenaVydejni As Double, _
                               ByVal PC As Double, _
                               ByVal MOC As Double, _
                               ByVal IDMenaCeny As Integer, _
                               ByVal SlevaProcenta As Double, _
                               ByVal BezDPH As Boolean, _
                               ByVal IDVyrobek As Integer, _
                               ByVal Zpracovat As Boolean, _
                               ByVal IDObjednavka As Integer, _
                               ByVal IDPripad As Integer, _
                               ByVal IDObjednavkaPolozka As Integer, _
                               ByVal IDProdejce As Integer, _
                               ByVal IDParentItem As Integer, _
                               ByVal Negate As Boolean, _
                               ByVal IDReklamace As Integer, _
                               ByVal IDOriginItem As Integer, _
                               ByVal IDVratka As Integer, _
                               ByVal IDVratkaPolozka As Integer,
                               ByVal IDSklad As Integer) As Integer

        Dim R As Integer
        Dim cmdPrepare As New SqlCommand
        cmdPrepare.Connection = Database.Connection
        Try
            R = -1
            Dim dblPC As Double = 0.0
            Dim dblMOC As Double = 0.0
            Dim dblPCCizi As Double = 0.0
            Dim dblMOCCizi As Double = 0.0
            If Mnozstvi = 0 Then
                R = -1
                ' GoTo leaves the Try block, so Finally still closes cmdPrepare before the Return
                ' at EndThisSub.
                GoTo EndThisSub
            End If
            ' The slip's currencies and rate are read through the properties above, each with its
            ' own query, every time a line is written.
            Dim IDCurrency As Integer = Vydejka.IDMena(IDVydejka)
            Dim IDCurrencyCizi As Integer = Vydejka.IDMenaCizi(IDVydejka)
            Dim dblKurz As Double = Vydejka.Kurz(IDVydejka)
            ' A rate of 0 would make the divisions below undefined, so it is treated as 1, as in
            ' CreateItemOther and CreateItemOutText.
            If dblKurz = 0 Then dblKurz = 1
            ' With Method False, going from foreign to base multiplies by a rate and going back
            ' divides. With True it is the reverse. Every branch below follows that pairing.
            Dim Method As Boolean = Core.Shared.Setting.SettingForMenaKurz.RateDivide
            If IDMenaCeny < 1 Then IDMenaCeny = IDCurrency
            ' The discount is applied only when the caller passed identical PC and MOC; otherwise
            ' PC is taken as already discounted. Example: MOC 200 and PC 200 with 10 percent give
            ' PC = 200 - 2 * 10 = 180.
            If SlevaProcenta > 0 And PC = MOC Then
                PC = MOC - ((MOC / 100) * SlevaProcenta)
            End If
            ' When the slip's foreign currency equals its base currency, prices already in base
            ' are copied to both column sets. Prices in any other currency are brought to base by
            ' that currency's sell rate and then to foreign by the slip rate.
            If IDCurrencyCizi = IDCurrency Then
                If IDMenaCeny = IDCurrency Then
                    dblPC = PC
                    dblMOC = MOC
                    dblPCCizi = PC
                    dblMOCCizi = MOC
                Else
                    If IDMenaCeny <> IDCurrency Then
                        ' The rate of IDMenaCeny is fetched with -1 as the partner argument, while
                        ' Create passes the customer.
                        Dim value As Double = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMenaCeny, -1).exRate
                        dblPC = IIf(Method = False, PC * value, PC / value)
                        dblMOC = IIf(Method = False, MOC * value, MOC / value)
                        dblPCCizi = IIf(Method = False, dblPC / dblKurz, dblPC * dblKurz)
                        dblMOCCizi = If(Method = False, dblMOC / dblKurz, dblMOC * dblKurz)
                    End If
                End If
            Else
                ' On a slip with a distinct foreign currency, prices in that currency stay as the
                ' _Cizi values and are converted to base by the slip rate. Example with Method
                ' False and Kurz 25: PC 10 gives base 250 and foreign 10. With Method True the
                ' base would be 0.4.
                If IDMenaCeny = IDCurrencyCizi Then
                    dblPC = IIf(Method = False, PC * dblKurz, PC / dblKurz)
                    dblMOC = IIf(Method = False, MOC * dblKurz, MOC / dblKurz)
                    dblPCCizi = PC
                    dblMOCCizi = MOC
                Else
                    ' Prices in base currency stay as base and are converted to foreign. Example
                    ' with Method False and Kurz 25: PC 250 gives foreign 10.
                    If IDMenaCeny = IDCurrency Then
                        dblPC = PC
                        dblMOC = MOC
                        dblPCCizi = IIf(Method = False, PC / dblKurz, PC * dblKurz)
                        dblMOCCizi = If(Method = False, MOC / dblKurz, MOC * dblKurz)
                    Else
                        ' Prices in a third currency are first brought to base by that currency's
                        ' sell rate, then to foreign by the slip rate.
                        Dim value As Double = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMenaCeny, -1).exRate
                        dblPC = IIf(Method = False, PC * value, PC / value)
                        dblMOC = IIf(Method = False, MOC * value, MOC / value)
                        dblPCCizi = IIf(Method = False, dblPC / dblKurz, dblPC * dblKurz)
                        dblMOCCizi = If(Method = False, dblMOC / dblKurz, dblMOC * dblKurz)
                    End If

                End If
            End If

            Dim IDPolozkaExists As Integer = -1
            ' The lookup filters on parent line and product only. When it finds a line, that ID is
            ' returned, and nothing is written, recalculated or chained again.
            If IDParentItem > 0 Then
                cmdPrepare.CommandText = "SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_PolozkaZdroj=" & IDParentItem & " AND ID_Produkt=" & IDProdukt & "  "
                IDPolozkaExists = Val(cmdPrepare.ExecuteScalar & "")
            End If
            If IDPolozkaExists > 0 Then
                R = IDPolozkaExists
                GoTo EndThisSub
            End If
            ' As with the header in Create, the line is allocated by Database.NewID and then
            ' filled by an UPDATE on that ID.
            Dim IDDoDokladPolozky As Integer = Database.NewID("DOKLADY_Polozky")
            Dim IDPolozkaZdrojStejnyPopis As Integer = -1
            ' ID_Doklad_2 takes the document of the origin item from
            ' Doklady.Vydane.Polozka.IDDoklad. Without an origin item it stays -1.
            If IDOriginItem > 0 Then
                IDPolozkaZdrojStejnyPopis = Doklady.Vydane.Polozka.IDDoklad(IDOriginItem)
            End If

            ' Negate forces the quantity and all four prices negative, whatever sign they came
            ' with. Example: Mnozstvi 3 and PC 100 become -3 and -100.
            If Negate = True Then
                Mnozstvi = Math.Abs(Mnozstvi) * -1
                dblPC = Math.Abs(dblPC) * -1
                dblMOC = Math.Abs(dblMOC) * -1
                dblPCCizi = Math.Abs(dblPCCizi) * -1
                dblMOCCizi = Math.Abs(dblMOCCizi) * -1
            End If

            Dim DPHSazba As Core.Shared.Ucto.DPH.SazbaDPH
            Dim Prepare As String

            ' The VAT rate comes from the product's group, looked up through
            ' Produkty.Produkt.IDSkupina.
            DPHSazba = Produkty.Skupina.DPHSazba(Produkty.Produkt.IDSkupina(IDProdukt))
            Prepare = ""
            ' The quantity goes into the statement here, before the sign handling below, so
            ' Mnozstvi_Vydej keeps its negative sign while the totals use the absolute quantity.
            ' ID_Reklamace, ID_Vratka and ID_VratkaPolozka are listed only when positive, so
            ' otherwise the column keeps its value. Cena_MJ_Nakupni is written only for negated
            ' lines.
            Prepare = "UPDATE     DOKLADY_Polozky SET " & _
" 				  ID_Typ=" & Global.Core.Shared.Doklady.Enums.TypPolozky.Zbozi & ", " & _
" 				  ID_Prijemka=" & IDVydejka & ", " & _
" 				  ID_Doklad=" & -1 & ", " & _
" 				  ID_Doklad_2=" & IDPolozkaZdrojStejnyPopis & ", " & _
" 				  ID_DodaciList=" & -1 & ", " & _
" 				  ID_Produkt=" & IDProdukt & ", " & _
" 				  ID_SkladKarta=" & IDSkladKarta & ", " & _
" 				  ID_DruhPohybu=" & Enums.DruhPohybu.Vydej & ", " & _
" 				  ID_MJednotka=" & IDMJednotka & ", " & _
" 				  ID_Vyrobek=" & IDVyrobek & ", " & _
" 				  ID_PolozkaZdroj = " & IDParentItem & " , " & _
"				  ID_OriginItem=" & IDOriginItem & ", " & _
" 				  " & IIf(IDReklamace > 0, " ID_Reklamace=" & IDReklamace & ", ", "") & " " & _
"                                 " & IIf(IDVratka > 0, " ID_Vratka=" & IDVratka & ", ", "") & " " & _
"                                 " & IIf(IDVratkaPolozka > 0, " ID_VratkaPolozka=" & IDVratkaPolozka & ", ", "") & " " & _
" 				  Mnozstvi_Vydej=" & Database.cSQLnum(Mnozstvi) & ", " & _
" 				  Cizi_Nazev='' " & ", " & _
" 				  Cizi_Kod=''" & ", " & _
" 				  " & IIf(Negate = True, " Cena_MJ_Nakupni=" & Database.cSQLnum(CenaVydejni) & ", ", "") & " "
            ' Any negative quantity, whether from Negate or from the caller, becomes a positive
            ' multiplier, and the prices become negative, so the totals come out negative.
            ' Example: Mnozstvi -3 and PC 100 store Mnozstvi_Vydej -3, Cena_MJ_PoSleve -100 and
            ' Cena_Celkem_PoSleve -300.
            If Mnozstvi < 0 Then
                Mnozstvi = Math.Abs(Mnozstvi)
                dblPC = Math.Abs(dblPC) * -1
                dblMOC = Math.Abs(dblMOC) * -1
                dblPCCizi = Math.Abs(dblPCCizi) * -1
                dblMOCCizi = Math.Abs(dblMOCCizi) * -1
            End If

            ' Cena_MJ and Cena_Celkem carry the list price (MOC). The _PoSleve columns further
            ' down carry the price after discount (PC).
            Prepare = Prepare & "Cena_MJ = " & Database.cSQLnum(dblMOC) & ", "
            Prepare = Prepare & "Cena_MJ_Cizi = " & Database.cSQLnum(dblMOCCizi) & ", "
            Prepare = Prepare & "Cena_Celkem = " & Database.cSQLnum(dblMOC * Math.Abs(Mnozstvi)) & ", "
            Prepare = Prepare & "Cena_Celkem_Cizi = " & Database.cSQLnum(dblMOCCizi * Math.Abs(Mnozstvi)) & ", "


            ' VAT is computed from the after-discount unit price at the group's rate through
            ' CoreOld.NUMERIC_DPH_Vypocet, then multiplied by the absolute quantity. The foreign
            ' VAT total is computed the same way from the foreign price. BezDPH writes 0.
            Prepare = Prepare & "Cena_MJ_DPH = " & Database.cSQLnum(IIf(BezDPH = False, CoreOld.NUMERIC_DPH_Vypocet(dblPC, DPHSazba.Sazba).DPHCastka, 0)) & ", "
            Prepare = Prepare & "Cena_Celkem_DPH = " & Database.cSQLnum(IIf(BezDPH = False, CoreOld.NUMERIC_DPH_Vypocet(dblPC, DPHSazba.Sazba).DPHCastka, 0) * Math.Abs(Mnozstvi)) & ", "
            Prepare = Prepare & "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(IIf(BezDPH = False, CoreOld.NUMERIC_DPH_Vypocet(dblPCCizi, DPHSazba.Sazba).DPHCastka, 0) * Math.Abs(Mnozstvi)) & ", "



            Prepare = Prepare & "Cena_MJ_PoSleve = " & Database.cSQLnum(dblPC) & ", "
            Prepare = Prepare & "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(dblPCCizi) & ", "
            Prepare = Prepare & "Cena_Celkem_PoSleve = " & Database.cSQLnum(dblPC * Math.Abs(Mnozstvi)) & ", "
            Prepare = Prepare & "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(dblPCCizi * Math.Abs(Mnozstvi)) & ", "


            Prepare = Prepare & "Sleva_Procenta = " & Database.cSQLnum(SlevaProcenta) & ", "
            ' Discount totals are the list price minus the after-discount price, times the
            ' quantity. Example: MOC 200, PC 180 and quantity 3 give Sleva_Castka 60.
            Prepare = Prepare & "Sleva_Castka = " & Database.cSQLnum((dblMOC - dblPC) * Math.Abs(Mnozstvi)) & ", "
            Prepare = Prepare & "Sleva_Castka_Cizi=" & Database.cSQLnum((dblMOCCizi - dblPCCizi) * Math.Abs(Mnozstvi)) & ", "
            ' The line stores the slip rate in effect when it was written. PrepocetPolozekKurzem
            ' and PrepocetPolozkyKurzem overwrite it later.
            Prepare = Prepare & "Kurz=" & Database.cSQLnum(dblKurz) & ", "
            ' BezDPH writes rate 0 and the fixed ID_DPH 15938 in place of the group's rate and
            ' rate ID.
            Prepare = Prepare & "			DPHSazba=" & Database.cSQLnum(IIf(BezDPH = False, DPHSazba.Sazba, 0)) & ", "
            Prepare = Prepare & "           ID_DPH=" & IIf(BezDPH = False, DPHSazba.IDSazba, 15938) & ", "
            ' This method marks every line it writes for stock receipt. PrijmutoNaSklad comes from
            ' Zpracovat. MaPolozkyKPrijmuti counts the lines where the two differ.
            Prepare = Prepare & "           PrijmoutNaSklad=" & 1 & ", "
            Prepare = Prepare & "           PrijmutoNaSklad=" & IIf(Zpracovat = True, 1, 0) & ", "
            Prepare = Prepare & "           Je_Zaokrouhleni=" & 0 & ", "
            Prepare = Prepare & "           ID_Objednavka=" & IDObjednavka & ", "
            Prepare = Prepare & "           ID_Pripad=" & IDPripad & ", "
            Prepare = Prepare & "           ID_Objednavka_Polozka=" & IDObjednavkaPolozka & ", "
            Prepare = Prepare & "           ID_Prodejce=" & IDProdejce & " "
            Prepare = Prepare & "            "
            Prepare = Prepare & "WHERE       ID=" & IDDoDokladPolozky

            cmdPrepare.CommandText = Prepare
            cmdPrepare.ExecuteNonQuery()
            R = IDDoDokladPolozky
            ' Chained lines are added for the new line with Zpracovat passed on, so children share
            ' the parent's processing flag. The new line's ID is returned whatever AddChainedItem
            ' returns.
            AddChainedItem(IDVydejka, IDDoDokladPolozky, Zpracovat, IDSklad)
            ' CloseActionItems receives the product and the warehouse of IDSkladKarta, read back
            ' through SkladoveKarty.Karta.IDSklad rather than taken from the IDSklad argument.
            Marketing.CenoveAkce.CloseActionItems(IDProdukt, SkladoveKarty.Karta.IDSklad(IDSkladKarta))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            R = -1
        Finally
            Database.Close(cmdPrepare)
        End Try
EndThisSub:
        Return R
    End Function
    ''' <summary>
    ''' Whether any line on any slip names ID as its ID_PolozkaZdroj, that is, whether line ID
    ''' already has chained lines.
    ''' </summary>
    Shared ReadOnly Property HasChainedItems(ByVal ID As Integer) As Boolean
        Get
            Dim cmdCounter As New SqlCommand

            cmdCounter.Connection = Database.Connection
            Try
                cmdCounter.CommandText = "SELECT Count(ID) as Pocet FROM DOKLADY_Polozky with (nolock) WHERE ID_PolozkaZdroj=" & ID
                Return IIf(Val(cmdCounter.ExecuteScalar & "") > 0, True, False)
            Catch ex As Exception
                Throw ex
            Finally
                Database.Close(cmdCounter)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Counts rows for product ID in the link table SKLAD_Produkty_VazaneProdukty. PouzeZbozi True
    ''' restricts the count to links with ID_Typ=1. The result is assigned to the property name,
    ''' which VB returns at End Get.
    ''' </summary>
    Shared ReadOnly Property HasChainedItems(ByVal ID As Integer, ByVal PouzeZbozi As Boolean) As Boolean
        Get
            Dim cmd As New SqlCommand("SELECT count(*) FROM SKLAD_Produkty_VazaneProdukty with (nolock) WHERE ID_Produkt=" & ID & " " & IIf(PouzeZbozi = True, " AND ID_Typ=1 ", ""), Database.Connection)
            If Val(cmd.ExecuteScalar & "") > 0 Then
                Database.Close(cmd)
                HasChainedItems = True
            Else
                HasChainedItems = False
            End If
            Database.Close(cmd)
        End Get
    End Property

    ''' <summary>
    ''' Makes sure a settings row exists for the document by inserting one with only ID_Doklad when
    ''' none is there; the check and the insert run in one batch. Any error is swallowed, so a
    ''' failure shows up only later as a missing row.
    ''' </summary>
    Shared Sub VerifyDokladSetID(ByVal IDDoklad As Integer)
        Dim cmdFcn As New SqlCommand

        cmdFcn.Connection = Database.Connection
        Try
            cmdFcn.CommandText = "IF NOT EXISTS(SELECT * FROM DOKLADY_Prijemky_Settings WITH (NOLOCK) WHERE " & _
                                 " ID_Doklad=" & IDDoklad & ") " & _
                                 "BEGIN INSERT INTO DOKLADY_Prijemky_Settings (ID_Doklad) " & _
                                 " SELECT " & IDDoklad & " END "
            cmdFcn.ExecuteNonQuery()
        Catch
        Finally
            Database.Close(cmdFcn)
        End Try
    End Sub

    ''' <summary>
    ''' Last report used for the document, kept in DOKLADY_Prijemky_Settings. The getter returns -1
    ''' when no settings row exists or the query fails, while a row holding NULL reads as 0 through
    ''' Val. IDDoklad is untyped and passes through CInt.
    ''' </summary>
    Shared Property IDLastReport(ByVal IDDoklad) As Integer
        Get
            Dim cmdFcn As New SqlCommand
            Dim R As Integer
            Dim dr As SqlDataReader = Nothing

            cmdFcn.Connection = Database.Connection
            Try
                cmdFcn.CommandText = "SELECT ID_LastReport FROM DOKLADY_Prijemky_Settings WITH (NOLOCK) WHERE ID_Doklad=" & CInt(IDDoklad)
                dr = cmdFcn.ExecuteReader
                If (dr.Read()) Then
                    R = Val(dr("ID_LastReport") & "")
                Else
                    R = -1
                End If
            Catch ex As Exception
                R = -1
            Finally
                Database.Close(cmdFcn)
            End Try
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmdFcn As New SqlCommand

            ' The settings row is created first because an UPDATE alone would change nothing for a
            ' document without one. Errors in the update are ignored.
            VerifyDokladSetID(IDDoklad)
            cmdFcn.Connection = Database.Connection
            Try
                cmdFcn.CommandText = "UPDATE DOKLADY_Prijemky_Settings SET ID_LastReport=" & value & _
                                     " WHERE ID_Doklad=" & CInt(IDDoklad)
                cmdFcn.ExecuteNonQuery()
            Catch ex As Exception

            Finally
                Database.Close(cmdFcn)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Sets Mnozstvi_Expedovat on each open order line to how much the warehouse can ship now. A
    ''' line is open when ordered minus delivered minus cancelled is above 0. Available stock is
    ''' MJ_FIFO of the product's card in IDSklad, reduced by what earlier lines of the same order
    ''' already claimed on that card, tracked in srtSource. Example: card stock 10 and two lines
    ''' needing 6 and 7 get 6 and then 4.
    ''' </summary>
    Private Shared Function PrepareOrderToDelivery(ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As Boolean
        Dim cmdPrepare As New SqlCommand
        Dim R As Boolean
        Dim dr As SqlDataReader = Nothing

        cmdPrepare.Connection = Database.Connection
        Try
            Dim IDKarta As Integer
            Dim MaxPocetPrirustku As Double
            Dim MJToExpedition As Double
            Dim PocetKCerpani As Double
            Dim srtSource As New SortedList(Of Integer, Double)
            ' The remaining quantity is computed twice in SQL, once as output and once as filter,
            ' with NULLs counted as 0. Lines with nothing left are never read.
            cmdPrepare.CommandText = "SELECT ID, ID_Produkt , (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) as Mnozstvi FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID_Objednavka=" & IDOrder & " AND (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) >0 "
            dr = cmdPrepare.ExecuteReader
            Do While (dr.Read = True)
                ' GetID is called with False here, unlike the True in AddChainedItem. A card ID
                ' below 1 makes GetAvailQty return 0.
                IDKarta = SkladoveKarty.Karta.GetID(Val(dr("ID_Produkt") & ""), IDSklad, False)
                MaxPocetPrirustku = GetAvailQty(IDKarta)
                PocetKCerpani = Database.cSysnum(dr("Mnozstvi") & "")
                MJToExpedition = 0
                If srtSource.ContainsKey(IDKarta) = True Then MaxPocetPrirustku = MaxPocetPrirustku - srtSource(IDKarta)
                ' The line takes the smaller of remaining need and remaining stock. When stock is
                ' used up or negative, the stored quantity is 0 or below, and CreateFromOrder
                ' skips that line because it reads only lines with Mnozstvi_Expedovat above 0.
                If MaxPocetPrirustku >= PocetKCerpani Then
                    MJToExpedition = PocetKCerpani
                ElseIf MaxPocetPrirustku < PocetKCerpani Then
                    MJToExpedition = MaxPocetPrirustku
                End If
                If srtSource.ContainsKey(IDKarta) = True Then
                    srtSource(IDKarta) += MJToExpedition
                Else
                    srtSource.Add(IDKarta, MJToExpedition)
                End If
                ' Every open line gets a to-ship value written, including 0, so values left from
                ' an earlier run are overwritten.
                UpdateOrderItemEpedition(dr("ID"), MJToExpedition)
            Loop
            dr.Close()
            R = True
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(dr, cmdPrepare)
        End Try
        Return R
    End Function
    ''' <summary>
    ''' Returns MJ_FIFO of the warehouse card as the available quantity. Card IDs below 1 give 0.
    ''' </summary>
    Private Shared Function GetAvailQty(ByVal IDSkladKarta As Integer) As Double
        If IDSkladKarta < 1 Then Return False
        Dim cmdPrepare As New SqlCommand
        Dim R As Double

        cmdPrepare.Connection = Database.Connection
        Try
            cmdPrepare.CommandText = "SELECT MJ_FIFO FROM SKLAD_Karty with (nolock) WHERE ID=" & IDSkladKarta
            Return Database.cSysnum(cmdPrepare.ExecuteScalar & "")
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(cmdPrepare)
        End Try
    End Function
    ''' <summary>
    ''' Builds a slip from an order. PrepareOrderToDelivery must run first, because the loop below
    ''' reads only lines whose Mnozstvi_Expedovat it set above 0. The header is created with the
    ''' first such line, so an order with nothing to ship creates no slip and returns -1. Each
    ''' written line raises the order line's delivered quantity. Then the slip is repriced at the
    ''' customer's current sell rate with foreign prices kept, and it may be auto-printed per
    ''' warehouse settings. Errors are rethrown.
    ''' </summary>
    Shared Function CreateFromOrder(ByVal IDObjednavka As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As Integer
        PrepareOrderToDelivery(IDObjednavka, IDSklad, IDStredisko)

        Dim R As Integer
        Dim cmdData As New SqlCommand
        Dim dr As SqlDataReader = Nothing

        cmdData.Connection = Database.Connection
        Try
            Dim IDOdberatel As Integer = -1
            Dim IDPrijemce As Integer = -1
            Dim IDDoprava As Integer = -1
            Dim IDPripad As Integer = -1
            Dim IDRucita As Integer = -1
            Dim IDDoklad As Integer
            Dim Poznamka As String = ""

            cmdData.CommandText = "SELECT ID_Kontakt,ID_Prijemce,ID_Doprava,ID_Pripad,Poznamka,ID_Uzivatel FROM OBJEDNAVKY with (nolock) WHERE ID=" & IDObjednavka
            dr = cmdData.ExecuteReader()
            ' A missing order row leaves customer, recipient, transport, case and user at -1 and
            ' the note empty.
            If dr.Read Then
                IDOdberatel = Val(dr("ID_Kontakt") & "")
                IDPrijemce = Val(dr("ID_Prijemce") & "")
                IDDoprava = Val(dr("ID_Doprava") & "")
                IDPripad = Val(dr("ID_Pripad") & "")
                Poznamka = Trim(dr("Poznamka") & "")
                IDRucita = Val(dr("ID_Uzivatel") & "")
            End If
            ' The reader is closed before the same command runs the next query.
            dr.Close()
            IDDoklad = -1
            cmdData.CommandText = "SELECT * FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID_Objednavka=" & IDObjednavka & " AND Mnozstvi_expedovat > 0.0 "
            dr = cmdData.ExecuteReader()
            Do While dr.Read
                ' IDDoklad doubles as a flag: it is -1 until the first line creates the header,
                ' then it holds the slip ID for all later lines.
                If IDDoklad = -1 Then
                    IDDoklad = Create(IDOdberatel, IDPrijemce, IDDoprava, Now, Enums.DruhVydeje.BeznyVydej, IDSklad, False, Poznamka, IDObjednavka, IDStredisko)
                    ImportInfoPrijemce_zObjednavky(IDDoklad, IDObjednavka)
                End If
                If IDDoklad > 0 Then
                    Dim IDProdukt As Integer
                    Dim IDSkladKarta As Integer
                    Dim MOC As Double
                    Dim PC As Double
                    Dim MOCCizi As Double
                    Dim PCCizi As Double
                    Dim Sleva As Double
                    Dim IDMenaCizi As Integer
                    Dim MJExpedovat As Double
                    Dim IDPolozkaDodacihoListu As Integer
                    Dim MJExpedovano As Double
                    Dim IDJednotka As Integer

                    IDProdukt = Val(dr("ID_Produkt") & "")
                    ' The warehouse card is looked up in the target warehouse for each line, with
                    ' the same False flag PrepareOrderToDelivery used.
                    IDSkladKarta = SkladoveKarty.Karta.GetID(IDProdukt, IDSklad, False)
                    IDJednotka = Val(dr("ID_MJednotka") & "")

                    MOC = Database.cSysnum(dr("Cena_MJ") & "")
                    PC = Database.cSysnum(dr("Cena_MJ_PoSleve") & "")
                    MOCCizi = Database.cSysnum(dr("Cena_MJ_Cizi") & "")
                    PCCizi = Database.cSysnum(dr("Cena_MJ_PoSleve_Cizi") & "")

                    Sleva = Database.cSysnum(dr("Sleva_Procenta") & "")
                    IDMenaCizi = -1
                    ' A non-zero foreign list price means the order line was priced in the order's
                    ' foreign currency, so the foreign prices are passed with that currency.
                    ' Otherwise the base prices are passed with currency -1, which CreateItem
                    ' takes as the slip's base currency.
                    If MOCCizi <> 0 Then
                        IDMenaCizi = Core.Shared.Objednavky.Odberatele.Objednavka.IDMenaCizi(IDObjednavka)
                    Else
                        MOCCizi = MOC
                        PCCizi = PC
                    End If
                    MJExpedovat = Database.cSysnum(dr("Mnozstvi_Expedovat") & "")
                    IDPolozkaDodacihoListu = Val(dr("ID") & "")
                    If MJExpedovat > 0 Then
                        ' The order prices go in as PC and MOC together with the order discount.
                        ' Zpracovat True marks the lines as already processed for stock, and the
                        ' order line ID is stored as ID_Objednavka_Polozka.
                        If CreateItem(IDDoklad, IDProdukt, IDSkladKarta, IDJednotka, MJExpedovat, Poznamka, _
                                      0, PCCizi, MOCCizi, IDMenaCizi, Sleva, False, -1, True, IDObjednavka, IDPripad, IDPolozkaDodacihoListu, IDRucita, -1, False, -1, -1, -1, -1, IDSklad) > 0 Then
                            ' Delivered becomes the previous delivered plus what was just shipped,
                            ' and to-ship is cleared. Example: 4 delivered and 3 shipped store 7.
                            ' A line that CreateItem rejects keeps its to-ship value.
                            MJExpedovano = Database.cSysnum(dr("Mnozstvi_Dodano") & "") + MJExpedovat
                            UpdateOrderItem(dr("ID"), MJExpedovano)
                        End If

                    End If
                End If
            Loop
            dr.Close()
            If IDDoklad > 0 Then
                Dim IDMenaCizi As Integer
                IDMenaCizi = Vydejka.IDMenaCizi(IDDoklad)
                ' All slip lines not yet on a document are repriced from their foreign prices at
                ' the customer's current sell rate for the slip's foreign currency, and the header
                ' Kurz is set to match.
                PrepocetPolozekKurzem(IDDoklad, ZpusbZmenyKurzu.PonechatCiziMenu, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMenaCizi, IDOdberatel).exRateSell)
            End If
            Dim Zasobnik As Boolean = False
            Dim ZasobnikTisku As Integer = -1
            Dim StaniceTisku As String = ""
            ' Warehouse settings control auto-printing: FULLEDI_AutoPrint=1 turns it on, and the
            ' other two columns give the station and the report.
            cmdData.CommandText = "SELECT * FROM PROVOZOVNY_CIS_Sklady WHERE ID=" & IDSklad
            dr = cmdData.ExecuteReader
            If dr.Read Then
                Zasobnik = IIf(Val(dr("FULLEDI_AutoPrint") & "") = 1, True, False)
                StaniceTisku = Trim(dr("FULLEDI_AutoPrintStation") & "")
                ZasobnikTisku = Val(dr("FULLEDI_AutoPrintSpecIDReport") & "")
            End If
            dr.Close()
            If Zasobnik = True And IDDoklad > 0 Then
                Core.Shared.Print.Print.PrintOnVirtualServer(ZasobnikTisku, "Výdejka", IDDoklad, "", "", "", "", 1, StaniceTisku)
                ' The printed flag is set only after printing was requested, so the first-print
                ' date and user are stamped at that point.
                Tisknuto(IDDoklad) = True
            End If
            R = IDDoklad
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(dr, cmdData)
        End Try
        Return R
    End Function

    ''' <summary>
    ''' Printed flag of the slip. Setting True on an unprinted slip stamps Printed_Date with the
    ''' current time and Printed_IDUzivatel with -61. Later sets leave both unchanged, and setting
    ''' False clears only the flag.
    ''' </summary>
    Public Shared Property Tisknuto(ByVal ID As Integer) As Boolean
        Get
            Dim cmd As SqlCommand

            cmd = New SqlCommand("SELECT Printed FROM DOKLADY_Prijemky with (nolock) WHERE ID=" & ID, Database.Connection)
            Tisknuto = IIf(Val(cmd.ExecuteScalar & "") = 1, True, False)
            Database.Close(cmd)
        End Get
        Set(ByVal value As Boolean)
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE DOKLADY_Prijemky SET " & _
                                 "       Printed_Date=CASE WHEN isnull(Printed,0)=0 AND " & IIf(value = True, 1, 0) & "=1 THEN GetDate() ELSE Printed_Date END ," & _
                                 "           Printed_IDUzivatel=CASE WHEN isnull(Printed,0)=0 AND " & IIf(value = True, 1, 0) & "=1 THEN -61 ELSE Printed_IDUzivatel END ," & _
                                 "           Printed=" & IIf(value = True, 1, 0) & "  WHERE ID=" & ID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End Set
    End Property
    ''' <summary>
    ''' Writes the new delivered total, not an increment, and resets to-ship to 0. Callers add the
    ''' shipped quantity themselves.
    ''' </summary>
    Private Shared Sub UpdateOrderItem(ByVal IDItem As Integer, ByVal MJExpedited As Double)
        Try
            Dim cmd As New SqlCommand("UPDATE OBJEDNAVKY_Polozky SET " & _
                                      "Mnozstvi_Expedovat=0, Mnozstvi_Dodano=" & Database.cSQLnum(MJExpedited) & " WHERE ID=" & IDItem, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Stores the to-ship quantity computed by PrepareOrderToDelivery, including results of 0 or
    ''' below.
    ''' </summary>
    Private Shared Sub UpdateOrderItemEpedition(ByVal IDItem As Integer, ByVal MJToExpedition As Double)
        Try
            Dim cmd As New SqlCommand("UPDATE OBJEDNAVKY_Polozky SET " & _
                                      "Mnozstvi_Expedovat=" & Database.cSQLnum(MJToExpedition) & " WHERE ID=" & IDItem, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Document the slip is attached to; Create starts it at -1. The getter converts the value
    ''' through cSysnum into an Integer.
    ''' </summary>
    Public Shared Property IDDoklad(ByVal ID As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Doklad FROM DOKLADY_Prijemky WHERE ID=" & ID, Database.Connection)
            R = Database.cSysnum(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
        Set(ByVal value As Integer)
            Dim cmd As SqlCommand

            cmd = New SqlCommand("UPDATE DOKLADY_Prijemky SET ID_Doklad=" & value & " WHERE ID=" & ID, Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        End Set
    End Property

    ''' <summary>
    ''' Warehouse of the slip as written by Create.
    ''' </summary>
    Public Shared ReadOnly Property IDSklad(ByVal ID As Integer) As Integer
        Get
            Dim cmd As SqlCommand
            Dim R As Integer

            cmd = New SqlCommand("SELECT ID_Sklad FROM DOKLADY_Prijemky WHERE ID=" & ID, Database.Connection)
            R = Database.cSysnum(cmd.ExecuteScalar & "")
            Database.Close(cmd)
            Return R
        End Get
    End Property

    ''' <summary>
    ''' Reprices every line of the slip whose ID_Doklad is NULL or -1, then stores KurzNovy on the
    ''' header; lines already attached to a document keep their prices and rate. PonechatCiziMenu
    ''' recomputes the base columns from the foreign ones, and PonechatZakladniMenu does the
    ''' reverse, each multiplying or dividing according to RateDivide. Example without RateDivide
    ''' and KurzNovy 25: Cena_MJ_Cizi 10 gives Cena_MJ 250 when keeping foreign, and Cena_MJ 250
    ''' gives Cena_MJ_Cizi 10 when keeping base.
    ''' </summary>
    Shared Function PrepocetPolozekKurzem(ByVal IDVydejka As Integer, ByVal Zpusob As ZpusbZmenyKurzu, ByVal KurzNovy As Double) As Boolean
        Dim cmdPrepocet As New SqlCommand
        Dim R As Boolean

        cmdPrepocet.Connection = Database.Connection
        Try
            If Zpusob = ZpusbZmenyKurzu.PonechatCiziMenu Then
                If Not Core.Shared.Setting.SettingForMenaKurz.RateDivide Then
                    ' Base unit VAT is rebuilt from the foreign VAT total divided by the absolute
                    ' Mnozstvi_Vydej, because the item writers here store no foreign unit VAT.
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ=Cena_MJ_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem=Cena_Celkem_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_DPH= (Cena_Celkem_DPH_Cizi / ABS(Mnozstvi_Vydej)) * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka=Sleva_Castka_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID_Prijemka=" & IDVydejka & " AND isnull(ID_Doklad,-1)=-1 "
                Else
                    ' With RateDivide the relation is inverted: base is foreign divided by the
                    ' rate, so foreign 10 at rate 0.04 gives base 250.
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ=Cena_MJ_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem=Cena_Celkem_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_DPH= (Cena_Celkem_DPH_Cizi / ABS(Mnozstvi_Vydej)) / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka=Sleva_Castka_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID_Prijemka=" & IDVydejka & " AND isnull(ID_Doklad,-1)=-1 "
                End If
            ElseIf Zpusob = ZpusbZmenyKurzu.PonechatZakladniMenu Then
                ' Keeping base prices recomputes the foreign unit and total prices, the foreign
                ' VAT total and the foreign discount. Cena_MJ_DPH and all base columns are left
                ' unchanged.
                If Not Core.Shared.Setting.SettingForMenaKurz.RateDivide Then
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ_Cizi=Cena_MJ / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_Cizi=Cena_Celkem / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH_Cizi=Cena_Celkem_DPH / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve_Cizi=Cena_MJ_PoSleve / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve_Cizi=Cena_Celkem_PoSleve / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka_Cizi= Sleva_Castka / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID_Prijemka=" & IDVydejka & " AND isnull(ID_Doklad,-1)=-1 "
                Else
                    ' With RateDivide, foreign is base times the rate, so base 250 at 0.04 gives
                    ' 10.
                    cmdPrepocet.CommandText = "UPDATE       DOKLADY_Polozky SET " & _
                                              "            Cena_MJ_Cizi=Cena_MJ * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_Cizi=Cena_Celkem * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH_Cizi=Cena_Celkem_DPH * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve_Cizi=Cena_MJ_PoSleve * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve_Cizi=Cena_Celkem_PoSleve * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka_Cizi= Sleva_Castka * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE      ID_Prijemka=" & IDVydejka & " AND isnull(ID_Doklad,-1)=-1 "
                End If
            End If

            cmdPrepocet.ExecuteNonQuery()
            ' The header rate is written after the lines, even when no line matched the filter.
            cmdPrepocet.CommandText = "UPDATE	DOKLADY_Prijemky SET			Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE		ID=" & IDVydejka
            cmdPrepocet.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(cmdPrepocet)
        End Try
        Return R
    End Function
    ''' <summary>
    ''' Same repricing as PrepocetPolozekKurzem, but for the single line IDPolozka. The slip
    ''' header's Kurz is not changed, so afterwards the line can carry a different rate from its
    ''' slip.
    ''' </summary>
    Shared Function PrepocetPolozkyKurzem(ByVal IDPolozka As Integer, ByVal Zpusob As ZpusbZmenyKurzu, ByVal KurzNovy As Double) As Boolean
        Dim cmdPrepocet As New SqlCommand
        Dim R As Boolean

        cmdPrepocet.Connection = Database.Connection
        Try
            If Zpusob = ZpusbZmenyKurzu.PonechatCiziMenu Then
                If Not Core.Shared.Setting.SettingForMenaKurz.RateDivide Then
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ=Cena_MJ_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem=Cena_Celkem_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_DPH= (Cena_Celkem_DPH_Cizi / ABS(Mnozstvi_Vydej)) * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka=Sleva_Castka_Cizi * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID=" & IDPolozka & " AND isnull(ID_Doklad,-1)=-1 "
                Else
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ=Cena_MJ_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem=Cena_Celkem_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_DPH= (Cena_Celkem_DPH_Cizi / ABS(Mnozstvi_Vydej)) / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka=Sleva_Castka_Cizi / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID=" & IDPolozka & " AND isnull(ID_Doklad,-1)=-1 "
                End If
            ElseIf Zpusob = ZpusbZmenyKurzu.PonechatZakladniMenu Then
                If Not Core.Shared.Setting.SettingForMenaKurz.RateDivide Then
                    cmdPrepocet.CommandText = "UPDATE      DOKLADY_Polozky SET " & _
                                              "            Cena_MJ_Cizi=Cena_MJ / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_Cizi=Cena_Celkem / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH_Cizi=Cena_Celkem_DPH / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve_Cizi=Cena_MJ_PoSleve / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve_Cizi=Cena_Celkem_PoSleve / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka_Cizi= Sleva_Castka / " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE       ID=" & IDPolozka & " AND isnull(ID_Doklad,-1)=-1 "
                Else
                    cmdPrepocet.CommandText = "UPDATE       DOKLADY_Polozky SET " & _
                                              "            Cena_MJ_Cizi=Cena_MJ * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_Cizi=Cena_Celkem * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_DPH_Cizi=Cena_Celkem_DPH * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_MJ_PoSleve_Cizi=Cena_MJ_PoSleve * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Cena_Celkem_PoSleve_Cizi=Cena_Celkem_PoSleve * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Sleva_Castka_Cizi= Sleva_Castka * " & Database.cSQLnum(KurzNovy) & ", " & _
                                              "                   Kurz=" & Database.cSQLnum(KurzNovy) & " WHERE      ID=" & IDPolozka & " AND isnull(ID_Doklad,-1)=-1 "
                End If
            End If

            cmdPrepocet.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Database.Close(cmdPrepocet)
        End Try
        Return R
    End Function

    ''' <summary>
    ''' Writes one service line tied to IDParentItem and returns its ID, or -1 on error, which goes
    ''' to HandleErr. An existing line with the same parent and service is rewritten in place,
    ''' whereas CreateItem returns such a line unchanged. Prices come from the customer's price for
    ''' the service, using the slip's customer and recipient. CenaPultova fills the list columns,
    ''' CenaProdejni the after-discount columns, and RabatCelkem the discount percent. Foreign
    ''' values derive from base through the slip rate.
    ''' </summary>
    Shared Function CreateItemOther(ByVal IDVydejka As Integer, _
                                    ByVal IDSluzba As Integer, _
                                    ByVal IDParentItem As Integer, _
                                    ByVal Mnozstvi As Double, _
                                    ByVal Negate As Boolean) As Integer
        Dim R As Integer
        Dim cmdPrepare As New SqlCommand

        cmdPrepare.Connection = Database.Connection
        Try
            Dim PC As InterfaceDefinition.RALMETEC.CatalogItemPrice
            Dim DPHSazba As CoreOld.structure_DPH
            Dim Prepare As String
            Dim MJednotka As Integer
            Dim IDSouvisejicihoZboziOnCurrentDoc As Integer = -1
            Dim IDPartner As Integer
            Dim IDPrijemce As Integer
            Dim DPH As Core.Shared.Ucto.DPH.SazbaDPH
            Dim dblMenaKurz As Double

            ' The slip rate is read once, and zero is treated as 1 so the divisions below stay
            ' defined.
            dblMenaKurz = Vydejka.Kurz(IDVydejka)
            If dblMenaKurz = 0 Then dblMenaKurz = 1
            Dim Method As Boolean = Core.Shared.Setting.SettingForMenaKurz.RateDivide
            If IDParentItem > 0 Then
                cmdPrepare.CommandText = "SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_PolozkaZdroj=" & IDParentItem & " AND ID_Produkt=" & IDSluzba
                IDSouvisejicihoZboziOnCurrentDoc = Val(cmdPrepare.ExecuteScalar & "")
                ' Val of a missing ID gives 0, which is reset to -1 so that the test below
                ' allocates a new line.
                If IDSouvisejicihoZboziOnCurrentDoc = 0 Then IDSouvisejicihoZboziOnCurrentDoc = -1
            End If
            IDPartner = Vydejka.IDOdberatel(IDVydejka)
            IDPrijemce = Vydejka.IDPrijemce(IDVydejka)
            DPH = Produkty.Skupina.DPHSazba(IDSluzba)

            PC = Ceny.Prodejni.Zakaznika.Cena(IDPartner, IDPrijemce, IDSluzba, False)
            ' VAT is computed from the after-discount price at the rate looked up for IDSluzba,
            ' before the sign handling below.
            DPHSazba = CoreOld.NUMERIC_DPH_Vypocet(PC.CenaProdejni, DPH.Sazba)
            MJednotka = Produkty.Sluzba.MernaJednotka_Zakladni(IDSluzba)

            ' A new line ID is allocated only when no existing child line was found. In both cases
            ' the UPDATE below fills every column it lists.
            If IDSouvisejicihoZboziOnCurrentDoc < 1 Then IDSouvisejicihoZboziOnCurrentDoc = Database.NewID("DOKLADY_Polozky")
            Prepare = ""
            Prepare += "UPDATE  DOKLADY_Polozky "
            Prepare += "SET "
            Prepare += "ID_Produkt = " & IDSluzba & ", "
            Prepare += "ID_Prijemka = " & IDVydejka & ", "
            Prepare += "ID_DruhPohybu = " & 2 & ", "
            Prepare += "ID_MJednotka = " & MJednotka & ", "
            Prepare += "ID_DPH = " & DPH.IDSazba & ", "
            Prepare += "ID_PolozkaZdroj = " & IDParentItem & " , "
            ' As in CreateItem, the quantity goes into the statement with its sign before the
            ' price sign handling. A negative quantity therefore stores a negative Mnozstvi_Vydej
            ' with negative unit prices and totals.
            Prepare += "Mnozstvi_Vydej = " & Database.cSQLnum(Mnozstvi) & " ,  "
            'cena
            If Mnozstvi < 0 Then
                PC.CenaPultova = Math.Abs(PC.CenaPultova) * -1
                PC.CenaProdejni = Math.Abs(PC.CenaProdejni) * -1
                Mnozstvi = Math.Abs(Mnozstvi)
            End If
            ' Without RateDivide, foreign values are base divided by the rate. Example:
            ' CenaPultova 100, CenaProdejni 90, quantity 2 and Kurz 25 give Cena_MJ_Cizi 4,
            ' Cena_Celkem 200, Cena_Celkem_Cizi 8, Sleva_Castka 20 and Sleva_Castka_Cizi 0.8.
            If Method = False Then
                Prepare += "Cena_MJ = " & Database.cSQLnum(PC.CenaPultova) & ", "
                Prepare += "Cena_MJ_Cizi = " & Database.cSQLnum(PC.CenaPultova / dblMenaKurz) & ", "
                Prepare += "Cena_Celkem = " & Database.cSQLnum(PC.CenaPultova * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_Cizi = " & Database.cSQLnum((PC.CenaPultova * Mnozstvi / dblMenaKurz)) & ", "

                Prepare += "Cena_MJ_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka) & ", "
                Prepare += "Cena_Celkem_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi / dblMenaKurz) & ", "

                Prepare += "Cena_MJ_PoSleve = " & Database.cSQLnum(PC.CenaProdejni) & ", "
                Prepare += "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(PC.CenaProdejni / dblMenaKurz) & ", "
                Prepare += "Cena_Celkem_PoSleve = " & Database.cSQLnum(PC.CenaProdejni * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(PC.CenaProdejni * Mnozstvi / dblMenaKurz) & ", "
                Prepare += "Sleva_Procenta = " & Database.cSQLnum(PC.RabatCelkem) & ", "
                Prepare += "Sleva_Castka = " & Database.cSQLnum((PC.CenaPultova - PC.CenaProdejni) * Mnozstvi) & ", "
                Prepare += "Sleva_Castka_Cizi=" & Database.cSQLnum(((PC.CenaPultova - PC.CenaProdejni) * Mnozstvi / dblMenaKurz)) & ", "
                Prepare += "Kurz=" & Database.cSQLnum(dblMenaKurz) & ", "
            Else
                Prepare += "Cena_MJ = " & Database.cSQLnum(PC.CenaPultova) & ", "
                Prepare += "Cena_MJ_Cizi = " & Database.cSQLnum((PC.CenaPultova * dblMenaKurz)) & ", "
                Prepare += "Cena_Celkem = " & Database.cSQLnum(PC.CenaPultova * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_Cizi = " & Database.cSQLnum((PC.CenaPultova * Mnozstvi * dblMenaKurz)) & ", "

                Prepare += "Cena_MJ_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka) & ", "
                Prepare += "Cena_Celkem_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi * dblMenaKurz) & ", "

                Prepare += "Cena_MJ_PoSleve = " & Database.cSQLnum(PC.CenaProdejni) & ", "
                Prepare += "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum((PC.CenaProdejni * dblMenaKurz)) & ", "
                Prepare += "Cena_Celkem_PoSleve = " & Database.cSQLnum(PC.CenaProdejni * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum((PC.CenaProdejni * Mnozstvi * dblMenaKurz)) & ", "
                Prepare += "Sleva_Procenta = " & Database.cSQLnum(PC.RabatCelkem) & ", "
                Prepare += "Sleva_Castka = " & Database.cSQLnum((PC.CenaPultova - PC.CenaProdejni) * Mnozstvi) & ", "
                Prepare += "Sleva_Castka_Cizi=" & Database.cSQLnum(((PC.CenaPultova - PC.CenaProdejni) * Mnozstvi * dblMenaKurz)) & ", "
                Prepare += "Kurz=" & Database.cSQLnum(dblMenaKurz) & ", "
            End If

            ' Service lines are written with both stock flags at 0, so MaPolozkyKPrijmuti does not
            ' count them, and their purchase price is 0.
            Prepare += "PrijmoutNaSklad=0 , "
            Prepare += "PrijmutoNaSklad=0 , "
            Prepare += "Poznamka = '' , "
            Prepare += "DPHSazba = " & Database.cSQLnum(DPH.Sazba) & ", "
            Prepare += "Cena_MJ_Nakupni = 0.0, "
            Prepare += "Je_Zaokrouhleni = 0, "
            Prepare += "ID_Typ = " & Enums.TypDokladu.Sluzba & ", "
            Prepare += "ID_Pripad = -1 "
            Prepare += "WHERE      ID=" & IDSouvisejicihoZboziOnCurrentDoc
            cmdPrepare.CommandText = Prepare
            cmdPrepare.ExecuteNonQuery()
            R = IDSouvisejicihoZboziOnCurrentDoc
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            R = -1
        Finally
            Database.Close(cmdPrepare)
        End Try
        Return R
    End Function

    ''' <summary>
    ''' Short form for a free text line with no parent line and no parent product; both are passed
    ''' on as -1.
    ''' </summary>
    Public Shared Function CreateItemOutText(ByVal IDDoklad As Integer, _
                                    ByVal Text As String, _
                                    ByVal Mnozstvi As Double, _
                                    ByVal CenaMJ As Double, ByVal BezDPH As Boolean) As Integer
        Return CreateItemOutText(IDDoklad, Text, Mnozstvi, CenaMJ, BezDPH, -1, -1)
    End Function
    ''' <summary>
    ''' Writes a priced text line, with ID_Produkt -1 and the text in Nazev_2, and returns its ID,
    ''' or -1 on error, which goes to HandleErr. A line with the same slip, parent and text is
    ''' rewritten in place; otherwise a new ID is allocated. The unit price serves as both list and
    ''' after-discount price, with zero discount. Foreign values come from the slip rate as in
    ''' CreateItemOther. IDParentItemIDProdukt is stored in ID_ASTKarta.
    ''' </summary>
    Shared Function CreateItemOutText(ByVal IDDoklad As Integer, _
                                    ByVal Text As String, _
                                    ByVal Mnozstvi As Double, _
                                    ByVal CenaMJ As Double, ByVal BezDPH As Boolean, ByVal IDParentItem As Integer, ByVal IDParentItemIDProdukt As Integer) As Integer
        Dim cmdPrepare As New SqlCommand
        Dim R As Integer
        Dim PolozkaExists As Integer = -1

        cmdPrepare.Connection = Database.Connection
        Try
            Dim DPHSazba As CoreOld.structure_DPH
            Dim Prepare As String
            Dim dblMenaKurz As Double
            Dim Method As Boolean
            ' The rate comes from the slip IDDoklad, and zero is treated as 1.
            dblMenaKurz = Vydejka.Kurz(IDDoklad)
            If dblMenaKurz = 0 Then dblMenaKurz = 1
            Method = Core.Shared.Setting.SettingForMenaKurz.RateDivide
            ' An existing line is matched by slip, parent line and text. The text passes the
            ' same CorrectSQLString limit of 80 as when it is written, so the lookup and the
            ' stored value agree.
            cmdPrepare.CommandText = "SELECT ID FROM DOKLADY_Polozky WHERE ID_Prijemka=" & IDDoklad & " AND ID_PolozkaZdroj=" & IDParentItem & " AND Nazev_2='" & Database.CorrectSQLString(Text, 80) & "' "
            ' Val of a missing ID gives 0, which is below 1 and so triggers a new ID.
            PolozkaExists = Val(cmdPrepare.ExecuteScalar & "")
            If PolozkaExists < 1 Then
                PolozkaExists = Database.NewID("DOKLADY_Polozky")
            End If
            Dim IDPartner As Integer
            Dim IDDPH As Integer
            Dim DPHValue As Double
            IDPartner = Vydejka.IDOdberatel(IDDoklad)
            IDDPH = -1
            DPHValue = 0
            ' With VAT, the rate ID and value come from the service-card VAT setting. BezDPH
            ' instead looks up the rate ID whose value is 0.
            If Not BezDPH Then
                IDDPH = Core.Shared.Setting.SettingForSkladProdukty.KartaSluzbyDPHSazba
                DPHValue = Core.Shared.Ucto.DPH.UI.GetDPHValue(Core.Shared.Setting.SettingForSkladProdukty.KartaSluzbyDPHSazba)
            Else
                IDDPH = Core.Shared.Ucto.DPH.UI.GetDPHIDByValue(0)
                DPHValue = 0
            End If
            ' VAT is computed from the unit price before the sign handling below.
            DPHSazba = CoreOld.NUMERIC_DPH_Vypocet(CenaMJ, DPHValue)
            Prepare = ""
            Prepare += "UPDATE  DOKLADY_Polozky "
            Prepare += "SET "
            Prepare += "ID_Produkt = " & (-1) & ", "
            Prepare += "ID_Prijemka = " & IDDoklad & ", "
            Prepare += "ID_DruhPohybu = " & 2 & ", "
            Prepare += "ID_MJednotka = " & -1 & ", "
            Prepare += "ID_ASTKarta = " & IDParentItemIDProdukt & " , "
            Prepare += "ID_PolozkaZdroj = " & IDParentItem & " , "
            Prepare += "ID_DPH = " & IDDPH & ", "
            Prepare += "Nazev_2='" & Database.CorrectSQLString(Text, 80) & "' , "
            ' Sign handling matches CreateItemOther: the signed quantity is stored, the unit price
            ' becomes negative, and totals use the absolute quantity. Example: quantity -2 and
            ' CenaMJ 50 store -2, unit price -50 and total -100.
            Prepare += "Mnozstvi_Vydej = " & Database.cSQLnum(Mnozstvi) & " ,  "
            'cena
            If Mnozstvi < 0 Then
                CenaMJ = Math.Abs(CenaMJ) * -1
                Mnozstvi = Math.Abs(Mnozstvi)
            End If
            ' Without RateDivide and with Kurz 25, CenaMJ 50 and quantity 2 give Cena_MJ_Cizi 2,
            ' Cena_Celkem 100 and Cena_Celkem_Cizi 4.
            If Method = False Then
                Prepare += "Cena_MJ = " & Database.cSQLnum(CenaMJ) & ", "
                Prepare += "Cena_MJ_Cizi = " & Database.cSQLnum(CenaMJ / dblMenaKurz) & ", "
                Prepare += "Cena_Celkem = " & Database.cSQLnum(CenaMJ * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_Cizi = " & Database.cSQLnum((CenaMJ * Mnozstvi / dblMenaKurz)) & ", "

                Prepare += "Cena_MJ_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka) & ", "
                Prepare += "Cena_Celkem_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi / dblMenaKurz) & ", "

                Prepare += "Cena_MJ_PoSleve = " & Database.cSQLnum(CenaMJ) & ", "
                Prepare += "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(CenaMJ / dblMenaKurz) & ", "
                Prepare += "Cena_Celkem_PoSleve = " & Database.cSQLnum(CenaMJ * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(CenaMJ * Mnozstvi / dblMenaKurz) & ", "
                Prepare += "Sleva_Procenta = " & Database.cSQLnum(0.0) & ", "
                Prepare += "Sleva_Castka = " & Database.cSQLnum(0.0) & ", "
                Prepare += "Sleva_Castka_Cizi=" & Database.cSQLnum(0.0) & ", "
                Prepare += "Kurz=" & Database.cSQLnum(dblMenaKurz) & ", "
            Else
                Prepare += "Cena_MJ = " & Database.cSQLnum(CenaMJ) & ", "
                Prepare += "Cena_MJ_Cizi = " & Database.cSQLnum((CenaMJ * dblMenaKurz)) & ", "
                Prepare += "Cena_Celkem = " & Database.cSQLnum(CenaMJ * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_Cizi = " & Database.cSQLnum((CenaMJ * Mnozstvi * dblMenaKurz)) & ", "

                Prepare += "Cena_MJ_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka) & ", "
                Prepare += "Cena_Celkem_DPH = " & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(DPHSazba.DPHCastka * Mnozstvi * dblMenaKurz) & ", "

                Prepare += "Cena_MJ_PoSleve = " & Database.cSQLnum(CenaMJ) & ", "
                Prepare += "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum((CenaMJ * dblMenaKurz)) & ", "
                Prepare += "Cena_Celkem_PoSleve = " & Database.cSQLnum(CenaMJ * Mnozstvi) & ", "
                Prepare += "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum((CenaMJ * Mnozstvi * dblMenaKurz)) & ", "
                Prepare += "Sleva_Procenta = " & Database.cSQLnum(0.0) & ", "
                Prepare += "Sleva_Castka = " & Database.cSQLnum(0.0) & ", "
                Prepare += "Sleva_Castka_Cizi=" & Database.cSQLnum(0.0) & ", "
                Prepare += "Kurz=" & Database.cSQLnum(dblMenaKurz) & ", "
            End If

            Prepare += "PrijmoutNaSklad=0 , "
            Prepare += "PrijmutoNaSklad=0 , "
            Prepare += "Poznamka = '' , "
            Prepare += "DPHSazba = " & Database.cSQLnum(DPHValue) & ", "
            Prepare += "Cena_MJ_Nakupni = 0.0, "
            Prepare += "Je_Zaokrouhleni = 0, "
            ' The line type is Enums.TypDokladu.Komentar, and both stock flags above are 0, so the
            ' line stays out of stock receipt.
            Prepare += "ID_Typ = " & Enums.TypDokladu.Komentar & ", "
            Prepare += "ID_Pripad = -1 "
            Prepare += "WHERE      ID=" & PolozkaExists
            cmdPrepare.CommandText = Prepare
            cmdPrepare.ExecuteNonQuery()

            R = PolozkaExists
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            R = -1
        Finally
            Database.Close(cmdPrepare)
        End Try
        Return R
    End Function
End Class
End Namespace
