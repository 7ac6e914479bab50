' Holds one customer review and writes a list of reviews as an XML fragment. ToB2CXml creates a
' parent element with the name the caller gives and appends one Post child per review, in list
' order; it uses only its arguments, not the instance it is called on. The returned element is
' created by doc but not inserted into it, so the caller must append it.
Imports System.Xml

Namespace RALMETEC
    Public Class ReviewPost
        Public Property Name() As String
        Public Property Company() As String
        Public Property Subject() As String
        Public Property Body() As String
        Public Property Created() As Date
        ''' <summary>
        ''' Each property is assigned to itself, so all keep their type defaults and the strings
        ''' stay Nothing.
        ''' </summary>
        Sub New()
            Name = Name
            Company = Company
            Subject = Subject
            Body = Body
            Created = Created
        End Sub
        Sub New(name As String, company As String, subject As String, body As String, created As Date)
            Me.Name = name
            Me.Company = company
            Me.Subject = subject
            Me.Body = body
            Me.Created = created
        End Sub

        Function ToB2CXml(ByVal doc As XmlDocument, ByVal elementName As String, ByVal posts As List(Of ReviewPost)) As XmlElement
            Dim e As XmlElement = Nothing
            Dim ee As XmlElement = Nothing
            e = doc.CreateElement(elementName)
            For Each post In posts
                ee = doc.CreateElement("Post")


                ' A non-empty company replaces the reviewer's name in the single Name element.
                ' Company must not be Nothing, because ToString is called on it.
                If Not post.Company.ToString = "" Then
                    Dim Name As XmlElement = doc.CreateElement("Name")
                    Name.InnerText = post.Company
                    ee.AppendChild(Name)
                Else
                    Dim Name As XmlElement = doc.CreateElement("Name")
                    Name.InnerText = post.Name
                    ee.AppendChild(Name)
                End If


                Dim Subject As XmlElement = doc.CreateElement("Subject")
                Subject.InnerText = post.Subject
                ee.AppendChild(Subject)
                Dim Body As XmlElement = doc.CreateElement("Body")
                Body.InnerText = post.Body
                ee.AppendChild(Body)
                Dim Created As XmlElement = doc.CreateElement("Created")
                ' Created is turned into text, parsed back, and written as d.M.yyyy HH:mm: day and
                ' month have no leading zeros, and hours run 00 to 23.
                Created.InnerText = Date.Parse(post.Created).ToString("d.M.yyyy HH:mm")
                ee.AppendChild(Created)
                e.AppendChild(ee)
            Next
            Return e
        End Function

    End Class
End Namespace
