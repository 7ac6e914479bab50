' Groups the open customer-order items loaded by LoadOrderData into OrderFinisher buckets, one per
' customer, recipient and release-suspension flag. Each bucket holds OrderFinisherItem entries
' keyed by item ID. LoadAutoFinisherData reloads iOrderData, pairs each row with per-item details
' from LoadItemInfo, and then replaces iFinisher as a whole, raising events before and after
' loading and before and after evaluating. OrderFinisherItem is also built from rows of the
' order-fulfilment list through its long constructor, which reads the catalogue code and brand.
' IsChanged re-reads the quantities from the database to detect edits made by someone else since
' loading.
Imports System.Data.SqlClient
Namespace NETCore.Objednavky
''' <summary>
''' Uvolnovani objednavek odberatelu: otevrene polozky (OrderData) seskupene po odberateli,
''' prijemci a pozastaveni expedice (OBJEDNAVKY.LockRelease) do Finisher; panel autorizace
''' uvolneni (020 dpReleaseAutorization) z nich bere pozastavene.
''' </summary>
Partial Public Class AutoFinisher

    Public Event BeforeOrderDataLoaded()
    Public Event BeforeOrderEvaluate()
    Public Event AfterOrderEvaluate()

    ''' <summary>
    ''' Replaced as a whole by LoadAutoFinisherData rather than cleared, so a caller still holding
    ''' the previous dictionary keeps the previous grouping.
    ''' </summary>
    Private iFinisher As New Dictionary(Of String, OrderFinisher)

    ''' <summary>Klic: odberatel|prijemce|pozastaveno; nacte LoadAutoFinisherData.</summary>
    Public ReadOnly Property Finisher As Dictionary(Of String, OrderFinisher)
        Get
            Return iFinisher
        End Get
    End Property

    ''' <summary>
    ''' Nacte otevrene polozky objednavek strediska (OrderData) a seskupi je do Finisher.
    ''' </summary>
    Public Sub LoadAutoFinisherData()
        RaiseEvent BeforeOrderDataLoaded()
        ' Always reloads, so the grouping reflects the database at this call, not at construction.
        iOrderData = LoadOrderData()
        RaiseEvent AfterOrderDataLoaded()
        RaiseEvent BeforeOrderEvaluate()
        ' Info covers every customer-order item of the branch, including items with nothing left
        ' to deliver; only the rows matching an iOrderData row are used.
        Dim Info As DataTable = LoadItemInfo()
        Dim Nove As New Dictionary(Of String, OrderFinisher)
        For Each rw As DataRow In iOrderData.Rows
            ' The filter is built as a string; CInt makes sure a plain number goes into it. An
            ' item missing from Info, for example one added between the two queries, is skipped.
            Dim Radek() As DataRow = Info.Select("ID_Polozka=" & CInt(rw("ID_Polozka")))
            If Radek.Length = 0 Then Continue For
            Dim ri As DataRow = Radek(0)
            ' LoadItemInfo turns a null LockRelease into 0, so only an explicit 1 marks the order
            ' as suspended.
            Dim Pozastaveno As Boolean = Val(ri("LockRelease") & "") = 1
            ' Example: customer 42 with a null recipient, not suspended, gives the key
            ' "42|0|False", because Val of an empty string is 0. The same customer and recipient
            ' can therefore form two groups, one suspended and one not.
            Dim Klic As String = Val(ri("ID_Kontakt") & "") & "|" & Val(rw("ID_Prijemce") & "") & "|" & Pozastaveno
            If Not Nove.ContainsKey(Klic) Then
                ' The first row for a key sets the group's header fields; later rows with the same
                ' key only add items.
                Nove(Klic) = New OrderFinisher With {.IDPartner = CInt(Val(ri("ID_Kontakt") & "")), .IDPrijemce = CInt(Val(rw("ID_Prijemce") & "")),
                                                     .IDStredisko = Me.IDStredisko, .Odberatel = rw("Odberatel") & "", .ReleaseSuspended = Pozastaveno}
            End If
            ' AvailQty is NULL when nothing can be prepared, and that becomes QtyAvailable 0.
            Dim I As New OrderFinisherItem With {
                .ID = CInt(rw("ID_Polozka")), .IDOrder = CInt(rw("ID")), .IDProdukt = CInt(rw("ID_Produkt")),
                .IDSkupina = CInt(Val(rw("ID_Skupina") & "")), .Cislo = rw("Kod_Zbozi") & "", .BrandName = rw("Vyrobce") & "",
                .Name = ri("Nazev") & "", .OrderNumber = ri("Cislo_objednavky") & "", .UnitPrice = CDbl(rw("CenaMJ")),
                .QtyRemain = CDbl(rw("ZbyvaDodat")), .QtyReleased = CDbl(rw("ReleasedQty")),
                .QtyAvailable = If(IsDBNull(rw("AvailQty")), 0, CDbl(rw("AvailQty"))),
                .EnforceSuspendedRelease = Val(ri("ForceRelease") & "") = 1}
            ' When the order has no date, OrderDate keeps the default Date value.
            If Not IsDBNull(ri("Datum")) Then I.OrderDate = CDate(ri("Datum"))
            ' SortedList.Add throws if the same item ID appears twice in OrderData, which stops
            ' the load before iFinisher is replaced.
            Nove(Klic).Items.Add(I.ID, I)
        Next
        ' The new grouping is swapped in only after every row has been processed.
        iFinisher = Nove
        RaiseEvent AfterOrderEvaluate()
    End Sub

    ''' <summary>
    ''' Reads only customer orders (ID_Typ 1) of IDStredisko and does not filter on the remaining
    ''' quantity.
    ''' </summary>
    Private Function LoadItemInfo() As DataTable
        Dim dt As New DataTable
        ' Nazev is the name of the product's parent group, not of the product itself, and is empty
        ' when there is no group or no name.
        Dim da As New SqlDataAdapter("SELECT Polozky.ID as ID_Polozka, Objednavky.ID_Kontakt, Objednavky.Datum, Objednavky.Cislo_objednavky, " &
                                     "isnull(Objednavky.LockRelease,0) as LockRelease, isnull(Polozky.ForceRelease,0) as ForceRelease, isnull(Nazvy.Nazev,'') as Nazev " &
                                     "FROM OBJEDNAVKY Objednavky JOIN OBJEDNAVKY_Polozky Polozky ON Polozky.ID_Objednavka = Objednavky.ID " &
                                     "JOIN SKLAD_Produkty Produkty ON Produkty.ID = Polozky.ID_Produkt " &
                                     "LEFT JOIN SKLAD_Produkty Skupiny ON Skupiny.ID = Produkty.ID_Parent " &
                                     "LEFT JOIN SKLAD_CIS_Nazvy Nazvy ON Nazvy.ID = Skupiny.ID_Nazev " &
                                     "WHERE Objednavky.ID_Typ = 1 AND Objednavky.ID_Stredisko = @IDStredisko", Database.Connection)
        Try
            da.SelectCommand.Parameters.AddWithValue("@IDStredisko", IDStredisko)
            da.Fill(dt)
        Finally
            ' The adapter is closed even when Fill throws.
            Database.Close(da)
        End Try
        Return dt
    End Function

    ''' <summary>Otevrene polozky jednoho odberatele a prijemce (Items podle ID polozky).</summary>
    Public Class OrderFinisher
        ''' <summary>
        ''' -1 marks an ID that has not been set; LoadAutoFinisherData always sets all three.
        ''' </summary>
        Public Property IDPartner As Integer = -1
        Public Property IDPrijemce As Integer = -1
        Public Property IDStredisko As Integer = -1
        Public Property Odberatel As String = ""
        ''' <summary>Objednavky maji pozastavenou expedici (uvolnit jen rucne).</summary>
        Public Property ReleaseSuspended As Boolean = False
        Public Property Items As New SortedList(Of Integer, OrderFinisherItem)
    End Class

    ''' <summary>
    ''' Otevrena polozka objednavky: QtyRemain zbyva dodat, QtyReleased uz uvolneno na sklad,
    ''' QtyAvailable uvolnene plus volna zasoba, kterou polozka dostane.
    ''' </summary>
    Public Class OrderFinisherItem
        Public Property ID As Integer
        Public Property IDOrder As Integer
        Public Property IDProdukt As Integer
        Public Property IDSkupina As Integer
        Public Property Cislo As String = ""
        Public Property BrandName As String = ""
        Public Property Name As String = ""
        Public Property OrderNumber As String = ""
        Public Property OrderDate As Date
        Public Property UnitPrice As Double
        Public Property QtyRemain As Double
        Public Property QtyReleased As Double
        Public Property QtyAvailable As Double
        ''' <summary>Polozka se uvolni i z pozastavene objednavky (OBJEDNAVKY_Polozky.ForceRelease).</summary>
        Public Property EnforceSuspendedRelease As Boolean

        ''' <summary>Cena zbyvajiciho mnozstvi.</summary>
        Public ReadOnly Property PriceTotal As Double
            Get
                ' Example: unit price 12.5 and 4 left to deliver give 50.
                Return UnitPrice * QtyRemain
            End Get
        End Property

        ' Realizace objednavek (053 FrmVydejObjednavek.Toolbar, FrmVydejObjednavekInfo).
        Public Property QtyOrdered As Double
        ''' <summary>Skladem primo tento produkt (bez zamenitelnych produktu skupiny).</summary>
        Public Property QtyAvailableDirect As Double
        Public Property QtyCancelled As Double
        Public Property QtyDelivered As Double
        Public Property QtyReleasedCurrent As Double
        Public Property QtyReleasedCurrentCommited As Double
        ''' <summary>Poznamka objednavky.</summary>
        Public Property OrderDesc As String = ""
        Public Property AvailState As Integer
        Public Property ReleaseState As OrderReleaseStates = OrderReleaseStates.ITEM_NOT_STARTED
        Public Property ItemPrepareState As OrderPreparingStates = OrderPreparingStates.ITEM_NOT_STARTED
        Public Property IDOdeslaniZpusob As Integer
        Public Property PriceRemain As Double
        ''' <summary>Polozka je objednana u dodavatele.</summary>
        Public Property OrderedFromSupplier As Boolean
        Public Property ItemType As Doklady.Vydane.Enums.TypPolozky = Doklady.Vydane.Enums.TypPolozky.Zbozi
        Public Property IsWaiting As Boolean
        Public Property HasDocumentAlready As Boolean
        ''' <summary>Prodejni cena za jednotku pred slevou.</summary>
        Public Property EndUnitPrice As Double
        ''' <summary>Sazba DPH v procentech.</summary>
        Public Property VAT As Double

        ''' <summary>
        ''' Used by the object initializer in LoadAutoFinisherData.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Polozka ze seznamu realizace (radek FrmVydejObjednavek); kod a znacku produktu
        ''' nacte z katalogu.
        ''' </summary>
        Public Sub New(ByVal ID As Object, ByVal IDOrder As Object, ByVal IDProdukt As Object, ByVal QtyOrdered As Object, ByVal QtyRemain As Object, ByVal QtyAvailable As Object,
                       ByVal QtyAvailableDirect As Object, ByVal QtyCancelled As Object, ByVal QtyDelivered As Object, ByVal OrderNumber As String, ByVal OrderDesc As String,
                       ByVal AvailState As Object, ByVal ReleaseState As OrderReleaseStates, ByVal IDOdeslaniZpusob As Integer, ByVal PriceRemain As Object,
                       ByVal QtyReleasedCurrent As Object, ByVal QtyReleasedCurrentCommited As Object, ByVal QtyReleased As Object, ByVal OrderDate As Object,
                       ByVal OrderedFromSupplier As Object, ByVal ItemType As Object, ByVal IsWaiting As Object, ByVal HasDocumentAlready As Object)
            ' The arguments come as Objects from a list row; CInt throws on DBNull for these three
            ' IDs, while the other values go through Val or cSysnum on their text.
            Me.ID = CInt(ID) : Me.IDOrder = CInt(IDOrder) : Me.IDProdukt = CInt(IDProdukt)
            ' Appending "" turns DBNull into an empty string before Database.cSysnum parses it.
            Me.QtyOrdered = Database.cSysnum(QtyOrdered & "") : Me.QtyRemain = Database.cSysnum(QtyRemain & "") : Me.QtyAvailable = Database.cSysnum(QtyAvailable & "")
            Me.QtyAvailableDirect = Database.cSysnum(QtyAvailableDirect & "") : Me.QtyCancelled = Database.cSysnum(QtyCancelled & "") : Me.QtyDelivered = Database.cSysnum(QtyDelivered & "")
            Me.OrderNumber = OrderNumber : Me.OrderDesc = OrderDesc : Me.AvailState = CInt(Val(AvailState & "")) : Me.ReleaseState = ReleaseState
            Me.IDOdeslaniZpusob = IDOdeslaniZpusob : Me.PriceRemain = Database.cSysnum(PriceRemain & "")
            Me.QtyReleasedCurrent = Database.cSysnum(QtyReleasedCurrent & "") : Me.QtyReleasedCurrentCommited = Database.cSysnum(QtyReleasedCurrentCommited & "") : Me.QtyReleased = Database.cSysnum(QtyReleased & "")
            ' OrderDate keeps its default value when the argument is not a date.
            If IsDate(OrderDate) Then Me.OrderDate = CDate(OrderDate)
            ' Any non-zero number makes the flag True; null or empty text gives 0 and so False.
            Me.OrderedFromSupplier = Val(OrderedFromSupplier & "") <> 0
            Me.ItemType = CType(CInt(Val(ItemType & "")), Doklady.Vydane.Enums.TypPolozky)
            Me.IsWaiting = Val(IsWaiting & "") <> 0 : Me.HasDocumentAlready = Val(HasDocumentAlready & "") <> 0
            ' Runs one query for each item built this way; Cislo and BrandName stay "" when the
            ' product is not found.
            Dim cm As New SqlCommand("SELECT isnull(P.Kod_Zbozi,''), isnull(D.JeDodavatel_Zkratka,'') FROM SKLAD_Produkty P LEFT JOIN SYSTEM_Kontakty D ON D.ID = P.ID_Dodavatel WHERE P.ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", Me.IDProdukt)
                Using r As SqlDataReader = cm.ExecuteReader
                    ' The single-line If sets both values only when a row was read.
                    If r.Read Then Me.Cislo = Trim(r(0) & "") : Me.BrandName = Trim(r(1) & "")
                End Using
            Finally
                Database.Close(cm)
            End Try
        End Sub

        ''' <summary>
        ''' Polozku mezitim zmenil nekdo jiny: v databazi ma jine objednane, dodane nebo zrusene mnozstvi,
        ''' nez s jakym byla nactena, nebo uz neni.
        ''' </summary>
        Public ReadOnly Property IsChanged As Boolean
            Get
                ' Compares the database against the quantities stored at construction.
                Dim cm As New SqlCommand("SELECT isnull(Mnozstvi,0), isnull(Mnozstvi_Dodano,0), isnull(Mnozstvi_Zruseno,0) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", Database.Connection)
                Try
                    cm.Parameters.AddWithValue("@ID", ID)
                    Using r As SqlDataReader = cm.ExecuteReader
                        ' A row that no longer exists counts as changed.
                        If Not r.Read Then Return True
                        ' Uses a tolerance of 0.0001: if 5 was loaded, 5.00005 in the database is
                        ' unchanged and 5.001 is changed. The check only makes sense for items
                        ' from the long constructor, which sets QtyOrdered, QtyDelivered and
                        ' QtyCancelled.
                        Return Math.Abs(CDbl(r(0)) - QtyOrdered) > 0.0001 OrElse Math.Abs(CDbl(r(1)) - QtyDelivered) > 0.0001 OrElse Math.Abs(CDbl(r(2)) - QtyCancelled) > 0.0001
                    End Using
                Finally
                    Database.Close(cm)
                End Try
            End Get
        End Property

        ''' <summary>Polozka byla v realizaci vydana (True prevede ItemPrepareState na ITEM_FINISHED).</summary>
        Public Property IsFinished As Boolean
            Get
                Return ItemPrepareState = OrderPreparingStates.ITEM_FINISHED
            End Get
            Set(ByVal value As Boolean)
                ' Setting False gives ITEM_NOT_STARTED, whatever prepare state the item had
                ' before.
                ItemPrepareState = If(value, OrderPreparingStates.ITEM_FINISHED, OrderPreparingStates.ITEM_NOT_STARTED)
            End Set
        End Property
    End Class
End Class
End Namespace
