' Builds an XML element with an ID child and a Name child in CDATA, reusing Address.StripCDataEnd
' so the name cannot close the section.
Imports System.Xml

Namespace B2C
<Serializable()> _
Public Class IDNamePair
    Public Property ID As Integer = -1
    Public Property Name As String = String.Empty

    Public Function ToXml(ByVal elementName As String, ByVal doc As XmlDocument) As XmlElement
        Dim root As XmlElement = doc.CreateElement(elementName)

        Dim elem As XmlElement
        elem = doc.CreateElement("ID")
        ' ID is converted implicitly to text, so the default gives "-1".
        elem.InnerXml = ID
        Dim n As XmlElement = doc.CreateElement("Name")
        n.InnerXml = "<![CDATA[" & Address.StripCDataEnd(Name) & "]]>"

        root.AppendChild(elem)
        root.AppendChild(n)

        Return root
    End Function

End Class
End Namespace
