' Stores catalog items as rows of SHOP_Basket and reads one session's not-yet-ordered rows back as
' BasketContent. The history-item overload of BasketAddItem serializes the search entry and passes
' the text to the string overload. That overload inserts one row keyed by a freshly generated
' GUID, then looks the row up by that GUID to return its ID. BasketContentBySession selects a
' session's rows whose ID_Objednavka is still -1, the value the insert writes, so added items show
' up there. It also splits the stored history text into customer item and branch fields.
Imports System.Data.SqlClient
Imports Core.[Shared].Database

Public Class Basket

    ''' <summary>
    ''' Overload that takes a search history entry, turns it into its serialized text and delegates
    ''' the insert to the string overload.
    ''' </summary>
    Public Shared Function BasketAddItem(SessionGUID As String, IDZakaznik As Integer,
                                         IDZakaznikProvozovna As Integer,
                                         Item As InterfaceDefinition.RALMETEC.WebCatalogItem,
                                         Mnozstvi As Double, Poznamka As String,
                                         ZakaznikIDSklad As Integer,
                                         HistoryItem As InterfaceDefinition.RALMETEC.SearchHistoryItem) As Integer
        ' Appending "" turns a Nothing result into an empty string before Left cuts the text to at
        ' most 300 characters.
        Dim SearchHistoryItemStr As String = Strings.Left(New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor(HistoryItem.HistoryKey, HistoryItem.Description).SerializedItem & "", 300)
        Return BasketAddItem(SessionGUID, IDZakaznik, IDZakaznikProvozovna, Item, Mnozstvi, Poznamka, ZakaznikIDSklad, SearchHistoryItemStr)
    End Function


    ''' <summary>
    ''' Inserts one basket row for the given session and customer and returns the new row's ID, or
    ''' -1 when the insert does not report exactly one affected row.
    ''' </summary>
    Public Shared Function BasketAddItem(SessionGUID As String, IDZakaznik As Integer, IDZakaznikProvozovna As Integer, Item As InterfaceDefinition.RALMETEC.WebCatalogItem, Mnozstvi As Double, Poznamka As String, ZakaznikIDSklad As Integer, HistoryItemStr As String) As Integer

        Try

            Dim Sql As String
            Dim NewID As Integer
            Dim NewGUID As String
            Dim Command As SqlCommand

            ' The GUID is generated here so that the row can be found again after the insert
            ' without relying on an identity value returned by the INSERT.
            NewGUID = Guid.NewGuid.ToString

            Sql = ""
            ' INSERT ... SELECT of literal values writes one row; ID_Distributor, ID_SkladKarta
            ' and ID_Objednavka are fixed at -1, and BasketContentBySession only reads rows still
            ' at -1. Totals are unit price times quantity, and Sleva_Castka is selling total minus
            ' counter total: prices 80 and 100 with quantity 3 give 240 - 300 = -60.
            Sql = Sql _
                  & " INSERT INTO SHOP_Basket " _
                  & "         (" _
                  & "         ID_Distributor, " _
                  & "         GUID, " _
                  & "         SessionGUID," _
                  & "         ID_Zakaznik," _
                  & "         ID_Zakaznik_Provozovna," _
                  & "         ID_Skupina," _
                  & "         ID_Produkt," _
                  & "         ID_SkladKarta," _
                  & "         ID_Objednavka," _
                  & "         Kod_Skupiny," _
                  & "         Kod_Produktu," _
                  & "         Kod_Vyrobce," _
                  & "         Kod_Dodavatele," _
                  & "         Znacka, " _
                  & "         Popis," _
                  & "         MJ_Objednano," _
                  & "         Cena_MJ," _
                  & "         Cena_MJ_sDPH ," _
                  & "         Cena_MJ_PoSleve," _
                  & "         Cena_MJ_PoSleve_sDPH," _
                  & "         Cena_Celkem," _
                  & "         Cena_Celkem_sDPH," _
                  & "         Cena_Celkem_PoSleve," _
                  & "         Cena_Celkem_PoSleve_sDPH," _
                  & "         Sleva_Procenta," _
                  & "         Sleva_Castka," _
                  & "         Cena_Priplatky, " _
                  & "         Cena_Priplatky_sDPH, " _
                  & "         Cena_MJ_Cizi," _
                  & "         Cena_MJ_sDPH_Cizi ," _
                  & "         Cena_MJ_PoSleve_Cizi," _
                  & "         Cena_MJ_PoSleve_sDPH_Cizi," _
                  & "         Cena_Celkem_Cizi," _
                  & "         Cena_Celkem_sDPH_Cizi," _
                  & "         Cena_Celkem_PoSleve_Cizi," _
                  & "         Cena_Celkem_PoSleve_sDPH_Cizi," _
                  & "         Sleva_Castka_Cizi," _
                  & "         Cena_Priplatky_Cizi, " _
                  & "         Cena_Priplatky_sDPH_Cizi, " _
                  & "         ID_Mena, ID_Mena_Cizi, " _
                  & "         Poznamka," _
                  & "         DPHSazba," _
                  & "         HistoryInfo" _
                  & "         ) " _
                  & " SELECT " _
                  & "           -1," _
                  & "         '" & NewGUID & "', " _
                  & "         @SessionGUID, " _
                  & "         " & IDZakaznik & ", " _
                  & "         " & IDZakaznikProvozovna & ", " _
                  & "         " & Item.CatalogItem.IDSkupina & ", " _
                  & "         " & Item.CatalogItemDetail.IDProdukt & ", " _
                  & "         " & -1 & ", " _
                  & "         " & -1 & ", " _
                  & "         @KodSkupinyPolozky," _
                  & "         @KodProduktu, " _
                  & "         @KodSkupiny, " _
                  & "         '" & "" & "', " _
                  & "         @Znacka, " _
                  & "         @Popis, " _
                  & "         " & cSQLnum(Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultova) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultova_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejni) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejni_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultova * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultova_SDPH * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejni * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejni_SDPH * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.RabatCelkem) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejni * Mnozstvi - Item.CatalogItemDetail.Cena.CenaPultova * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.Priplatky) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.Priplatky_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultovaCizi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultovaCizi_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejniCizi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejniCizi_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultovaCizi * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaPultovaCizi_SDPH * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejniCizi * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejniCizi_SDPH * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.CenaProdejniCizi * Mnozstvi - Item.CatalogItemDetail.Cena.CenaPultovaCizi * Mnozstvi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.PriplatkyCizi) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.PriplatkyCizi_SDPH) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.IDCurrencyDefault) & ", " _
                  & "         " & cSQLnum(Item.CatalogItemDetail.Cena.IDCurrencyPayment) & ", " _
                  & "         @Poznamka, " _
                  & "         " & cSQLnum(Item.CatalogItem.DPHSazba) & ", " _
                  & "         @HistoryInfo " _
                  & ""

            ' Text values go through parameters, while the numbers and the GUID are already part
            ' of the SQL string.
            Command = New SqlCommand(Sql, Connection)
            Command.Parameters.AddWithValue("@SessionGUID", SessionGUID & "")
            ' For items whose source is Cizi, the Kod_Skupiny column gets the product code;
            ' otherwise it gets the group code. IIf evaluates both branches, so CatalogItem and
            ' CatalogItemDetail must both be set.
            Command.Parameters.AddWithValue("@KodSkupinyPolozky", IIf(Item.ItemSourceType = InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.Cizi, Item.CatalogItemDetail.KodProduktu, Item.CatalogItem.KodSkupiny) & "")
            Command.Parameters.AddWithValue("@KodProduktu", Item.CatalogItemDetail.KodProduktu & "")
            Command.Parameters.AddWithValue("@KodSkupiny", Item.CatalogItem.KodSkupiny & "")
            Command.Parameters.AddWithValue("@Popis", Item.CatalogItem.Nazev & "")
            ' Brand and note are cut to 50 characters before they are stored.
            Command.Parameters.AddWithValue("@Znacka", Strings.Left(Item.Brand() & "", 50))
            Command.Parameters.AddWithValue("@Poznamka", Strings.Left(Poznamka & "", 50))
            Command.Parameters.AddWithValue("@HistoryInfo", HistoryItemStr & "")

            ' Anything other than exactly one affected row is treated as failure and yields -1
            ' without the lookup.
            If Command.ExecuteNonQuery <> 1 Then
                NewID = -1
            Else
                Call Database.Close(Command)
                ' The GUID was created by this call, so this lookup finds the row that was just
                ' inserted.
                Command = New SqlCommand("SELECT ID FROM SHOP_Basket WHERE GUID = '" & NewGUID & "'", Connection)
                ' ExecuteScalar returns an Object that is converted implicitly to Integer.
                NewID = Command.ExecuteScalar
            End If

            Call Database.Close(Command)

            Return NewID

        Catch ex As Exception

            ' Any failure from building or running the commands is rethrown to the caller rather
            ' than returned as -1.
            Throw ex

        End Try

    End Function


    ''' <summary>
    ''' Builds a BasketContent from every row of the session that has not been assigned to an order,
    ''' adding the stock available in store IDSklad to each row.
    ''' </summary>
    Public Shared Function BasketContentBySession(SessionGUID As String, IDSklad As Integer, RegisteredUser As Boolean) As InterfaceDefinition.RALMETECBasket.BasketContent

        Dim Command As SqlCommand
        Dim DataReader As SqlDataReader
        Dim BasketItem As InterfaceDefinition.RALMETECBasket.BasketItem
        Dim Content As InterfaceDefinition.RALMETECBasket.BasketContent
        Dim LineNumber As Integer

        ' Available stock per product is MJ_FIFO minus MJ_Rezervace with nulls counted as 0, for
        ' example 10 - 3 = 7. A product with no card in that store gets 0 through the outer
        ' isnull. The second join adds the product's returns info.
        Command = New SqlCommand(
            "SELECT   b.*, isnull(SKLAD_Karty.MJ_FIFO,0.0) as MJSkladem, sp.Info_VraceniZbozi" _
          & " FROM              SHOP_Basket b with (nolock)" _
          & "          LEFT JOIN (SELECT ID,ID_Produkt, isnull(MJ_FIFO,0.00) - isnull(MJ_Rezervace,0.00) as MJ_FIFO FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & IDSklad & ") SKLAD_Karty ON b.ID_Produkt=SKLAD_Karty.ID_Produkt " _
          & "         left join (select id, Info_VraceniZbozi from sklad_produkty with (nolock)) sp on b.id_produkt = sp.id" _
          & " WHERE    SessionGUID = @SessionGUID" _
          & " AND          b.ID_Objednavka=-1",
            Connection)
        Command.Parameters.AddWithValue("@SessionGUID", SessionGUID & "")

        DataReader = Command.ExecuteReader
        Try

        ' With no matching rows, an empty BasketContent is returned.
        Content = New InterfaceDefinition.RALMETECBasket.BasketContent

        LineNumber = 0

        While DataReader.Read

            BasketItem = New InterfaceDefinition.RALMETECBasket.BasketItem()

            With BasketItem

                .ID = Trim(DataReader("ID") & "")
                ' Val yields 0 for a NULL or non-numeric column, so missing IDs come back as 0,
                ' not -1.
                .IDProdukt = Val(DataReader("ID_Produkt") & "")
                .IDSkupina = Val(DataReader("ID_Skupina") & "")

                .Znacka = Trim(DataReader("Znacka") & "")
                .KodSkupiny = Trim(DataReader("Kod_Skupiny") & "")
                .KodProduktu = Trim(DataReader("Kod_Produktu") & "")

                .Text = Trim(DataReader("Popis") & "")

                .Mnozstvi = cSysnum(DataReader("MJ_Objednano") & "")
                .MnozstviSkladem = cSysnum(DataReader("MJSkladem") & "")

                ' The discount percentage stored from RabatCelkem becomes the base discount; the
                ' extra discount always starts at 0.
                .Sleva_Zaklad = cSysnum(DataReader("Sleva_Procenta") & "")
                .Sleva_Navic = 0

                .Cena_MJ = cSysnum(DataReader("Cena_MJ") & "")
                .Cena_MJ_Cizi = cSysnum(DataReader("Cena_MJ_Cizi") & "")

                .Cena_MJ_PoSleve = cSysnum(DataReader("Cena_MJ_PoSleve") & "")
                .Cena_MJ_PoSleve_Cizi = cSysnum(DataReader("Cena_MJ_PoSleve_Cizi") & "")

                .Cena_MJ_PoSleve_sDPH = cSysnum(DataReader("Cena_MJ_PoSleve_sDPH") & "")
                .Cena_MJ_PoSleve_sDPH_Cizi = cSysnum(DataReader("Cena_MJ_PoSleve_sDPH_Cizi") & "")

                .Cena_Priplatek = cSysnum(DataReader("Cena_Priplatky") & "")
                .Cena_Priplatek_Cizi = cSysnum(DataReader("Cena_Priplatky_Cizi") & "")

                .Cena_Priplatek_sDPH = cSysnum(DataReader("Cena_Priplatky_sDPH") & "")
                .Cena_Priplatek_sDPH_Cizi = cSysnum(DataReader("Cena_Priplatky_sDPH_Cizi") & "")

                .DPHSazba = cSysnum(DataReader("DPHSazba") & "")

                ' The descriptor is rebuilt from the stored text, which the first BasketAddItem
                ' overload produced from HistoryKey and Description.
                .HistoryInfo = New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor(Trim(DataReader("HistoryInfo") & "").Trim())
                Try
                    Dim AllParts() As String
                    Dim HistoryInfo As String = Trim(DataReader("HistoryInfo") & "")
                    ' The same text is split on "||" with empty parts dropped, so an empty value
                    ' gives no parts and falls into the -1 branch.
                    AllParts = HistoryInfo.Split(New String() {"||"}, StringSplitOptions.RemoveEmptyEntries)
                    ' One part gives only a customer item ID, leaving CustomerBranch as it is. Two
                    ' parts such as "125||North" give ID 125 and branch "North". Val turns a
                    ' non-numeric first part into 0.
                    If AllParts.Length = 1 Then
                        .CustomerItemID = Val(AllParts(0))
                    ElseIf AllParts.Length = 2 Then
                        .CustomerItemID = Val(AllParts(0))
                        .CustomerBranch = AllParts(1)
                    Else
                        ' Three or more parts do not fit either layout and are reset to -1 and an
                        ' empty branch.
                        .CustomerItemID = -1
                        .CustomerBranch = String.Empty
                    End If
                Catch
                    ' A failure while parsing falls back to the same values as an unrecognized
                    ' layout, so one bad row does not stop the whole read.
                    .CustomerItemID = -1
                    .CustomerBranch = String.Empty
                End Try

                .ReturnsInfo = (DataReader("Info_VraceniZbozi") & String.Empty)

                ' Val maps NULL or empty to 0, and 0 is then replaced by -1 as the marker for no
                ' currency; the foreign currency below follows the same rule.
                .IDMena = Val(DataReader("ID_Mena") & String.Empty)
                If .IDMena = 0 Then .IDMena = -1

                .IDMenaCizi = Val(DataReader("ID_Mena_Cizi") & String.Empty)
                If .IDMenaCizi = 0 Then .IDMenaCizi = -1

            End With

            ' Items are added in the order the reader returns them, because the query has no ORDER
            ' BY.
            Content.Add(BasketItem)

        End While

        Finally
        ' Closes the reader and the command after reading, also when reading fails.
        Call Close(DataReader, Command)
        End Try

        Return Content

    End Function

End Class
