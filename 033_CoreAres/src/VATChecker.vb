Imports System.Security

''' <summary>Match of one trader field in VIES's approximate check (checkVatApproxCompletedEventArgs).</summary>
Public Enum matchCode
    <Xml.Serialization.XmlEnum("1")> Item1 = 1
    <Xml.Serialization.XmlEnum("2")> Item2 = 2
    <Xml.Serialization.XmlEnum("3")> Item3 = 3
End Enum

Namespace VATChecker

    ''' <summary>
    ''' Checks one VAT number with the VIES checkVat service (SOAP): CheckVat returns its validity
    ''' and fills Name and Address (lines separated by line feeds), as VIESInfo reads them.
    ''' </summary>
    Public Class ViesVatCheck
        Public Property CountryCode As String = ""
        Public Property VATNumber As String = ""
        Public Property Name As String
        Public Property Address As String
        Public Property RequestDate As Date

        Public Function CheckVat() As Boolean
            Dim body As String = "<checkVat xmlns=""urn:ec.europa.eu:taxud:vies:services:checkVat:types""><countryCode>" & SecurityElement.Escape(CountryCode.ToUpper) & "</countryCode><vatNumber>" & SecurityElement.Escape(VATNumber) & "</vatNumber></checkVat>"
            Dim doc As Xml.XmlDocument = ServiceAddress.Soap(ServiceAddress.Vies(), body)
            Dim fault As Xml.XmlElement = ServiceAddress.Node(doc, "faultstring")
            If fault IsNot Nothing Then Throw New Exception(fault.InnerText)
            Dim answer As Xml.XmlElement = ServiceAddress.Node(doc, "checkVatResponse")
            If answer Is Nothing Then Throw New Exception("VIES: no checkVatResponse")
            Dim n As Xml.XmlElement = ServiceAddress.Node(answer, "name")
            Dim a As Xml.XmlElement = ServiceAddress.Node(answer, "address")
            Dim d As Xml.XmlElement = ServiceAddress.Node(answer, "requestDate")
            If n IsNot Nothing Then Name = n.InnerText
            If a IsNot Nothing Then Address = a.InnerText
            If d IsNot Nothing Then Date.TryParse(Left(d.InnerText, 10), RequestDate)
            Dim v As Xml.XmlElement = ServiceAddress.Node(answer, "valid")
            Return v IsNot Nothing AndAlso v.InnerText.Trim.ToLower = "true"
        End Function
    End Class

End Namespace
