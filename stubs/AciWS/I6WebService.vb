' Stand-in for the supplier ACI's web service I6WebService (an outside server): a client that asks
' the service at the address in the setting IXLEZA_ACIWS_URL (this machine by default: AciWS.exe,
' Server.vb) for a result set by name (for a period, for a document's code) and hands back its XML.
Namespace Core.AciWS
    Public Class I6WebService
        Public Property Credentials As Net.ICredentials
        Public Property Url As String = If(Environment.GetEnvironmentVariable("IXLEZA_ACIWS_URL"), "http://127.0.0.1:8093/I6WebService/")

        ''' <summary>Vysledek dotazu Name (napr. ComShipTo) jako XML.</summary>
        Public Function GetResult(ByVal Name As String) As Xml.XmlNode
            Return Dotaz("GetResult?name=" & Uri.EscapeDataString(Name))
        End Function

        ''' <summary>Vysledek dotazu Name za obdobi From - [To] (napr. ACIInvList: hlavicky dokladu).</summary>
        Public Function GetResultByFromTo(ByVal Name As String, ByVal From As Date, ByVal [To] As Date) As Xml.XmlNode
            Return Dotaz("GetResultByFromTo?name=" & Uri.EscapeDataString(Name) & "&from=" & Format(From, "yyyy-MM-ddTHH:mm:ss") & "&to=" & Format([To], "yyyy-MM-ddTHH:mm:ss"))
        End Function

        ''' <summary>Vysledek dotazu Name pro doklad Code (napr. ACIDocTrDel: polozky dodaciho listu).</summary>
        Public Function GetResultByCode(ByVal Name As String, ByVal Code As String) As Xml.XmlNode
            Return Dotaz("GetResultByCode?name=" & Uri.EscapeDataString(Name) & "&code=" & Uri.EscapeDataString(Code))
        End Function

        ''' <summary>Zkouska spojeni: jmeno prihlaseneho zakaznika (chyba pri spatnem prihlaseni).</summary>
        Public Function HelloWorld() As String
            Return Dotaz("HelloWorld").InnerText
        End Function

        Private Function Dotaz(ByVal Cesta As String) As Xml.XmlNode
            Using wc As New Net.WebClient With {.Credentials = Credentials, .Encoding = Text.Encoding.UTF8}
                Dim doc As New Xml.XmlDocument
                doc.LoadXml(wc.DownloadString(Url & Cesta))
                Return doc.DocumentElement
            End Using
        End Function
    End Class
End Namespace
