' Stand-in for the supplier Polcar's order web service (the server side) on 127.0.0.1: it answers the
' calls of SalesOrdersService from its own store, a folder (IXLEZA_POLCAR_DATA):
'   ucty.txt          its customers, one a line: login;heslo;distributor code;customer number
'   wz\*.xml          shipping notes (ShippingNote), one a file: wz\<customer number>_<anything>.xml
'   sklad.txt         its stock: part number;quantity
'   objednavky\*.xml  the orders it took (written here; the stock is lowered by them)
' Start: mono PolcarWS.exe [port] [folder] (8092); or Server.Start(port, folder) in the same process.
Imports System.Net
Imports System.Xml.Serialization
Imports Core.wsPolcarEcarOrderService

Namespace PolcarWS
Public Class Server
    Private Shared iListener As HttpListener
    Private Shared iSlozka As String
    Private Shared ReadOnly iZamek As New Object

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8092)
        Start(port, If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXLEZA_POLCAR_DATA"), "PolcarWS")))
        Console.WriteLine("Polcar stand-in on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Shared Sub Start(ByVal Port As Integer, ByVal Slozka As String)
        iSlozka = Slozka
        If iListener IsNot Nothing Then Return
        iListener = New HttpListener
        iListener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        iListener.Start()
        Dim t As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Shared Sub Listen()
        Dim l = iListener
        While l IsNot Nothing AndAlso l.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = l.GetContext()
            Catch
                Return
            End Try
            Try
                Dim odpoved As Object
                SyncLock iZamek
                    odpoved = Answer(ctx.Request)
                End SyncLock
                Dim sw As New IO.StringWriter
                Call New XmlSerializer(odpoved.GetType).Serialize(sw, odpoved)
                Write(ctx, 200, sw.ToString)
            Catch ex As Exception
                Write(ctx, 500, ex.Message)
            End Try
        End While
    End Sub

    Private Shared Sub Write(ByVal ctx As HttpListenerContext, ByVal Status As Integer, ByVal Obsah As String)
        Dim b = Text.Encoding.UTF8.GetBytes(Obsah)
        ctx.Response.StatusCode = Status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = b.Length
        ctx.Response.KeepAlive = False
        ctx.Response.OutputStream.Write(b, 0, b.Length)
        ctx.Response.Close()
    End Sub

    Private Shared Function Radky(ByVal Soubor As String) As List(Of String())
        Dim p = IO.Path.Combine(iSlozka, Soubor)
        If Not IO.File.Exists(p) Then Return New List(Of String())
        Return IO.File.ReadAllLines(p).Where(Function(s) s.Trim.Length > 0).Select(Function(s) s.Split(";"c)).ToList
    End Function

    Private Shared Function Answer(ByVal Req As HttpListenerRequest) As Object
        Dim q = Req.QueryString
        Dim ucet = Radky("ucty.txt").FirstOrDefault(Function(u) u(0) = q("login") AndAlso u.Length > 3 AndAlso u(1) = q("heslo"))
        Select Case Req.Url.AbsolutePath.Trim("/"c)
            Case "GetCustomersShippingNotes"
                If ucet Is Nothing OrElse ucet(2) <> q("distributor") OrElse ucet(3) <> q("customer") Then Return New ShippingNoteResponse With {.ErrorCode = 24}
                Dim od = Date.Parse(q("od"), Globalization.CultureInfo.InvariantCulture)
                Dim [do] = Date.Parse(q("do"), Globalization.CultureInfo.InvariantCulture)
                If ([do] - od).TotalDays > 7 Then Return New ShippingNoteResponse With {.ErrorCode = 191}
                Dim l As New List(Of ShippingNote)
                Dim d = IO.Path.Combine(iSlozka, "wz")
                If IO.Directory.Exists(d) Then
                    Dim ser As New XmlSerializer(GetType(ShippingNote))
                    For Each f In IO.Directory.GetFiles(d, ucet(3) & "_*.xml").OrderBy(Function(x) x)
                        Using r = IO.File.OpenRead(f)
                            Dim n = CType(ser.Deserialize(r), ShippingNote)
                            If Not n.ReleaseDate.HasValue OrElse (n.ReleaseDate.Value.Date >= od AndAlso n.ReleaseDate.Value.Date <= [do]) Then l.Add(n)
                        End Using
                    Next
                End If
                Return New ShippingNoteResponse With {.ShippingNotes = l.ToArray}
            Case "PlaceOrder"
                Dim o As SalesOrder
                Using r As New IO.StreamReader(Req.InputStream, Text.Encoding.UTF8)
                    o = CType(New XmlSerializer(GetType(SalesOrder)).Deserialize(r), SalesOrder)
                End Using
                If ucet Is Nothing OrElse ucet(2) <> o.DistributorCode OrElse ucet(3) <> o.CustomerNumber Then Return New SalesOrderResponse With {.ErrorInformation = "Neplatné přihlašovací údaje."}
                ' Kazdy radek dostane, co sklad ma (nejvyse objednane mnozstvi); co sklad nezna, v odpovedi chybi.
                Dim sklad = Radky("sklad.txt")
                Dim potvrzene As New List(Of SalesOrderItemResponse)
                For Each i In o.OrderedItems
                    Dim s = sklad.FirstOrDefault(Function(x) x(0) = i.PolcarPartNumber)
                    If s Is Nothing Then Continue For
                    Dim q2 As Integer = CInt(Math.Min(Val(s(1)), i.QuantityOrdered))
                    s(1) = CStr(Val(s(1)) - q2)
                    potvrzene.Add(New SalesOrderItemResponse With {.PolcarPartNumber = i.PolcarPartNumber, .QuantityOrdered = q2})
                Next
                IO.File.WriteAllLines(IO.Path.Combine(iSlozka, "sklad.txt"), sklad.Select(Function(x) String.Join(";", x)))
                Dim d = IO.Path.Combine(iSlozka, "objednavky")
                IO.Directory.CreateDirectory(d)
                Using w = IO.File.Create(IO.Path.Combine(d, Guid.NewGuid.ToString & ".xml"))
                    Call New XmlSerializer(GetType(SalesOrder)).Serialize(w, o)
                End Using
                Return New SalesOrderResponse With {.ErrorInformation = "OK", .OrderedItemsResponse = potvrzene.ToArray}
        End Select
        Throw New NotSupportedException(Req.Url.AbsolutePath)
    End Function
End Class
End Namespace
