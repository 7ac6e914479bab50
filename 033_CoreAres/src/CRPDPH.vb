' Builds one SOAP request for any number of VAT numbers, posts it through ServiceAddress.Soap, and
' maps the answer into a StatusType and one InformaceOPlatciType per statusPlatceDPH element. Each
' payer's published accounts become ZverejnenyUcetType items holding either a standard account
' (prefix, number, bank code) or a nonstandard one. Elements are found by local name, so the
' namespace prefixes in the response do not matter. The caller gets the status as the return value
' and the payers through the ByRef array.
Imports System.Security

''' <summary>
''' Answer of the register of VAT payers to Common.OvereniPlatce (status code 0 = answered).
''' </summary>
Public Enum OveritPlatceStatus
    JEvCRPDPH_access = 0
    Chyba_vstupu = 1
    Sluzba_nedostupna = 2
End Enum

Namespace CRPDPH

    ''' <summary>
    ''' Member names match the text of the nespolehlivyPlatce attribute, which
    ''' getStatusNespolehlivyPlatce parses with Enum.TryParse; if parsing fails, the field gets the
    ''' default value 0, which is NE.
    ''' </summary>
    Public Enum NespolehlivyPlatceType
        NE
        ANO
        NENALEZEN
    End Enum

    Public Class StatusType
        Public Property statusCode As Integer
        Public Property statusText As String
    End Class

    Public Class StandardniUcetType
        Public Property predcisli As String
        Public Property cislo As String
        Public Property kodBanky As String
    End Class

    Public Class NestandardniUcetType
        Public Property cislo As String
    End Class

    ''' <summary>One published account: Item is a StandardniUcetType or a NestandardniUcetType.</summary>
    Public Class ZverejnenyUcetType
        Public Property Item As Object
        Public Property datumZverejneni As Date
    End Class

    Public Class InformaceOPlatciType
        Public Property dic As String
        Public Property nespolehlivyPlatce As NespolehlivyPlatceType
        ''' <summary>
        ''' Starts as an empty array, so an instance built outside getStatusNespolehlivyPlatce never
        ''' holds Nothing here.
        ''' </summary>
        Public Property zverejneneUcty As ZverejnenyUcetType() = New ZverejnenyUcetType() {}
    End Class

    ''' <summary>
    ''' Client of the register's rozhraniCRPDPH service (SOAP request StatusNespolehlivyPlatceRequest).
    ''' </summary>
    Public Class rozhraniCRPDPHClient

        Public Function getStatusNespolehlivyPlatce(ByVal dic() As String, ByRef statusPlatceDPH() As InformaceOPlatciType) As StatusType
            Dim body As New Text.StringBuilder("<StatusNespolehlivyPlatceRequest xmlns=""http://adis.mfcr.cz/rozhraniCRPDPH/"">")
            For Each d As String In dic
                ' Escape turns &, <, >, quotes and apostrophes into entities, so a number cannot
                ' break the XML body.
                body.Append("<dic>").Append(SecurityElement.Escape(d)).Append("</dic>")
            Next
            body.Append("</StatusNespolehlivyPlatceRequest>")
            Dim doc As Xml.XmlDocument = ServiceAddress.Soap(ServiceAddress.CRPDPH(), body.ToString)

            Dim status As New StatusType
            Dim st As Xml.XmlElement = ServiceAddress.Node(doc, "status")
            ' Without a status element the answer cannot be read, and the exception reaches the
            ' caller unhandled.
            If st Is Nothing Then Throw New Exception("CRPDPH: no status")
            ' A missing attribute gives an empty string, and CInt then throws.
            status.statusCode = CInt(st.GetAttribute("statusCode"))
            status.statusText = st.GetAttribute("statusText")

            Dim list As New List(Of InformaceOPlatciType)
            ' Searches the whole document, so payers come in document order; an answer with none
            ' gives an empty array.
            For Each p As Xml.XmlElement In doc.SelectNodes("//*[local-name()='statusPlatceDPH']")
                Dim info As New InformaceOPlatciType With {.dic = p.GetAttribute("dic")}
                [Enum].TryParse(p.GetAttribute("nespolehlivyPlatce"), info.nespolehlivyPlatce)
                Dim ucty As New List(Of ZverejnenyUcetType)
                For Each u As Xml.XmlElement In p.SelectNodes(".//*[local-name()='ucet']")
                    Dim ucet As New ZverejnenyUcetType
                    ' A missing or unparsable date leaves datumZverejneni at Date.MinValue,
                    ' because TryParse sets its output to the default on failure.
                    Date.TryParse(u.GetAttribute("datumZverejneni"), ucet.datumZverejneni)
                    ' Node searches all descendants of u, and a standard account wins when both
                    ' kinds are present.
                    Dim s As Xml.XmlElement = ServiceAddress.Node(u, "standardniUcet")
                    If s IsNot Nothing Then
                        ucet.Item = New StandardniUcetType With {.predcisli = s.GetAttribute("predcisli"), .cislo = s.GetAttribute("cislo"), .kodBanky = s.GetAttribute("kodBanky")}
                    Else
                        Dim n As Xml.XmlElement = ServiceAddress.Node(u, "nestandardniUcet")
                        ' An account with neither child still becomes a NestandardniUcetType with
                        ' an empty number.
                        ucet.Item = New NestandardniUcetType With {.cislo = If(n Is Nothing, "", n.GetAttribute("cislo"))}
                    End If
                    ucty.Add(ucet)
                Next
                info.zverejneneUcty = ucty.ToArray
                list.Add(info)
            Next
            ' Assigned only after the whole answer is read, so an exception above leaves the
            ' caller's array unchanged.
            statusPlatceDPH = list.ToArray
            Return status
        End Function

    End Class

End Namespace
