' Reads product data from SKLAD_Produkty and its link table through the shared
' Database.Connection, building each SQL statement by concatenating integer ids. Products form a
' two-level tree: rows at level 1 (or with no level) are groups, and level-2 rows sit under a
' group through ID_Parent, one per supplier. Group ids feed GetID and the group stock sums. Most
' lookups report a missing or zero value as -1. Each member opens its own command and hands it to
' Database.Close once it has read the result.
Imports Sql = System.Data.SqlClient
Imports InterfaceDefinition.Produkty

Namespace NETCore.Produkty
  Public Class Produkt    

  Public Shared ReadOnly Property IDSkupina(ByVal IDProdukt As Integer) As Integer
    Get
      ' A level-1 row, or one with a null level, returns its own ID; any other row returns its
      ' parent. For example, product 57 at level 2 under parent 12 gives 12.
      Dim Command As New SqlClient.SqlCommand("SELECT CASE WHEN isnull(ID_Level,1)=1 THEN ID ELSE ID_Parent END as IDSkupiny FROM SKLAD_Produkty with (nolock) WHERE ID=" & IDProdukt, Database.Connection)
      Try
        ' An unknown id gives no row, so ExecuteScalar returns Nothing; appending "" turns that
        ' into a string, Val gives 0, and the next line maps it to -1.
        Dim Result As Integer = Val(Command.ExecuteScalar & "")
        If Result = 0 Then Result = -1
        Return Result
      Catch ex As Exception
        ' The caller gets the same -1 for a query error as for a missing row.
        ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Return -1
      Finally
        Database.Close(Command)
      End Try
    End Get
  End Property

  Public Shared ReadOnly Property IDDodavatel(ByVal IDProdukt As Integer) As Integer
    Get
      ' A null ID_Dodavatel also becomes 0 through Val and is returned as -1.
      Dim Command As New SqlClient.SqlCommand("SELECT ID_Dodavatel FROM SKLAD_Produkty with (nolock) WHERE ID=" & IDProdukt, Database.Connection)
      Dim Result As Integer = Val(Command.ExecuteScalar & "")
      Database.Close(Command)
      If Result = 0 Then Result = -1
      Return Result
    End Get
  End Property

  Public Shared Function GetID(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal Create As Boolean) As Integer
    ' Group ids below 1 return -1 without touching the database.
    If IDSkupina < 1 Then Return -1

    Dim Command As New SqlClient.SqlCommand
    Command.Connection = Database.Connection

    Command.CommandText = "SELECT isnull(ID,-1) from SKLAD_Produkty WHERE " & _
                          "     ID_Level=2 AND " & _
                          "           ID_Parent=" & IDSkupina & " AND " & _
                          "           ID_Dodavatel=" & IDDodavatel

    Try
      ' If no row matches, Val gives 0 and control falls past the Try into the create branch. The
      ' early Return still runs Finally, so the command is closed first.
      Dim Result As Integer = Val(Command.ExecuteScalar & "")
      If Result > 0 Then Return Result
    Catch
      ' A query error returns -1 and skips creation entirely.
      Return -1
    Finally
      Database.Close(Command)
    End Try

    If Create = True Then
      ' The UPDATE only changes a row that already has this ID. It fills that row in as a level-2
      ' product with ID_Typ 1 under the group, and stores the ID as text in Kod_Zbozi, so ID 4312
      ' gets code '4312'.
      Dim Result As Integer = Database.NewID("SKLAD_Produkty")
      Command = New SqlClient.SqlCommand("UPDATE     SKLAD_Produkty " & _
                                         " SET        ID_Level=2 , " & _
                                         "            ID_Parent=" & IDSkupina & ", " & _
                                         "           ID_Typ=" & 1 & ", " & _
                                         "           ID_Dodavatel=" & IDDodavatel & ", " & _
                                         "           ID_Vytvoril=" & -56 & ", " & _
                                         "           Kod_Zbozi='" & Result & "' " & _
                                         "WHERE      ID=" & Result, Database.Connection)
      Try
        ' The affected-row count is not checked, so Result is returned even if the UPDATE matched
        ' nothing.
        Command.ExecuteNonQuery()
        Database.Close(Command)
        Return Result
      Catch
        Database.Close(Command)
        Return -1
      End Try
    Else
      Return -1
    End If
  End Function

  Public Shared Function GetGroupStockStateByGroup(ByVal idSkupina As Integer) As Double
    ' Sums available stock (FIFO quantity minus reservation) over every card whose product has the
    ' group as its direct parent. For example, cards 10/2 and 5/0 give 13. The outer isnull turns
    ' an empty set into 0.
    Dim command As New sql.SqlCommand("SELECT isnull(sum(isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0)),0) as Skladem FROM SKLAD_Karty with (nolock) where id_produkt in (select id from sklad_produkty where id_parent = " & idSkupina & ")", Database.Connection)
    ' ExecuteScalar returns Object, and late binding converts it to Double.
    Dim result As Double = command.ExecuteScalar
    Database.Close(command)
    Return result
  End Function

  Public Shared Function GetGroupStockStateByGroupAndStock(ByVal idSkupina As Integer, ByVal idSklad As Integer, ByVal jineSkladyNezZvoleny As Boolean) As Double
    Dim command As sql.SqlCommand
    ' True sums every e-shop-visible store (eshopview=1) except idSklad. False sums only idSklad.
    If jineSkladyNezZvoleny Then
      command = New sql.SqlCommand("SELECT isnull(sum(isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0)),0) as Skladem FROM SKLAD_Karty with (nolock) where id_sklad<>" & idSklad & " and id_sklad in (select id from PROVOZOVNY_CIS_Sklady where isnull(eshopview, 0)=1) and id_produkt in (select id from sklad_produkty where id_parent = " & idSkupina & ")", Database.Connection)
    Else
      command = New sql.SqlCommand("SELECT isnull(sum(isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0)),0) as Skladem FROM SKLAD_Karty with (nolock) where id_sklad=" & idSklad & " and id_produkt in (select id from sklad_produkty where id_parent = " & idSkupina & ")", Database.Connection)
    End If
    Dim result As Double = command.ExecuteScalar
    Database.Close(command)
    Return result
  End Function

  ''' <summary>
  ''' Holds one surcharge for a product, as built by Priplatky: its amount in Cena and its
  ''' description in Nazev.
  ''' </summary>
  Public Class Priplatek
    Public Sub New(ByVal iIDProdukt As Integer, ByVal iCena As Double, ByVal iNazev As String)
      IDProdukt = iIDProdukt
      Nazev = iNazev
      Cena = iCena
    End Sub

		Public Property IDProdukt As Integer = -1
		Public Property Nazev As String = ""
		Public Property Cena As Double = 0
  End Class

  Public Shared ReadOnly Property Priplatky(ByVal IDProdukt As Integer) As List(Of Priplatek)
    Get
      Dim Result As New List(Of Priplatek)
      ' Each product row has three fixed surcharge slots, each made of a flag, an amount and a
      ' description. isnull supplies 0, 0.00 and '' for empty columns.
      Dim Command As New SqlClient.SqlCommand("SELECT   isnull(Priplatky.Priplatek1,0) as  Priplatek1, " & _
                                              "               isnull(Priplatky.Priplatek1Castka,0.00) as Priplatek1Castka , " & _
                                              "               isnull(Priplatky.Priplatek1Popis,'') as  Priplatek1Popis, " & _
                                              "               isnull(Priplatky.Priplatek2,0) as  Priplatek2, " & _
                                              "               isnull(Priplatky.Priplatek2Castka,0.00) as Priplatek2Castka , " & _
                                              "               isnull(Priplatky.Priplatek2Popis,'') as  Priplatek2Popis, " & _
                                              "               isnull(Priplatky.Priplatek3,0) as  Priplatek3, " & _
                                              "               isnull(Priplatky.Priplatek3Castka,0.00) as Priplatek3Castka , " & _
                                              "               isnull(Priplatky.Priplatek3Popis,'') as  Priplatek3Popis " & _
                                              "FROM       SKLAD_Produkty Priplatky with (nolock) where ID=" & IDProdukt, Database.Connection)
      Dim Reader As SqlClient.SqlDataReader = Command.ExecuteReader
      ' An unknown product yields an empty list.
      If Reader.Read Then
        ' A slot is added only when its flag equals 1, and slots are added in order 1, 2, 3.
        If Reader("Priplatek1") = 1 Then Result.Add(New Priplatek(IDProdukt, Reader("Priplatek1Castka"), Reader("Priplatek1Popis")))
        If Reader("Priplatek2") = 1 Then Result.Add(New Priplatek(IDProdukt, Reader("Priplatek2Castka"), Reader("Priplatek2Popis")))
        If Reader("Priplatek3") = 1 Then Result.Add(New Priplatek(IDProdukt, Reader("Priplatek3Castka"), Reader("Priplatek3Popis")))
      End If
      Database.Close(Reader, Command)
      Return Result
    End Get
  End Property

  ''' <summary>
  ''' Holds a linked product and its card type. Cena is filled only for goods links and stays 0 for
  ''' services.
  ''' </summary>
  Public Class ChainedItem
    Public Sub New(ByVal IDProdukt As Integer, ByVal IDTyp As Enums.TypKarty)
      Me.IDProdukt = IDProdukt
      Me.IDTyp = IDTyp
    End Sub

		Public Property IDProdukt As Integer = -1
		Public Property IDTyp As Enums.TypKarty = Enums.TypKarty.Sluzba
		Public Property Cena As Double = 0
  End Class
  ''' <summary>
  ''' The values match ID_Typ in SKLAD_Produkty_VazaneProdukty. Separate and Fixed are aliases with
  ''' the same numbers.
  ''' </summary>
  Public Enum ChainedItemType
    _NA = -1
    Service = 0
    Goods = 1
    ' Import_VazaneProdukty links a surcharge service as a separate item, Import_VazaneProdukty_Zbozi
    ' links goods at a fixed price.
    Separate = Service
    Fixed = Goods
  End Enum

  Public Shared ReadOnly Property ChainedItems(ByVal ID As Integer, ByVal PouzeZbozi As Boolean) As List(Of ChainedItem)
    Get
      Dim Result As New List(Of ChainedItem)
      ' With PouzeZbozi set, only ID_Typ=1 (goods) links are read.
      Dim Command As New SqlClient.SqlCommand("SELECT ID_Produkt_Vazany, ID_Typ, isnull(Cena,0.0) as Cena  " & _
                                              " FROM SKLAD_Produkty_VazaneProdukty with (nolock) WHERE ID_Produkt=" & ID & " " & IIf(PouzeZbozi, " AND ID_Typ=1 ", ""), Database.Connection)
      Dim Reader As SqlClient.SqlDataReader = Command.ExecuteReader
      Dim tmpItem As ChainedItem
      While Reader.Read
        tmpItem = Nothing
        ' Rows whose ID_Typ is neither 0 nor 1 produce no item and are skipped.
        If Val(Reader("ID_Typ") & "") = ChainedItemType.Service Then
          tmpItem = New ChainedItem(Val(Reader("ID_Produkt_Vazany") & ""), Enums.TypKarty.Sluzba)
        ElseIf Val(Reader("ID_Typ") & "") = ChainedItemType.Goods Then
          tmpItem = New ChainedItem(Val(Reader("ID_Produkt_Vazany") & ""), Enums.TypKarty.Produkt)
          tmpItem.Cena = Reader("Cena")
        End If
        If tmpItem IsNot Nothing Then Result.Add(tmpItem)
      End While
      Database.Close(Reader, Command)
      Return Result
    End Get
  End Property

  Public Shared ReadOnly Property HasChainedItems(ByVal ID As Integer, ByVal PouzeZbozi As Boolean) As Boolean
    Get
      ' Counts links with the same filter as ChainedItems. Without PouzeZbozi, though, links of
      ' other types are counted here even though ChainedItems would skip them.
      Dim Command As New SqlClient.SqlCommand("SELECT count(*) FROM SKLAD_Produkty_VazaneProdukty with (nolock) WHERE ID_Produkt=" & ID & " " & IIf(PouzeZbozi, " AND ID_Typ=1 ", ""), Database.Connection)
      If Val(Command.ExecuteScalar & "") > 0 Then
        Database.Close(Command)
        HasChainedItems = True
      Else
        HasChainedItems = False
      End If
      Database.Close(Command)
    End Get
  End Property

  Public Shared ReadOnly Property HasChainedItem(ByVal IDProdukt As Integer, ByVal IDProduktVazany As Integer) As Boolean
    Get
      ' Returns True when at least one link row exists for this exact product pair, whatever its
      ' type.
      Dim Command As New SqlClient.SqlCommand("SELECT count(*) FROM   SKLAD_Produkty_VazaneProdukty with (nolock) WHERE  ID_Produkt=" & IDProdukt & " AND ID_Produkt_Vazany=" & IDProduktVazany, Database.Connection)
      If Val(Command.ExecuteScalar & "") > 0 Then
        Database.Close(Command)
        HasChainedItem = True
      Else
        HasChainedItem = False
      End If
      Database.Close(Command)
    End Get
  End Property

End Class
End Namespace
