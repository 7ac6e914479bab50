' Stand-in for the supplier ACI's web service I6WebService (the server side) on 127.0.0.1: it answers
' the calls of I6WebService from its own store, a folder (IXLEZA_ACIWS_DATA):
'   ucty.txt        its customers, one a line: login;heslo (the client's Credentials, HTTP basic)
'   doklady\*.xml   its documents, one a file: a Delivery (delivery note) or Invoice element with the
'                   attributes Id, Code, DateAcc (yyyy-MM-dd), ValCur and CstId (the customer's
'                   delivery address) and its lines (StoOper: Id, StiCode, StiName, Qty, PrcCur ...)
'   NAME.xml        a named result that GetResult returns as it stands (e.g. ComShipTo.xml)
' GetResultByFromTo ACIInvList: the documents whose DateAcc lies in the period, without their lines;
' GetResultByCode ACIDocTrDel / ACIDocTrInv: the delivery note / invoice of that Code with its lines.
' Start: mono AciWS.exe [port] [folder] (8093); or Server.Start(port, folder) in the same process.
Imports System.Net
Imports System.Xml

Namespace AciWS
Public Class Server
    Private Shared iListener As HttpListener
    Private Shared iSlozka As String

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8093)
        Start(port, If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("IXLEZA_ACIWS_DATA"), "AciWS")))
        Console.WriteLine("ACI stand-in on http://127.0.0.1:" & port & "/I6WebService/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Shared Sub Start(ByVal Port As Integer, ByVal Slozka As String)
        iSlozka = Slozka
        If iListener IsNot Nothing Then Return
        iListener = New HttpListener With {.AuthenticationSchemes = AuthenticationSchemes.Basic}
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
                Dim id = TryCast(ctx.User?.Identity, HttpListenerBasicIdentity)
                Dim ucty = IO.Path.Combine(iSlozka, "ucty.txt")
                If id Is Nothing OrElse Not IO.File.Exists(ucty) OrElse Not IO.File.ReadAllLines(ucty).Contains(id.Name & ";" & id.Password) Then
                    Write(ctx, 401, "Neplatné přihlášení.")
                Else
                    Write(ctx, 200, Answer(ctx.Request).OuterXml)
                End If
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

    Private Shared Function Doklady() As List(Of XmlElement)
        Dim l As New List(Of XmlElement)
        Dim d = IO.Path.Combine(iSlozka, "doklady")
        If Not IO.Directory.Exists(d) Then Return l
        For Each f In IO.Directory.GetFiles(d, "*.xml").OrderBy(Function(x) x)
            Dim doc As New XmlDocument
            doc.Load(f)
            l.Add(doc.DocumentElement)
        Next
        Return l
    End Function

    Private Shared Function Answer(ByVal Req As HttpListenerRequest) As XmlElement
        Dim q = Req.QueryString
        Dim vysledek As New XmlDocument
        vysledek.AppendChild(vysledek.CreateElement("Result"))
        Dim operace As String = Req.Url.Segments.Last
        Select Case operace
            Case "GetResult"
                Dim f = IO.Path.Combine(iSlozka, IO.Path.GetFileName(q("name")) & ".xml")
                If IO.File.Exists(f) Then vysledek.Load(f)
            Case "GetResultByFromTo"
                If q("name") <> "ACIInvList" Then Throw New NotSupportedException(q("name"))
                Dim od = Date.Parse(q("from"), Globalization.CultureInfo.InvariantCulture).Date
                Dim [do] = Date.Parse(q("to"), Globalization.CultureInfo.InvariantCulture).Date
                For Each d In Doklady()
                    Dim datum = Date.Parse(d.GetAttribute("DateAcc").Substring(0, 10), Globalization.CultureInfo.InvariantCulture)
                    If datum >= od AndAlso datum <= [do] Then vysledek.DocumentElement.AppendChild(vysledek.ImportNode(d, False))
                Next
            Case "GetResultByCode"
                Dim druh As String = If(q("name") = "ACIDocTrDel", "Delivery", If(q("name") = "ACIDocTrInv", "Invoice", Nothing))
                If druh Is Nothing Then Throw New NotSupportedException(q("name"))
                For Each d In Doklady().Where(Function(x) x.Name = druh AndAlso x.GetAttribute("Code") = q("code"))
                    vysledek.DocumentElement.AppendChild(vysledek.ImportNode(d, True))
                Next
            Case Else
                Throw New NotSupportedException(operace)
        End Select
        Return vysledek.DocumentElement
    End Function
End Class
End Namespace
