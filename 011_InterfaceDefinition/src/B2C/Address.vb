' Builds an XML element for an address: Name, City, Street and Zip each become a child holding a
' CDATA section, and Country is then appended through IDNamePair.ToXml. Every node comes from the
' caller's XmlDocument, but the returned element is not attached to it.
Imports System.Xml

Namespace B2C
<Serializable()> _
Public Class Address
    Public Property Name As String = String.Empty
    Public Property City As String = String.Empty
    Public Property Street As String = String.Empty
    Public Property Zip As String = String.Empty
    Public Property Country As New IDNamePair

    Public Function ToXml(ByVal elementName As String, ByVal doc As XmlDocument) As XmlElement
        Dim root As XmlElement = doc.CreateElement(elementName)

        Dim n As XmlElement = doc.CreateElement("Name")
        n.InnerXml = "<![CDATA[" & StripCDataEnd(Name) & "]]>"
        root.AppendChild(n)

        n = doc.CreateElement("City")
        n.InnerXml = "<![CDATA[" & StripCDataEnd(City) & "]]>"
        root.AppendChild(n)

        n = doc.CreateElement("Street")
        n.InnerXml = "<![CDATA[" & StripCDataEnd(Street) & "]]>"
        root.AppendChild(n)

        n = doc.CreateElement("Zip")
        n.InnerXml = "<![CDATA[" & StripCDataEnd(Zip) & "]]>"
        root.AppendChild(n)

        root.AppendChild(Country.ToXml("Country", doc))

        Return root
    End Function

    ''' <summary>
    ''' Text inside CDATA may not contain ']]&gt;', because it would end the section early. The loop
    ''' repeats because one removal can join neighbours into a new match: ']]]]&gt;&gt;&gt;' becomes
    ''' ']]&gt;&gt;', then '&gt;'. A Nothing value throws at Contains.
    ''' </summary>
    Friend Shared Function StripCDataEnd(ByVal value As String) As String
        Do While value.Contains("]]>")
            value = value.Replace("]]>", "")
        Loop
        Return value
    End Function

End Class
End Namespace
