' Stand-in for the public registers that 033 (Core.Ares) asks, on 127.0.0.1: ARES (darv_or.cgi:
' company record; ares_es.cgi: its DIC), the EU VIES checkVat service and the Czech register of
' VAT payers (rozhraniCRPDPH, StatusNespolehlivyPlatceRequest). It answers from its own register,
' firmy.txt (embedded), in the formats that ARESInfo, VIESInfo and Common.OvereniPlatce parse.
' Start: mono Ares.exe [port] (default 8089); or Server.Start(port) in the same process.
' Point the program at it: IXLEZA_ARES_URL=http://127.0.0.1:port (replaces http://wwwinfo.mfcr.cz),
' IXLEZA_VIES_URL and IXLEZA_CRPDPH_URL=http://127.0.0.1:port/ (any path).

Imports System.Net
Imports System.Security
Imports System.Text

Public Class Firma
    Public ICO, DIC, Nazev, Ulice, CisloDomovni, CisloOrientacni, Obec, PSC, Okres, KodPravniFormy, PravniForma, Oddil, Vlozka, Soud, Nespolehlivy As String
    Public Insolvence As Boolean
    Public Ucty As String()
End Class

Public Class Server

    Private Shared iListener As HttpListener
    Private Shared iFirmy As List(Of Firma)

    Public Shared Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8089)
        Start(port)
        Console.WriteLine("Ares stand-in on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Starts answering on 127.0.0.1:Port in the background.</summary>
    Public Shared Sub Start(Port As Integer)
        If iListener IsNot Nothing Then Return
        iListener = New HttpListener
        iListener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        iListener.Start()
        Dim t As New Threading.Thread(AddressOf Listen) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Shared Sub [Stop]()
        If iListener Is Nothing Then Return
        iListener.Close()
        iListener = Nothing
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
                Answer(ctx)
            Catch ex As Exception
                ctx.Response.StatusCode = 500
                Write(ctx, ex.Message)
            End Try
        End While
    End Sub

    Private Shared Function Firmy() As List(Of Firma)
        If iFirmy Is Nothing Then
            Dim l As New List(Of Firma)
            Using s = GetType(Server).Assembly.GetManifestResourceStream("Ares.firmy.txt"), r As New IO.StreamReader(s, Encoding.UTF8)
                Do
                    Dim line = r.ReadLine()
                    If line Is Nothing Then Exit Do
                    If line.Length = 0 OrElse line.StartsWith("#") Then Continue Do
                    Dim c = line.Split(ControlChars.Tab)
                    l.Add(New Firma With {.ICO = c(0), .DIC = c(1), .Nazev = c(2), .Ulice = c(3), .CisloDomovni = c(4), .CisloOrientacni = c(5), .Obec = c(6), .PSC = c(7), .Okres = c(8),
                          .KodPravniFormy = c(9), .PravniForma = c(10), .Oddil = c(11), .Vlozka = c(12), .Soud = c(13), .Insolvence = c(14) = "1", .Nespolehlivy = c(15),
                          .Ucty = c(16).Split(","c).Where(Function(u) u.Length > 0).ToArray()})
                Loop
            End Using
            iFirmy = l
        End If
        Return iFirmy
    End Function

    Private Shared Function Digits(s As String) As String
        Return New String((If(s, "")).Where(Function(ch) Char.IsDigit(ch)).ToArray())
    End Function

    Private Shared Function X(s As String) As String
        Return SecurityElement.Escape(If(s, ""))
    End Function

    Private Shared Sub Write(ctx As HttpListenerContext, Body As String, Optional ContentType As String = "text/xml; charset=utf-8")
        Dim b = Encoding.UTF8.GetBytes(Body)
        ctx.Response.ContentType = ContentType
        ctx.Response.ContentLength64 = b.Length
        ctx.Response.OutputStream.Write(b, 0, b.Length)
        ctx.Response.Close()
    End Sub

    Private Shared Sub Answer(ctx As HttpListenerContext)
        Dim path = ctx.Request.Url.AbsolutePath.ToLowerInvariant()
        ' Any POST is routed by the request element found in its body, whatever the path, unlike
        ' the public VIES and VAT-payer register services, which each answer only at their own
        ' address.
        If ctx.Request.HttpMethod = "POST" Then
            Dim body As String
            Using r As New IO.StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            Dim doc As New Xml.XmlDocument With {.XmlResolver = Nothing}
            doc.LoadXml(body)
            If doc.SelectSingleNode("//*[local-name()='checkVat']") IsNot Nothing Then
                Write(ctx, Soap(CheckVat(doc)))
            ElseIf doc.SelectSingleNode("//*[local-name()='StatusNespolehlivyPlatceRequest']") IsNot Nothing Then
                Write(ctx, Soap(StatusPlatce(doc)))
            Else
                ctx.Response.StatusCode = 500
                Write(ctx, Soap("<soap:Fault><faultcode>soap:Client</faultcode><faultstring>Unknown request</faultstring></soap:Fault>"))
            End If
        ElseIf path.EndsWith("/darv_or.cgi") Then
            Write(ctx, VypisOR(ctx.Request.QueryString("ICO")))
        ElseIf path.EndsWith("/ares_es.cgi") Then
            Write(ctx, VypisES(ctx.Request.QueryString("ico")))
        Else
            ctx.Response.StatusCode = 404
            Write(ctx, "not found", "text/plain")
        End If
    End Sub

    Private Shared Function Soap(Body As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & Body & "</soap:Body></soap:Envelope>"
    End Function

    Private Shared Function Najdi(ICO As String) As Firma
        Dim d = Digits(ICO)
        Return Firmy().FirstOrDefault(Function(f) f.ICO = d)
    End Function

    ''' <summary>ARES: the company record in the register (darv_or.cgi, answer format xml).</summary>
    Private Shared Function VypisOR(ICO As String) As String
        Dim sb As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?>")
        sb.Append("<are:Ares_odpovedi xmlns:are=""http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer_or/v_1.0.3"" xmlns:D=""http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3""><are:Odpoved>")
        Dim f = Najdi(ICO)
        If f Is Nothing Then
            sb.Append("<D:E><D:EK>1</D:EK><D:ET>Chyba 71 - nenalezeno " & X(ICO) & "</D:ET></D:E>")
        Else
            sb.Append("<D:Vypis_OR><D:ZAU><D:ICO>" & f.ICO & "</D:ICO><D:OF>" & X(f.Nazev) & "</D:OF>")
            sb.Append("<D:PFO><D:KPF>" & X(f.KodPravniFormy) & "</D:KPF><D:NPF>" & X(f.PravniForma) & "</D:NPF></D:PFO>")
            sb.Append("<D:SI><D:N>" & X(f.Obec) & "</D:N><D:NOK>" & X(f.Okres) & "</D:NOK>")
            If f.Ulice.Length > 0 Then sb.Append("<D:NU>" & X(f.Ulice) & "</D:NU>")
            If f.CisloDomovni.Length > 0 Then sb.Append("<D:CD>" & X(f.CisloDomovni) & "</D:CD>")
            If f.CisloOrientacni.Length > 0 Then sb.Append("<D:CO>" & X(f.CisloOrientacni) & "</D:CO>")
            sb.Append("<D:PSC>" & X(f.PSC) & "</D:PSC></D:SI></D:ZAU>")
            ' Entrepreneurs outside the commercial register have no file mark: the nodes stay, empty.
            sb.Append("<D:REG><D:SZ><D:SD><D:T>" & X(f.Soud) & "</D:T></D:SD><D:OV>" & X(Trim(f.Oddil & " " & f.Vlozka)) & "</D:OV></D:SZ></D:REG>")
            If f.Insolvence Then sb.Append("<D:KV><D:Ukon><D:Insolvence>Zahájeno insolvenční řízení</D:Insolvence></D:Ukon></D:KV>")
            sb.Append("</D:Vypis_OR>")
        End If
        sb.Append("</are:Odpoved></are:Ares_odpovedi>")
        Return sb.ToString
    End Function

    ''' <summary>ARES: the economic subject's DIC (ares_es.cgi), as text "dic=NNNN".</summary>
    Private Shared Function VypisES(ICO As String) As String
        Dim sb As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?>")
        sb.Append("<are:Ares_odpovedi xmlns:are=""http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1"" xmlns:dtt=""http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4""><are:Odpoved>")
        Dim f = Najdi(ICO)
        If f IsNot Nothing AndAlso f.DIC.Length > 0 Then
            sb.Append("<dtt:V><dtt:S><dtt:ico>" & f.ICO & "</dtt:ico><dtt:p_dph>dic=" & f.DIC & "</dtt:p_dph></dtt:S></dtt:V>")
        End If
        sb.Append("</are:Odpoved></are:Ares_odpovedi>")
        Return sb.ToString
    End Function

    ''' <summary>VIES checkVat: validity, name and address (street / city / postcode and city lines).</summary>
    Private Shared Function CheckVat(doc As Xml.XmlDocument) As String
        Dim country = doc.SelectSingleNode("//*[local-name()='countryCode']").InnerText.Trim.ToUpper
        Dim number = Digits(doc.SelectSingleNode("//*[local-name()='vatNumber']").InnerText)
        ' Only Czech numbers from the embedded list can be found, so a number from any other
        ' member state always comes back as not valid; the real VIES checks numbers against the
        ' register of each EU member state.
        Dim f = If(country = "CZ", Firmy().FirstOrDefault(Function(x) x.DIC.Length > 0 AndAlso x.DIC = number), Nothing)
        Dim sb As New StringBuilder("<checkVatResponse xmlns=""urn:ec.europa.eu:taxud:vies:services:checkVat:types"">")
        sb.Append("<countryCode>" & X(country) & "</countryCode><vatNumber>" & X(number) & "</vatNumber><requestDate>" & Date.Today.ToString("yyyy-MM-dd") & "+01:00</requestDate>")
        If f Is Nothing Then
            sb.Append("<valid>false</valid><name>---</name><address>---</address>")
        Else
            Dim cislo = f.CisloDomovni & If(f.CisloOrientacni.Length > 0, "/" & f.CisloOrientacni, "")
            Dim ulice = If(f.Ulice.Length > 0, f.Ulice, f.Obec) & " " & cislo
            Dim psc = If(f.PSC.Length = 5, f.PSC.Substring(0, 3) & " " & f.PSC.Substring(3), f.PSC)
            sb.Append("<valid>true</valid><name>" & X(f.Nazev.ToUpper) & "</name><address>" & X(ulice.Trim.ToUpper & vbLf & f.Obec.ToUpper & vbLf & psc & " " & f.Obec.ToUpper) & "</address>")
        End If
        sb.Append("</checkVatResponse>")
        Return sb.ToString
    End Function

    ''' <summary>Register of VAT payers: reliability and published accounts of each DIC asked.</summary>
    Private Shared Function StatusPlatce(doc As Xml.XmlDocument) As String
        Dim sb As New StringBuilder("<StatusNespolehlivyPlatceResponse xmlns=""http://adis.mfcr.cz/rozhraniCRPDPH/""><status statusCode=""0"" statusText=""OK""/>")
        For Each n As Xml.XmlNode In doc.SelectNodes("//*[local-name()='dic']")
            Dim dic = Digits(n.InnerText)
            Dim f = Firmy().FirstOrDefault(Function(x) x.DIC.Length > 0 AndAlso x.DIC = dic)
            If f Is Nothing Then
                sb.Append("<statusPlatceDPH dic=""" & X(dic) & """ nespolehlivyPlatce=""NENALEZEN""/>")
                Continue For
            End If
            sb.Append("<statusPlatceDPH dic=""" & dic & """ nespolehlivyPlatce=""" & X(f.Nespolehlivy) & """><zverejneneUcty>")
            For Each u In f.Ucty
                ' "19-123456789/800": prefix, number and bank code.
                Dim kod = u.Substring(u.IndexOf("/"c) + 1)
                Dim cislo = u.Substring(0, u.IndexOf("/"c))
                Dim pred = ""
                If cislo.Contains("-") Then pred = cislo.Substring(0, cislo.IndexOf("-"c)) : cislo = cislo.Substring(cislo.IndexOf("-"c) + 1)
                ' Every published account gets the same fixed publication date here, whereas the
                ' real register of VAT payers reports the date on which each account was actually
                ' published.
                sb.Append("<ucet datumZverejneni=""2013-04-01""><standardniUcet" & If(pred.Length > 0, " predcisli=""" & pred & """", "") & " cislo=""" & cislo & """ kodBanky=""" & kod & """/></ucet>")
            Next
            sb.Append("</zverejneneUcty></statusPlatceDPH>")
        Next
        sb.Append("</StatusNespolehlivyPlatceResponse>")
        Return sb.ToString
    End Function

End Class
