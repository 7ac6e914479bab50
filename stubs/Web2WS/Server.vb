' Stand-in for the program's own Web2WS exchange service (web2ws.svc, SOAP 1.1 as WCF's basicHttpBinding
' sends it, contract IWeb2WS in the namespace http://tempuri.org/, the data contract serializer) as far
' as 023 calls it: EDIFullTransfer, the supplier order sends (frmOdeslatObjednavky,
' PCL.EDIOrderSend/EDIOrderSend2) and the EDI imports (ImportEDI, EDIAutomater). It runs a supplier's side on 127.0.0.1 from its own store, a
' folder (IXLEZA_WEB2WS_DATA):
'   ucty.txt                    its customers, one a line: login;password[;currency]
'   sklad.txt                   its stock, one a line: code;brand;quantity;price;name
'   typy.txt                    the order types it takes (names of DruhObjednavky), one a line
'   objednavky\LOGIN\N.xml      orders taken (the request with the committed lines); N.dodano once delivered
'   dodaci\LOGIN\N.xml          delivery notes made from orders (DeliveryNote)
'   faktury\LOGIN\*.xml         the customer's invoices (Invoice)
' An order takes what stock there is of each line (its code, with the brand unless the search
' without brand is asked for, spaces left out on request) and lowers the stock; its delivery note
' bills the taken lines at the stock price. The client's address is the supplier's WEB2_URL
' (SYSTEM_Kontakty) with /web2ws.svc; the binding comes from the endpoint "Web2WS.IWeb2WS" of the
' program's configuration.
' Start: mono Web2WS.exe [port] [folder] (8095); or Server.Start(port, folder) in the same process.
Imports System.Net
Imports System.Runtime.Serialization
Imports System.Xml

Public Class Server
    Private Const Ns As String = "http://tempuri.org/"
    Private Const Soap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared iListener As HttpListener
    Private Shared ReadOnly Sluzba As New Service
    Friend Shared Slozka As String
    Friend Shared ReadOnly Zamek As New Object

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8095)
        Start(port, If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXLEZA_WEB2WS_DATA"), "Web2WS")))
        Console.WriteLine("Web2WS stand-in on http://127.0.0.1:" & port & "/web2ws.svc")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Serves the store folder on the port (once a process; a later call only changes the folder).</summary>
    Public Shared Sub Start(ByVal Port As Integer, ByVal Folder As String)
        Slozka = Folder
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
            Dim status As Integer = 200
            Dim b As Byte()
            Try
                b = Answer(ctx.Request.InputStream)
            Catch ex As Exception
                status = 500
                If TypeOf ex Is Reflection.TargetInvocationException Then ex = ex.InnerException
                b = Text.Encoding.UTF8.GetBytes("<s:Envelope xmlns:s=""" & Soap & """><s:Body><s:Fault><faultcode>s:Server</faultcode><faultstring>" &
                                                System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></s:Fault></s:Body></s:Envelope>")
            End Try
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.KeepAlive = False
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        End While
    End Sub

    ''' <summary>Calls the operation the request's body names with its parameters (by name) and writes its result as the reply.</summary>
    Private Shared Function Answer(Request As IO.Stream) As Byte()
        Dim d As New XmlDocument
        d.Load(Request)
        Dim Op = d.DocumentElement.GetElementsByTagName("Body", Soap)(0).ChildNodes.OfType(Of XmlElement).First
        Dim m = GetType(IWeb2WS).GetMethod(Op.LocalName)
        If m Is Nothing Then Throw New NotSupportedException(Op.LocalName)
        Dim Args = m.GetParameters.Select(Function(p)
                                              Dim e = Op.ChildNodes.OfType(Of XmlElement).FirstOrDefault(Function(x) x.LocalName = p.Name)
                                              If e Is Nothing Then Return If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing)
                                              Return New DataContractSerializer(p.ParameterType, p.Name, Ns).ReadObject(New XmlNodeReader(e))
                                          End Function).ToArray
        Dim Result = m.Invoke(Sluzba, Args)
        Using ms As New IO.MemoryStream
            Using w = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                w.WriteStartElement("s", "Envelope", Soap)
                w.WriteStartElement("Body", Soap)
                w.WriteStartElement(Op.LocalName & "Response", Ns)
                Call New DataContractSerializer(m.ReturnType, Op.LocalName & "Result", Ns).WriteObject(w, Result)
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
            Return ms.ToArray
        End Using
    End Function
End Class
