' Stand-in for the supplier ACI's web service I6WebService (an outside server): a client that asks
' the service at the address in the setting IXLEZA_ACIWS_URL (this machine by default) for a
' result set by name and hands back its XML.
Namespace Core.AciWS
    Public Class I6WebService
        Public Property Credentials As Net.ICredentials
        Public Property Url As String = If(Environment.GetEnvironmentVariable("IXLEZA_ACIWS_URL"), "http://127.0.0.1:8089/I6WebService/")

        ''' <summary>Vysledek dotazu Name (napr. ComShipTo) jako XML.</summary>
        Public Function GetResult(ByVal Name As String) As Xml.XmlNode
            Using wc As New Net.WebClient With {.Credentials = Credentials, .Encoding = Text.Encoding.UTF8}
                Dim doc As New Xml.XmlDocument
                doc.LoadXml(wc.DownloadString(Url & "GetResult?name=" & Uri.EscapeDataString(Name)))
                Return doc.DocumentElement
            End Using
        End Function
    End Class
End Namespace
