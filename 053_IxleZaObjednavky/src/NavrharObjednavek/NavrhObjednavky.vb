' Builds a purchase-order proposal. For a date range and a list of suppliers (Vyrobci), one SQL
' query collects sales, customer demand, goods in transit, and min, max and stock figures with
' ID_Sklad 1 for each parent product. For every supplier it then looks up a price and stock-card
' data and picks the cheapest supplier for each row. Rows are kept as SynDataRow objects in Data
' and flattened into a DataTable inside Dataset for a grid, with six extra columns per supplier. A
' proposal is saved as one header row plus one row per item. The second constructor reloads it,
' restoring the stored supplier list first so that the rows and the dataset get the same
' per-supplier columns.
Imports IxleZa.Objednavky.Classes
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports IxleZa.Objednavky.SKLAD
Imports Ixleza.Controls
Imports IxleZa.Objednavky.Classes.Business
Imports IxleZa.Objednavky.SKLAD.TypyProduktu
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.WorldRegions

Namespace NavrharObjednavek
''' <summary>
''' Holds one proposal: its item rows, the supplier list those rows were built against, the date
''' range and the saved database ID.
''' </summary>
Public Class NavrhObjednavky
    Dim iData As New Data ' seznam polozek
    ''' <summary>
    ''' Supplier list whose IDs key the per-supplier data in every row and name the dynamic dataset
    ''' columns; LoadFromDB replaces it with the stored list.
    ''' </summary>
    Dim iVyrobci As Vyrobci
    ''' <summary>
    ''' Stays -1 until SaveToDB or the loading constructor sets it.
    ''' </summary>
    Dim iIDNavrh As Integer = -1 'ID na disku/databazi
    ''' <summary>
    ''' Set only by the first constructor and written to the header by SaveNewOrder; the loading
    ''' constructor leaves both at the default Date.
    ''' </summary>
    Dim iDatumOd As Date = Nothing
    Dim iDatumDo As Date = Nothing

    ''' <summary>
    ''' ID Na disku/databazi
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IDNavrh() As Integer
        Get
            Return iIDNavrh
        End Get
    End Property

    ''' <summary>
    ''' Seznam vyrobcu s navrhem
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Vyrobci() As Vyrobci
        Get
            Return iVyrobci
        End Get
    End Property

    ''' <summary>
    ''' Rows in the order they were read, each carrying one DYN_Cols entry per supplier ID.
    ''' </summary>
    Public ReadOnly Property Data() As Data
        Get
            Return iData
        End Get
    End Property


    ''' <summary>
    ''' Vytvori se novy navrh objednavky
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal Vyrobci As Vyrobci, ByVal DatumOD As Date, ByVal DatumDo As Date)
        iDatumOd = DatumOD
        iDatumDo = DatumDo
        Try
            iVyrobci = Vyrobci
            ' Progress is reported as a single step before the query; the parameterless
            ' RaiseProgress after the reading loop ends it.
            MainForm.GetNew.RaiseProgress(1, 1, "Spouštění dotazu...")
            ' Every derived table below filters its own date column from 00:00:00 on the first day
            ' to 23:59:59 on the last day, so both end days count in full; the dates go into the
            ' SQL as dd.MM.yyyy text.
            Dim cStart As Date = DatumOD
            ' Sales (c_Prodej) sum the issued quantity of non-cancelled document lines and group
            ' it under the line product's ID_Parent, so sales of every variant land on the parent
            ' row that the main query joins on.
            Dim cEnd As Date = DatumDo

            '' Sestaveni jednoho SQL dotazu
            Dim c_Prodej As String = "(SELECT ID_Produkt, Sum(Mnozstvi_Vydej) as MJ_Vydej FROM (SELECT     SKLAD_Produkty_Top.ID_Parent as ID_Produkt, Mnozstvi_Vydej FROM       DOKLADY_Polozky            " &
                                     "INNER JOIN            SKLAD_Produkty SKLAD_Produkty_Top  ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty_Top.ID            " &
                                     "INNER JOIN            DOKLADY ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID            " &
                                     "WHERE   isnull(Je_Storno,0)=0 And                    " &
                                     "Datum>='" & Format(cStart, "dd.MM.yyyy") & " 00:00:00' AND                    " &
                                     "Datum<='" & Format(cEnd, "dd.MM.yyyy") & " 23:59:59'  ) DTBL_Prodej GROUP BY ID_Produkt ) DTBL_Prodej "
            ' Goods in transit are receipt lines (movement type 1) flagged to be taken into stock
            ' but not yet received. Like sales and demand, this is keyed by ID_Parent,
            ' not by the item's own ID.
            Dim c_NaCeste As String = "(SELECT ID_Produkt, Sum(Mnozstvi_Prijem) as MJ_NaCeste FROM (SELECT     SKLAD_Produkty_Top.ID_Parent as ID_Produkt, Mnozstvi_Prijem FROM       DOKLADY_Polozky            " &
                                     "INNER JOIN            SKLAD_Produkty SKLAD_Produkty_Top  ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty_Top.ID            " &
                                     "INNER JOIN            DOKLADY ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID            " &
                                     "WHERE   ID_DruhPohybu=1 And                    " &
                                     "PrijmoutNaSklad=1 AND                    " &
                                     "PrijmutoNaSklad=0  AND                    " &
                                     "DOKLADY.Datum>='" & Format(cStart, "dd.MM.yyyy") & " 00:00:00' AND                    " &
                                     "DOKLADY.Datum<='" & Format(cEnd, "dd.MM.yyyy") & " 23:59:59'  ) DTBL_ZboziNaCeste GROUP BY ID_Produkt ) DTBL_ZboziNaCeste "
            ' Same filter as c_Prodej, but counts document lines instead of summing quantity; e.g.
            ' three lines of 5, 5 and 10 units give MJ_Vydej 20 and Pocet_Vydej 3.
            Dim c_Prodej_Pocet As String = "(SELECT ID_Produkt, Count(ID) as Pocet_Vydej FROM (SELECT     SKLAD_Produkty_Top.ID_Parent as ID_Produkt, DOKLADY_Polozky.ID FROM       DOKLADY_Polozky            " &
                                           "INNER JOIN            SKLAD_Produkty SKLAD_Produkty_Top  ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty_Top.ID            " &
                                           "INNER JOIN            DOKLADY ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID            " &
                                           "WHERE   isnull(Je_Storno,0)=0 And                    " &
                                           "Datum>='" & Format(cStart, "dd.MM.yyyy") & " 00:00:00' AND                    " &
                                           "Datum<='" & Format(cEnd, "dd.MM.yyyy") & " 23:59:59'  ) DTBL_Prodej_Pocet GROUP BY ID_Produkt ) DTBL_Prodej_Pocet "


            ' Indicative demand counts basket rows of customers (ID_Zakaznik > 0) that are not
            ' deleted and were placed while stock was zero; it is a row count, not a quantity.
            Dim c_Poptavka As String = "(SELECT ID_Produkt, Count(ID) as Poptavka FROM (SELECT     SKLAD_Produkty.ID_Parent as ID_Produkt, SKLAD_Kosik.ID FROM       SKLAD_Kosik            " &
                                        "INNER JOIN            SKLAD_Produkty ON SKLAD_Kosik.ID_Produkt=SKLAD_Produkty.ID            " &
                                        "WHERE   SKLAD_Kosik.Mnozstvi_Skladem=0 And                    " &
                                        "SKLAD_Kosik.ID_Zakaznik> 0 AND                    " &
                                        "SKLAD_Kosik.Is_Deleted= 0 AND                    " &
                                        "SKLAD_Kosik.Datum>='" & Format(cStart, "dd.MM.yyyy") & " 00:00:00' AND                    " &
                                        "SKLAD_Kosik.Datum<='" & Format(cEnd, "dd.MM.yyyy") & " 23:59:59'  ) DTBL_Poptavka_Orientacni GROUP BY ID_Produkt ) DTBL_Poptavka_Orientacni "
            ' Exact demand is the same count restricted to rows with Je_Poptavka=1, so for the
            ' same product it is never greater than the indicative count.
            Dim c_Poptavka_Exactly As String = "(SELECT ID_Produkt, Count(ID) as Poptavka FROM (SELECT     SKLAD_Produkty.ID_Parent as ID_Produkt, SKLAD_Kosik.ID FROM       SKLAD_Kosik            " &
                                        "INNER JOIN            SKLAD_Produkty ON SKLAD_Kosik.ID_Produkt=SKLAD_Produkty.ID            " &
                                        "WHERE   SKLAD_Kosik.Mnozstvi_Skladem=0 And                    " &
                                        "SKLAD_Kosik.ID_Zakaznik> 0 AND                    " &
                                                "SKLAD_Kosik.Je_Poptavka= 1 AND                    " &
                                        "SKLAD_Kosik.Is_Deleted= 0 AND                    " &
                                        "SKLAD_Kosik.Datum>='" & Format(cStart, "dd.MM.yyyy") & " 00:00:00' AND                    " &
                                        "SKLAD_Kosik.Datum<='" & Format(cEnd, "dd.MM.yyyy") & " 23:59:59'  ) DTBL_Poptavka_Presna GROUP BY ID_Produkt ) DTBL_Poptavka_Presna "

            ' Minimum and maximum are summed over the parent's variant cards, grouped per
            ' warehouse, and the HAVING keeps only ID_Sklad 1; parents without such a card get
            ' NULL here.
            Dim c_MinMax As String = "(SELECT          ID_Parent as ID_Produkt " & ", MJ_Min,MJ_Max" & " FROM (SELECT         dbo.SKLAD_Produkty.ID_Parent ,                " &
                                     "SUM(dbo.SKLAD_Karty.Minimum_MJ) AS MJ_Min,                " &
                                     "SUM(dbo.SKLAD_Karty.Maximum_MJ) AS MJ_Max,                " &
                                     "SUM(ISNULL(dbo.SKLAD_Karty.MJ_FIFO, 0)) AS Skladem " &
                                     "FROM           dbo.SKLAD_Karty INNER JOIN                " &
                                     "dbo.SKLAD_Produkty ON                " &
                                     "dbo.SKLAD_Karty.ID_Produkt = dbo.SKLAD_Produkty.ID " &
                                     "GROUP BY       dbo.SKLAD_Produkty.ID_Parent,dbo.SKLAD_Karty.ID_Sklad " &
                                     "HAVING         dbo.SKLAD_Karty.ID_Sklad = 1 ) DTBL_MinMax ) DTBL_MinMax "

            ' Same aggregation as c_MinMax, but exposes only the stock quantity, with a NULL
            ' MJ_FIFO counted as 0 on each card.
            Dim c_Zustatek As String = "(SELECT          ID_Parent as ID_Produkt " & ", " &
                 "Skladem" & " FROM (SELECT         dbo.SKLAD_Produkty.ID_Parent ,                " &
                                        "SUM(dbo.SKLAD_Karty.Minimum_MJ) AS MJ_Min,                " &
                                        "SUM(dbo.SKLAD_Karty.Maximum_MJ) AS MJ_Max,                " &
                                        "SUM(ISNULL(dbo.SKLAD_Karty.MJ_FIFO, 0)) AS Skladem " &
                                        "FROM           dbo.SKLAD_Karty INNER JOIN                " &
                                        "dbo.SKLAD_Produkty ON                " &
                                        "dbo.SKLAD_Karty.ID_Produkt = dbo.SKLAD_Produkty.ID " &
                                        "GROUP BY       dbo.SKLAD_Produkty.ID_Parent,dbo.SKLAD_Karty.ID_Sklad " &
                                        "HAVING         dbo.SKLAD_Karty.ID_Sklad = 1 ) DTBL_Zustatek ) DTBL_Zustatek "

            ' Every aggregate is joined with LEFT OUTER JOIN, so missing data comes back NULL;
            ' only products whose ID matches a parent with positive sales or positive exact demand
            ' in the range, and that are not services, pass the WHERE.
            Dim SQL As String = "SELECT      SKLAD_Produkty.ID ,            SKLAD_Produkty.Kod_Zbozi," &
                "              SKLAD_CIS_Nazvy.Nazev ,              DTBL_Prodej.MJ_Vydej,               DTBL_Prodej_Pocet.Pocet_Vydej,               " &
                "DTBL_Poptavka_Orientacni.Poptavka as Poptavka_Orientacni,            DTBL_Poptavka_Presna.Poptavka as Poptavka_Presna,            " &
                "DTBL_Zustatek.Skladem,               DTBL_MinMax.MJ_Min,               DTBL_MinMax.MJ_Max,               DTBL_ZboziNaCeste.MJ_NaCeste    " &
                "FROM       SKLAD_Produkty            LEFT OUTER JOIN            " & c_Prodej & "  ON SKLAD_Produkty.ID=DTBL_Prodej.ID_Produkt            " &
                "LEFT OUTER JOIN            " & c_Poptavka & "  ON SKLAD_Produkty.ID=DTBL_Poptavka_Orientacni.ID_Produkt            " &
                "LEFT OUTER JOIN            " & c_Poptavka_Exactly & "  ON SKLAD_Produkty.ID=DTBL_Poptavka_Presna.ID_Produkt            " &
                "LEFT OUTER JOIN            " & c_Prodej_Pocet & "  ON SKLAD_Produkty.ID=DTBL_Prodej_Pocet.ID_Produkt            " &
                "LEFT OUTER JOIN            " & c_MinMax & "  ON SKLAD_Produkty.ID=DTBL_MinMax.ID_Produkt            " &
                "LEFT OUTER JOIN            " & c_Zustatek & "  ON SKLAD_Produkty.ID=DTBL_Zustatek.ID_Produkt            " &
            "LEFT OUTER JOIN            " & c_NaCeste & "  ON SKLAD_Produkty.ID=DTBL_ZboziNaCeste.ID_Produkt            " &
                "LEFT OUTER JOIN            " & "SKLAD_CIS_Nazvy " &
                " ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID " &
                "WHERE      (MJ_Vydej >0 or DTBL_Poptavka_Presna.Poptavka>0) AND isnull(SKLAD_Produkty.Je_Sluzba,0)=0 "

            Dim cmd As New SqlCommand(SQL, Database.Connection)
            Dim dr As SqlDataReader = cmd.ExecuteReader

            ' Each result row becomes one SynDataRow; & "" turns NULL columns into empty strings
            ' before conversion, and Val of an empty string gives 0.
            Do While dr.Read 'nacteni dat
                ' The row is created with the same Vyrobci list that DoplnitInformaceVyrobcu and
                ' the price loop below use to key its per-supplier items.
                Dim NovaVeta As New SynDataRow(Vyrobci)
                NovaVeta.St_IDProdukt = Val(dr("ID") & "")
                NovaVeta.St_KodZbozi = Trim(dr("Kod_Zbozi") & "")
                NovaVeta.St_Nazev = Trim(dr("Nazev") & "")
                NovaVeta.St_MJ_Min = Database.cSysnum(dr("MJ_Min") & "")
                NovaVeta.St_MJ_Max = Database.cSysnum(dr("MJ_Max") & "")
                NovaVeta.St_MJ_NaCeste = Database.cSysnum(dr("MJ_NaCeste") & "")
                NovaVeta.St_MJ_Poptavka_Orientacni = Database.cSysnum(dr("Poptavka_Orientacni") & "")
                NovaVeta.St_MJ_Poptavka_Presna = Database.cSysnum(dr("Poptavka_Presna") & "")
                NovaVeta.St_MJ_Prodej = Database.cSysnum(dr("MJ_Vydej") & "")
                NovaVeta.St_Pocet_Prodej = Database.cSysnum(dr("Pocet_Vydej") & "")
                NovaVeta.St_MJ_Skladem = Database.cSysnum(dr("Skladem") & "")

                '' Doplneni dynamickych informaci o Vyrobcich
                DoplnitInformaceVyrobcu(Vyrobci, NovaVeta)

                ' Zjisteni nejlevnejsiho vyrobce
                Dim BestPrice As Double = 999999999
                ' Picks the supplier with the lowest positive price, comparing raw Cena values
                ' whatever their currency. A price equal to the current best marks the row <NA>
                ' (ID -2), but a later lower price replaces that. With prices 100, 100, 90: the
                ' first sets best 100, the second ties and gives <NA>, the third wins with 90.
                For i As Integer = 0 To Vyrobci.Pocet - 1
                    If NovaVeta.Item(Vyrobci(i).ID).Cena < BestPrice And NovaVeta.Item(Vyrobci(i).ID).Cena > 0 Then
                        BestPrice = NovaVeta.Item(Vyrobci(i).ID).Cena
                        NovaVeta.St_Result = Vyrobci(i)
                    ElseIf NovaVeta.Item(Vyrobci(i).ID).Cena = BestPrice And NovaVeta.Item(Vyrobci(i).ID).Cena > 0 Then
                        NovaVeta.St_Result = New strVyrobci With {.ID = -2, .Nazev = "<NA>", .Zkratka = "<NA>"}
                    End If
                Next
                ' BestPrice still at its start value means no supplier had a positive price, so
                ' the row gets <--> with ID -1.
                If BestPrice = 0 Or BestPrice = 999999999 Then
                    NovaVeta.St_Result = New strVyrobci With {.ID = -1, .Nazev = "<-->", .Zkratka = "<-->"}
                    ' zbozi neni v ceniku
                End If
                iData.Add(NovaVeta)
            Loop

            Database.Close(dr, cmd)
            MainForm.GetNew.RaiseProgress()
            ' The dataset is built only after all rows are read; if anything above throws, the
            ' handler runs and DS gets no table.
            GenereateDataset(Vyrobci)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Nacteni navrhu z databaze
    ''' </summary>
    ''' <param name="IDNavrh">ID navrhu</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IDNavrh As Integer)
        ' The ID is stored before loading, so the proposal keeps its database identity; LoadFromDB
        ' also rebuilds the dataset.
        iIDNavrh = IDNavrh
        LoadFromDB(IDNavrh)
    End Sub


#Region "Navrh objednavky"
    ' ======================================
    '  Metody vracejici/uchovavajici data
    'o polozkach vazanych z jednoho ID produktu na vice skutecnych produktu z vice vyrobcu ( jinymi slovy data jedneho radku muzou pochazet z vice DB radku )
    ' ======================================

    Private Sub DoplnitInformaceVyrobcu(ByVal Vyrobci As Vyrobci, ByVal Radek As SynDataRow)
        ' Stores one DYN_Cols per supplier in the row, keyed by supplier ID; St_IDProdukt here is
        ' the parent ID from the main query, which GetDYNColsInfo maps to each supplier's own
        ' product.
        For i As Integer = 0 To Vyrobci.Pocet - 1
            Dim tNewCol As DYN_Cols = GetDYNColsInfo(Radek.St_IDProdukt, Vyrobci(i).ID)
            Radek.Item(Vyrobci(i).ID) = tNewCol
        Next
    End Sub

    ''' <summary>
    ''' A price with its currency; the lookups below use Cena 0 to report that no price was found.
    ''' </summary>
    Public Structure NakupniCena
        Public Cena As Double
        Public mena As Currency.CurrencyInfo
    End Structure

    ''' <summary>
    ''' Last-purchase lookup: the supplier's product and its stock card are resolved first, then the
    ''' newest receipt line on that card gives the foreign-currency unit price and the currency
    ''' code.
    ''' </summary>
    Private Function GetCenaNakup(ByVal IDProdukt As Int32, ByVal IDDodavatel As Int32) As NakupniCena
        Dim RetVal As New NakupniCena
        RetVal.Cena = 0
        RetVal.mena = Nothing
        Try
            Dim ID_Produkt As Integer = Core.NETCore.Produkty.Produkt.GetID(IDProdukt, IDDodavatel, False)
            Dim ID_SkladKarta = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(ID_Produkt, 1, False)
            ' Either lookup returning -1 leaves nothing to price; Exit Function returns the
            ' function's default NakupniCena rather than RetVal, and its Cena is 0 as well.
            If ID_SkladKarta = -1 Or ID_Produkt = -1 Then
                ' karta nebo produkt neexistuje
                RetVal.Cena = 0
                Exit Function
            End If
            ' TOP 1 with ORDER BY ID DESC takes the receipt (ID_DruhPohybu=1) line with the
            ' highest ID on the card; the currency abbreviation comes from a_Ciselnik.Val_2
            ' through the document's ID_Mena.
            Dim cmd As New SqlCommand("SELECT     TOP 1   dbo.DOKLADY_Polozky.ID_SkladKarta,                     " &
                        "dbo.DOKLADY_Polozky.Cena_MJ_Cizi,                     " &
                        "dbo.DOKLADY_Polozky.Cena_MJ,                     " &
                        "dbo.DOKLADY.ID_Mena,                     " &
                        "dbo.a_Ciselnik.Val_2 " &
            "FROM               dbo.DOKLADY_Polozky                     " &
            "LEFT OUTER JOIN dbo.DOKLADY                     " &
            "ON dbo.DOKLADY_Polozky.ID_Doklad=dbo.DOKLADY.ID                    " &
            "LEFT OUTER JOIN dbo.a_Ciselnik                     " &
            "ON dbo.DOKLADY.ID_Mena=dbo.a_Ciselnik.ID " &
                "WHERE              (dbo.DOKLADY_Polozky.ID_DruhPohybu=1) AND                     " &
            "(dbo.DOKLADY_Polozky.ID_SkladKarta=" & ID_SkladKarta & ")  AND                    " &
            "(dbo.DOKLADY_Polozky.ID>652980 )  ORDER BY           " &
            "dbo.DOKLADY_Polozky.ID DESC", Database.Connection)

            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                RetVal.Cena = Database.cSysnum(dr("Cena_MJ_Cizi") & "")
                RetVal.mena.ID = Val(dr("ID_Mena") & "")
                RetVal.mena.Zkratka = Trim(dr("Val_2") & "")
            Else
                RetVal.Cena = 0
            End If
            Database.Close(dr, cmd)
        Catch ex As Exception
            ' On any error the handler runs and RetVal is returned with whatever was set before
            ' the error; a Cena of 0 makes GetDYNColsInfo fall back to the price list.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Zjisteni pritomnosti produktu v ceniku dodavatele
    ''' </summary>
    ''' <param name="IDProdukt"></param>
    ''' <param name="IDDodavatel"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCenaCenik(ByVal IDProdukt As Int32, ByVal IDDodavatel As Int32) As NakupniCena
        ' Price-list lookup: the supplier's cross-reference row for the product supplies a foreign
        ' code, which is matched with LIKE against the same supplier's price-list codes; only the
        ' first matching row is read, and no match leaves Cena 0.
        Dim RetVal As New NakupniCena
        RetVal.Cena = 0
        RetVal.mena = Nothing
        Try
            Dim s As String =
                "SELECT         dbo.SYSTEM_Kontakty_Cenik.Cena,                " &
                "dbo.SYSTEM_Kontakty_Cenik.ID_Mena,                " &
                "dbo.SYSTEM_Kontakty_Cenik.Mena" &
                " FROM           dbo.SYSTEM_Kontakty_Cross INNER JOIN                " &
                "dbo.SYSTEM_Kontakty_Cenik ON                 " &
                "dbo.SYSTEM_Kontakty_Cross.Cizi_Kod LIKE dbo.SYSTEM_Kontakty_Cenik.Cizi_Kod " &
                "WHERE          dbo.SYSTEM_Kontakty_Cross.ID_Produkt=" & IDProdukt & " AND                 " &
                "dbo.SYSTEM_Kontakty_Cross.ID_Kontakt=" & IDDodavatel & " AND                 " &
                "dbo.SYSTEM_Kontakty_Cenik.ID_Kontakt=" & IDDodavatel &
                "        "

            Dim cmd As New SqlCommand(s, Database.Connection)
            Dim dr As SqlDataReader = cmd.ExecuteReader

            If dr.Read Then
                RetVal.Cena = Database.cSysnum(dr("Cena") & "")
                RetVal.mena.ID = Val(dr("ID_Mena") & "")
                RetVal.mena.Zkratka = Trim(dr("Mena") & "")
            Else
                RetVal.Cena = 0
            End If
            Database.Close(dr, cmd)
        Catch ex As Exception
            ' Unlike GetCenaNakup, an error here is shown to the user in a message box, and RetVal
            ' is returned as it stands.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        Return RetVal

    End Function


    ''' <summary>
    ''' Metoda nacte informace o daném stavu nakup. informaci , tyto nejsout uchovavany v databazi v datech radku
    ''' </summary>
    ''' <param name="IDProdukt">ID produktu na vyrobci</param>
    ''' <param name="IDDodavatel">Dodavatel</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDYNColsInfo(ByVal IDProdukt As Int32, ByVal IDDodavatel As Int32) As DYN_Cols
        ' The purchase price takes precedence, and the price list is asked only when the purchase
        ' price is not positive; if neither is positive, Cena, TypCeny and Mena keep their
        ' defaults.
        Dim RetVal As New DYN_Cols
        RetVal.IDDodavatel = IDDodavatel

        'zjisteni, jestli je produkt nakoupen
        Dim KoupenaCena As NakupniCena = GetCenaNakup(IDProdukt, IDDodavatel)
        If KoupenaCena.Cena > 0 Then
            RetVal.Cena = KoupenaCena.Cena
            RetVal.TypCeny = TypCeny.zFaktury
            RetVal.Mena = KoupenaCena.mena
        Else
            ' nema tedy zjistime jestli je v cenikiu dodavatele
            Dim CenikCena As NakupniCena = GetCenaCenik(IDProdukt, IDDodavatel)
            If CenikCena.Cena > 0 Then
                RetVal.Cena = CenikCena.Cena
                RetVal.TypCeny = TypCeny.zCeniku
                RetVal.Mena = CenikCena.mena
            End If
        End If

        'zjisteni, jestli je produkt na skladove karte
        'Doplneni skladovych informaci
        '' jednotka v pocitani min a max je vzdy systemova jednotka - pytli , palety atd.. jsou zobrazeny jako dalsi pole
        Dim ID_Produkt = Core.NETCore.Produkty.Produkt.GetID(IDProdukt, IDDodavatel, False)
        Dim ID_SkladKarta = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(ID_Produkt, 1, False)
        ' Valid is False, with zero Min, Max and Skladem, whenever the supplier has no product or
        ' no card; the same happens when the card ID finds no SKLAD_Karty row.
        If ID_SkladKarta = -1 Or ID_Produkt = -1 Then
            ' karta nebo produkt neexistuje
            RetVal.Max = 0
            RetVal.Min = 0
            RetVal.Skladem = 0
            RetVal.Valid = False
            Return RetVal
        End If
        ' This query has no Try, so a failure propagates to the caller; in the first constructor,
        ' that caller's handler stops the reading loop.
        Dim cmd As New SqlCommand("SELECT Maximum_MJ, Minimum_MJ,MJ_FIFO from SKLAD_Karty where ID=" & ID_SkladKarta, Database.Connection)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        If dr.Read Then
            RetVal.Max = Database.cSysnum(dr("Maximum_MJ") & "")
            RetVal.Min = Database.cSysnum(dr("Minimum_MJ") & "")
            RetVal.Skladem = Database.cSysnum(dr("MJ_FIFO") & "")
            RetVal.Valid = True
        Else
            ' nema skladovou kartu
            RetVal.Max = 0
            RetVal.Min = 0
            RetVal.Skladem = 0
            RetVal.Valid = False
        End If

        Database.Close(dr, cmd)
        Return RetVal
    End Function
#End Region

#Region "Generovani datasetu"

    ''' <summary>
    ''' Rebuilt from scratch on each GenereateDataset call and then added to DS.
    ''' </summary>
    Private GT As DataTable

    ''' <summary>
    ''' Slouzi k tvorbe datasetu, ktery je pote pouzit v gridu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GenereateDataset(ByVal Vyrobci As Vyrobci)
        ' generovaní Datatable
        GT = New DataTable
        Dim NDC As DataColumn
        ' Fixed columns are named after the SynDataRow.ColKeys enum members, so grid code can
        ' address them by the same names.
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_IDProdukt.ToString, Type.GetType("System.Int32"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_KodZbozi.ToString, Type.GetType("System.String"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_Nazev.ToString, Type.GetType("System.String"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString, Type.GetType("System.Double"))
        GT.Columns.Add(NDC)
        ' MJ_Min and MJ_Max get no explicit type, so they are String columns, unlike the Double
        ' quantity columns.
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Min.ToString)
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Max.ToString)
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString, Type.GetType("System.Double"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString, Type.GetType("System.Int32"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString, Type.GetType("System.Double"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString, Type.GetType("System.Double"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString, Type.GetType("System.Double"))
        GT.Columns.Add(NDC)
        NDC = New DataColumn(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString, Type.GetType("System.String"))
        GT.Columns.Add(NDC)

        'Dynamicke sloupce
        For i As Integer = 0 To Vyrobci.Pocet - 1
            ' pridany sloupce pro vyrobce
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.Skladem_.ToString)
            ' Each supplier adds six columns named by its ID followed by a DYN_Cols.ColKeys member
            ' name, e.g. ID 7 gives 7Skladem_, 7Min_, 7Max_, 7Cena_, 7TypCeny_ and 7Mena_; a
            ' repeated supplier ID would make Columns.Add throw on the duplicate name.
            GT.Columns.Add(NDC)
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.Min_.ToString)
            GT.Columns.Add(NDC)
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.Max_.ToString)
            GT.Columns.Add(NDC)
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.Cena_.ToString)
            GT.Columns.Add(NDC)
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.TypCeny_.ToString, Type.GetType("System.String"))
            GT.Columns.Add(NDC)
            NDC = New DataColumn(Vyrobci(i).ID & DYN_Cols.ColKeys.Mena_.ToString, Type.GetType("System.String"))
            GT.Columns.Add(NDC)

        Next

        For x As Integer = 0 To GT.Columns.Count - 1
            GT.Columns(x).AllowDBNull = True
        Next

        ' One DataRow per SynDataRow, in iData order; the result column shows only the chosen
        ' supplier's Zkratka, so <NA> and <--> appear as text.
        For I As Integer = 0 To iData.Pocet - 1
            ' generovaní radku dataRow
            Dim DR As DataRow
            DR = GT.NewRow
            DR(SynDataRow.ColKeys.iSt_IDProdukt.ToString) = iData.Item(I).St_IDProdukt
            DR(SynDataRow.ColKeys.iSt_KodZbozi.ToString) = iData.Item(I).St_KodZbozi
            DR(SynDataRow.ColKeys.iSt_Nazev.ToString) = iData.Item(I).St_Nazev
            DR(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString) = iData.Item(I).St_MJ_Skladem
            DR(SynDataRow.ColKeys.iSt_MJ_Min.ToString) = iData.Item(I).St_MJ_Min
            DR(SynDataRow.ColKeys.iSt_MJ_Max.ToString) = iData.Item(I).St_MJ_Max
            DR(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString) = iData.Item(I).St_MJ_Prodej
            DR(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString) = iData.Item(I).St_Pocet_Prodej
            DR(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString) = iData.Item(I).St_MJ_NaCeste
            DR(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString) = iData.Item(I).St_MJ_Poptavka_Presna
            DR(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString) = iData.Item(I).St_MJ_Poptavka_Orientacni
            DR(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString) = iData.Item(I).St_Result.Zkratka

            ' Dynamicke sloupce
            For x As Integer = 0 To Vyrobci.Pocet - 1
                ' Each row's item is read by supplier ID, so every ID in the Vyrobci argument must
                ' have an entry in the row; column names are rebuilt exactly as when the columns
                ' were added.
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.Skladem_.ToString) = iData.Item(I).Item(Vyrobci(x).ID).Skladem
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.Min_.ToString) = iData.Item(I).Item(Vyrobci(x).ID).Min
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.Max_.ToString) = iData.Item(I).Item(Vyrobci(x).ID).Max
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.Cena_.ToString) = iData.Item(I).Item(Vyrobci(x).ID).Cena
                ' TypCeny is stored as its enum name, and the currency as its trimmed
                ' abbreviation.
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.TypCeny_.ToString) = (iData.Item(I).Item(Vyrobci(x).ID).TypCeny).ToString
                DR(Vyrobci(x).ID & DYN_Cols.ColKeys.Mena_.ToString) = Trim(iData.Item(I).Item(Vyrobci(x).ID).Mena.Zkratka & "")
            Next

            GT.Rows.Add(DR)
        Next
        ' Tables.Add appends, so a second call adds another table rather than replacing this one.
        DS.Tables.Add(GT)
    End Sub

    ''' <summary>
    ''' Exposes DS, which holds a table only after GenereateDataset has run.
    ''' </summary>
    Public ReadOnly Property Dataset() As System.Data.DataSet
        Get
            Return DS
        End Get

    End Property


    Dim DS As New DataSet

#End Region

#Region "Save/Load from DB"

    ''' <summary>
    ''' Writes the header first to get its ID, stores that ID in iIDNavrh, then saves each row under
    ''' it. Progress is reported as index out of Pocet-1, so the last row reports completion.
    ''' Nothing here catches errors, so they propagate to the caller.
    ''' </summary>
    Public Sub SaveToDB(ByVal Name As String, ByVal Poznamka As String)
        Dim NewID As Integer = SaveNewOrder(Name, Poznamka)
        Me.iIDNavrh = NewID
        For index = 0 To Me.Data.Pocet - 1
            SaveItem(NewID, Me.Data.Item(index))
            MainForm.GetNew.RaiseProgress(Me.Data.Pocet - 1, index, "Ukládání návrhu do databáze")
        Next

    End Sub

    Private Function SaveNewOrder(ByVal Name As String, ByVal Poznamka As String) As Integer
        ' NewID is the key of an UPDATE, so Database.NewID must already have created the header
        ' row with that ID; the statement only fills it in.
        Dim NewID = Database.NewID("OBJEDNAVKY_Navrhy")

        ' Name goes through CorrectSQLString limited to 250 characters, and Poznamka goes in as a
        ' parameter with Nothing turned into an empty string. The supplier list is written as
        ' VyrobciToString text for LoadFromDB to split again.
        Dim cmd As New SqlClient.SqlCommand("Update OBJEDNAVKY_Navrhy" & " SET Datum=GetDate(), Nazev='" & Database.CorrectSQLString(Name, 250) & "', ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", " &
                                            "Poznamka=@Poznamka, " &
                                            "Vyrobci='" & VyrobciToString() & "', " &
                                            "Datum_OD=" & Database.cSQLDat(iDatumOd) & ", Datum_DO=" & Database.cSQLDat(iDatumDo) & " where ID=" & NewID, Database.Connection)
        cmd.Parameters.AddWithValue("@Poznamka", If(Poznamka, ""))
        cmd.ExecuteNonQuery()
        Dim RetVal As Integer = NewID

        Database.Close(cmd)
        Return RetVal
    End Function

    ''' <summary>
    ''' Serialises supplier IDs, each followed by #NEXT#; e.g. IDs 3 and 8 give 3#NEXT#8#NEXT#, and
    ''' VyrobciFromString relies on that trailing delimiter.
    ''' </summary>
    Private Function VyrobciToString() As String
        Dim RetVal As String = ""
        For i As Integer = 0 To iVyrobci.Pocet - 1
            RetVal &= iVyrobci.Item(i).ID & "#NEXT#"
        Next
        Return RetVal
    End Function

    Private Function SaveItem(ByVal IDNavrh As Integer, ByVal Radek As SynDataRow) As Integer
        Dim RetVal As Integer = -1
        ' Same pattern as SaveNewOrder: the row for NewID is filled by UPDATE. Free text is passed
        ' as parameters and numbers through cSQLnum, and the per-supplier data is stored only as
        ' the row's DYN_Cols_String in Data.
        Dim NewID = Database.NewID("OBJEDNAVKY_Navrhy_DATA")

        Dim SQL As String = "UPDATE  OBJEDNAVKY_Navrhy_DATA " &
            "SET  ID_Navrh=" & IDNavrh & ", " &
            "ID_Produkt=" & Radek.St_IDProdukt & ", " &
            "Kod_Zbozi=@Kod_Zbozi, " &
            "Nazev='" & Database.CorrectSQLString(Radek.St_Nazev, 250) & "', " &
            "MJ_Prodej=" & Database.cSQLnum(Radek.St_MJ_Prodej) & ", " &
            "Pocet_Prodej=" & Radek.St_Pocet_Prodej & ", " &
            "MJ_Skladem=" & Database.cSQLnum(Radek.St_MJ_Skladem) & ", " &
            "MJ_Min=" & Database.cSQLnum(Radek.St_MJ_Min) & ", " &
            "MJ_Max=" & Database.cSQLnum(Radek.St_MJ_Max) & ", " &
            "MJ_Poptavka_Orient=" & Database.cSQLnum(Radek.St_MJ_Poptavka_Orientacni) & ", " &
            "MJ_Poptavka_Presne=" & Database.cSQLnum(Radek.St_MJ_Poptavka_Presna) & ", " &
            "MJ_NaCeste=" & Database.cSQLnum(Radek.St_MJ_NaCeste) & ", " &
            "Result_ID=" & Radek.St_Result.ID & ", " &
            "Result_Zkratka=@Result_Zkratka, " &
            "Result_Nazev=@Result_Nazev, " &
            "Data=@Data " &
            "where ID=" & NewID

        Dim cmd As New SqlClient.SqlCommand(SQL, Database.Connection)
        cmd.Parameters.AddWithValue("@Kod_Zbozi", If(Radek.St_KodZbozi, ""))
        cmd.Parameters.AddWithValue("@Result_Zkratka", If(Radek.St_Result.Zkratka, ""))
        cmd.Parameters.AddWithValue("@Result_Nazev", If(Radek.St_Result.Nazev, ""))
        cmd.Parameters.AddWithValue("@Data", If(Radek.DYN_Cols_String, ""))
        cmd.ExecuteNonQuery()
        ' Returns the new row ID, which SaveToDB does not use.
        RetVal = NewID
        Database.Close(cmd)

        Return RetVal
    End Function

    Private Sub VyrobciFromString(ByVal Vyrobci As String)
        ' Splitting 3#NEXT#8#NEXT# gives 3, 8 and an empty element, hence the loop bound Length-2.
        ' An empty string splits into one element and adds nothing, and Val turns non-numeric text
        ' into 0.
        Dim s() = Split(Vyrobci, "#NEXT#")
        For i = 0 To s.Length - 2
            ' posledni polozka je prazdna
            iVyrobci.Add(Val(s(i)))
        Next
    End Sub

    Public Sub LoadFromDB(ByVal IDNavrh As Integer)
        Try '' Pokud se jedna o navrh vytvoreny z DB: ( vytvoreni navrhu objednavky)

            ' NaCteni vyrobcu
            iVyrobci = New Vyrobci
            ' The supplier list is restored before the rows because each SynDataRow is built with
            ' iVyrobci; with no header row, ExecuteScalar returns Nothing, which & "" turns into
            ' an empty list.
            Dim cmdVyrobci As New SqlCommand("SELECT Vyrobci from OBJEDNAVKY_Navrhy where ID=" & IDNavrh, Database.Connection)
            VyrobciFromString(Trim((cmdVyrobci.ExecuteScalar) & ""))
            Database.Close(cmdVyrobci)


            ' The query has no ORDER BY, so rows come back in whatever order the server returns
            ' them.
            Dim cmd As New SqlCommand("SELECT * from OBJEDNAVKY_Navrhy_DATA where ID_Navrh=" & IDNavrh, Database.Connection)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.HasRows Then 'nacteni dat
                Do While dr.Read    'nacteni dat
                    Dim NovaVeta As New SynDataRow(iVyrobci)
                    NovaVeta.St_IDProdukt = Val(dr("ID_Produkt") & "")
                    NovaVeta.St_KodZbozi = Trim(dr("Kod_Zbozi") & "")
                    NovaVeta.St_Nazev = Trim(dr("Nazev") & "")
                    NovaVeta.St_MJ_Min = Database.cSysnum(dr("MJ_Min") & "")
                    NovaVeta.St_MJ_Max = Database.cSysnum(dr("MJ_Max") & "")
                    NovaVeta.St_MJ_NaCeste = Database.cSysnum(dr("MJ_NaCeste") & "")
                    NovaVeta.St_MJ_Poptavka_Orientacni = Database.cSysnum(dr("MJ_Poptavka_Orient") & "")
                    NovaVeta.St_MJ_Poptavka_Presna = Database.cSysnum(dr("MJ_Poptavka_Presne") & "")
                    NovaVeta.St_MJ_Prodej = Database.cSysnum(dr("MJ_Prodej") & "")
                    NovaVeta.St_Pocet_Prodej = Val(dr("Pocet_Prodej") & "")
                    NovaVeta.St_MJ_Skladem = Database.cSysnum(dr("MJ_Skladem") & "")
                    ' The chosen supplier is restored from the stored Result columns rather than
                    ' recomputed; no price lookup runs in this method.
                    Dim st_result As New strVyrobci
                    st_result.ID = Val(dr("Result_ID") & "")
                    st_result.Zkratka = Trim(dr("Result_Zkratka") & "")
                    st_result.Nazev = Trim(dr("Result_Nazev") & "")
                    NovaVeta.St_Result = st_result
                    ' Per-supplier values are restored only from this stored string; nothing here
                    ' queries prices or stock cards again.
                    NovaVeta.DYN_Cols_String = Trim(dr("Data") & "")

                    ' Rows are appended to Data, so calling LoadFromDB on a proposal that already
                    ' has rows adds to them.
                    Me.Data.Add(NovaVeta)
                Loop
            End If
            Database.Close(dr, cmd)

            ' Vytvoreni datasetu
            GenereateDataset(iVyrobci)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' This call is outside the Try, so progress is ended even when loading failed.
        MainForm.GetNew.RaiseProgress()

    End Sub


#End Region

End Class
End Namespace
