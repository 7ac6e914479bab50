' Stand-in for the MotoProfil web service (WSMotoKlientSoap, http://moto-profil.pl/; the supplier
' GeParts runs the same service) on 127.0.0.1: a SOAP 1.1 server answering the invoice calls of 059's
' WSMotoKlientSoapClient from its own store, a folder (IXLEZA_MOTOPROFIL_DATA):
'   ucty.txt          its customers, one a line: fiks;nr_kontrahenta_motonet
'   faktury\N.txt     the invoice numbered N: first line date (yyyy-MM-dd)|total, then one line an
'                     item: prefix|index|motonet number|quantity|price|name
'   dodaci\N.txt      the delivery note (LZ) N: first line date|number, then one line an item:
'                     prefix|index|-|price|-|quantity (a price "*" is a line not billed)
'   korekty\N.txt     the credit note (FKZ) N: first line date|number|total, then one line an item:
'                     prefix|index|quantity|price
' ZwrocNumeryFaktur (fiks, customer, date): "N|total" for each invoice of that day;
' ZwrocPozycjeFaktury (fiks, customer, N): the invoice's item lines; ZwrocNumeryLZ: "N|number" for
' each delivery note of the day, ZwrocPozycjeLZ its item lines; ZwrocNumeryFKZ:
' "N|number|date|customer|total" for each credit note of the day, ZwrocPozycjeFKZ its item lines.
' A wrong fiks or customer gets a SOAP fault. The address is the supplier's service setting (webServiceAdress) on this machine.
' Start: mono MotoprofilWS.exe [port] [folder] (8094); or Server.Start(port, folder) in the same process.
Imports System.Net

Public Class Server
    Private Shared ReadOnly Ns As XNamespace = "http://moto-profil.pl/"
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared iListener As HttpListener
    Private Shared iSlozka As String

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8094)
        Start(port, If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXLEZA_MOTOPROFIL_DATA"), "MotoprofilWS")))
        Console.WriteLine("MotoProfil stand-in on http://127.0.0.1:" & port & "/")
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
            Dim odpoved As XElement
            Dim status As Integer = 200
            Try
                Dim pozadavek As XElement
                Using r As New IO.StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                    pozadavek = XElement.Parse(r.ReadToEnd).Element(Soap + "Body").Elements.First
                End Using
                odpoved = New XElement(Ns + (pozadavek.Name.LocalName & "Response"),
                                       New XElement(Ns + (pozadavek.Name.LocalName & "Result"), Answer(pozadavek).Select(Function(s) New XElement(Ns + "string", s))))
            Catch ex As Exception
                status = 500
                odpoved = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
            End Try
            Dim b = Text.Encoding.UTF8.GetBytes(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", odpoved)).ToString(SaveOptions.DisableFormatting))
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.KeepAlive = False
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Shared Function Answer(ByVal Pozadavek As XElement) As IEnumerable(Of String)
        Dim p = Function(n As String) CStr(Pozadavek.Element(Ns + n))
        Dim ucty = IO.Path.Combine(iSlozka, "ucty.txt")
        If Not IO.File.Exists(ucty) OrElse Not IO.File.ReadAllLines(ucty).Contains(p("fiks") & ";" & p("nr_kontrahenta_motonet")) Then Throw New UnauthorizedAccessException("Neplatné přihlášení.")
        Dim Druh = Pozadavek.Name.LocalName
        Dim slozka = IO.Path.Combine(iSlozka, If(Druh.EndsWith("LZ"), "dodaci", If(Druh.EndsWith("FKZ"), "korekty", "faktury")))
        Dim soubory = If(IO.Directory.Exists(slozka), IO.Directory.GetFiles(slozka, "*.txt").OrderBy(Function(x) x).ToArray, New String() {})
        Select Case Druh
            Case "ZwrocNumeryFaktur", "ZwrocNumeryLZ", "ZwrocNumeryFKZ"
                Dim den = CDate(p("data")).ToString("yyyy-MM-dd")
                Return From f In soubory Let h = IO.File.ReadLines(f).First.Split("|"c) Where h(0) = den
                       Select IO.Path.GetFileNameWithoutExtension(f) & "|" & If(Druh = "ZwrocNumeryFKZ", String.Join("|", h(1), h(0), p("nr_kontrahenta_motonet"), h(2)), h(1))
            Case "ZwrocPozycjeFaktury", "ZwrocPozycjeLZ", "ZwrocPozycjeFKZ"
                Dim f = IO.Path.Combine(slozka, IO.Path.GetFileName(If(p("numer_ksiegowy"), p("id_dokumentu"))) & ".txt")
                Return If(IO.File.Exists(f), IO.File.ReadAllLines(f).Skip(1).Where(Function(s) s.Length > 0), Enumerable.Empty(Of String))
        End Select
        Throw New NotSupportedException(Pozadavek.Name.LocalName)
    End Function
End Class
