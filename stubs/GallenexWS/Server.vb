' Stand-in for the supplier GALLENEX's EDI web service (the server side) on 127.0.0.1: it answers the
' calls of IxlezaDataEDI from its own store, a folder (IXLEZA_GALLENEX_DATA):
'   ucty.txt            its customers, one a line: login;heslo;name
'   dodaci\*.xml        delivery notes (doklad), faktury\*.xml and dobropisy\*.xml (doklad2), one a file
'   sklad.txt           its warehouses' stock: wareId;article;quantity
'   objednavky\*.xml    the orders it took (written here; the stock is lowered by them)
' Start: mono GallenexWS.exe [port] [folder] (8091); or Server.Start(port, folder) in the same process.
Imports System.Net
Imports System.Xml.Serialization
Imports Core.wsGallenex2

Namespace GallenexWS
Public Class Server
    Private Shared iListener As HttpListener
    Private Shared iSlozka As String
    Private Shared ReadOnly iZamek As New Object

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8091)
        Start(port, If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXLEZA_GALLENEX_DATA"), "GallenexWS")))
        Console.WriteLine("GALLENEX stand-in on http://127.0.0.1:" & port & "/")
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

    Private Shared Function Doklady(Of T)(ByVal Druh As String, ByVal Datum As Date, ByVal DatumDokladu As Func(Of T, Date)) As T()
        Dim d = IO.Path.Combine(iSlozka, Druh)
        If Not IO.Directory.Exists(d) Then Return New T() {}
        Dim ser As New XmlSerializer(GetType(T))
        Dim l As New List(Of T)
        For Each f In IO.Directory.GetFiles(d, "*.xml").OrderBy(Function(x) x)
            Using r = IO.File.OpenRead(f)
                Dim x = CType(ser.Deserialize(r), T)
                If DatumDokladu(x).Date = Datum.Date Then l.Add(x)
            End Using
        Next
        Return l.ToArray
    End Function

    Private Shared Function Answer(ByVal Req As HttpListenerRequest) As Object
        Dim q = Req.QueryString
        Dim ucet = Radky("ucty.txt").FirstOrDefault(Function(u) u(0) = q("login") AndAlso u.Length > 1 AndAlso u(1) = q("heslo"))
        Dim operace As String = Req.Url.AbsolutePath.Trim("/"c)
        If operace = "HelloWorld" Then Return If(ucet Is Nothing, "", If(ucet.Length > 2, ucet(2), ucet(0)))
        If ucet Is Nothing Then Throw New UnauthorizedAccessException("Neplatné přihlášení.")
        Dim datum As Date = If(q("datum") Is Nothing, Date.MinValue, Date.ParseExact(q("datum"), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        Select Case operace
            Case "GetDodaciListy" : Return Doklady(Of doklad)("dodaci", datum, Function(x) x.datum)
            Case "GetFaktury" : Return Doklady(Of doklad2)("faktury", datum, Function(x) x.datum)
            Case "GetDobropisy" : Return Doklady(Of doklad2)("dobropisy", datum, Function(x) x.datum)
            Case "SendOrderItemsByStock" : Return Objednat(Req)
        End Select
        Throw New NotSupportedException(operace)
    End Function

    ''' <summary>Prijme objednavku, kdyz sklad dodavatele ma kazdy radek v pozadovanem mnozstvi; jinak ji odmitne celou.</summary>
    Private Shared Function Objednat(ByVal Req As HttpListenerRequest) As String
        Dim objednane As orderDef2()
        Using r As New IO.StreamReader(Req.InputStream, Text.Encoding.UTF8)
            objednane = CType(New XmlSerializer(GetType(orderDef2())).Deserialize(r), orderDef2())
        End Using
        Dim sklad = Radky("sklad.txt")
        For Each o In objednane
            Dim s = sklad.FirstOrDefault(Function(x) CInt(x(0)) = o.wareId AndAlso x(1) = o.article)
            If s Is Nothing Then Return "STOCK:ERR " & o.article & " není na skladě " & o.wareId
            If Val(s(2)) < o.quantity Then Return "STOCK:ERR " & o.article & " jen " & s(2)
            s(2) = CStr(Val(s(2)) - o.quantity)
        Next
        IO.File.WriteAllLines(IO.Path.Combine(iSlozka, "sklad.txt"), sklad.Select(Function(x) String.Join(";", x)))
        Dim d = IO.Path.Combine(iSlozka, "objednavky")
        IO.Directory.CreateDirectory(d)
        Using w = IO.File.Create(IO.Path.Combine(d, Guid.NewGuid.ToString & ".xml"))
            Call New XmlSerializer(GetType(orderDef2())).Serialize(w, objednane)
        End Using
        Return "STOCK:OK ORDER:ok " & Req.QueryString("poznamka")
    End Function
End Class
End Namespace
