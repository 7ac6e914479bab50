''' <summary>
''' Addresses of the outside services that Core.Ares calls. Each is read from an environment
''' variable, so that a run or a test can point the lookup at a server on this machine
''' (stubs/Ares); without it, the service's own address is used.
''' </summary>
Friend Class ServiceAddress

    ''' <summary>ARES (darv_or.cgi, ares_es.cgi): IXLEZA_ARES_URL replaces http://wwwinfo.mfcr.cz.</summary>
    Friend Shared Function Ares(ByVal URL As String) As String
        Return Replace(URL, "http://wwwinfo.mfcr.cz", Setting("IXLEZA_ARES_URL", "http://wwwinfo.mfcr.cz"))
    End Function

    ''' <summary>VIES checkVat service: IXLEZA_VIES_URL.</summary>
    Friend Shared Function Vies() As String
        Return Setting("IXLEZA_VIES_URL", "http://ec.europa.eu/taxation_customs/vies/services/checkVatService")
    End Function

    ''' <summary>Register of VAT payers (rozhraniCRPDPH): IXLEZA_CRPDPH_URL.</summary>
    Friend Shared Function CRPDPH() As String
        Return Setting("IXLEZA_CRPDPH_URL", "http://adisrws.mfcr.cz/adistc/axis2/services/rozhraniCRPDPH.rozhraniCRPDPHSOAP")
    End Function

    Private Shared Function Setting(ByVal Name As String, ByVal DefaultValue As String) As String
        Dim s As String = Environment.GetEnvironmentVariable(Name)
        If String.IsNullOrEmpty(s) Then Return DefaultValue
        Return s.TrimEnd("/"c)
    End Function

    ''' <summary>
    ''' Posts one SOAP 1.1 envelope holding Body and returns the answer as a document.
    ''' </summary>
    Friend Shared Function Soap(ByVal URL As String, ByVal Body As String) As Xml.XmlDocument
        Dim envelope As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & Body & "</soap:Body></soap:Envelope>"
        Dim req As Net.HttpWebRequest = CType(Net.WebRequest.Create(URL), Net.HttpWebRequest)
        req.Method = "POST"
        req.ContentType = "text/xml; charset=utf-8"
        req.Headers.Add("SOAPAction", """""")
        req.Timeout = 2 * 60 * 1000
        Dim data() As Byte = Text.Encoding.UTF8.GetBytes(envelope)
        Using s As System.IO.Stream = req.GetRequestStream()
            s.Write(data, 0, data.Length)
        End Using
        Dim doc As New Xml.XmlDocument
        doc.XmlResolver = Nothing
        Using resp As Net.WebResponse = req.GetResponse(), sr As New System.IO.StreamReader(resp.GetResponseStream(), Text.Encoding.UTF8)
            doc.LoadXml(sr.ReadToEnd())
        End Using
        Return doc
    End Function

    ''' <summary>First element of that local name (any namespace), or Nothing.</summary>
    Friend Shared Function Node(ByVal Parent As Xml.XmlNode, ByVal LocalName As String) As Xml.XmlElement
        Return CType(Parent.SelectSingleNode(".//*[local-name()='" & LocalName & "']"), Xml.XmlElement)
    End Function

End Class
