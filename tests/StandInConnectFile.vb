Imports System.Xml

''' <summary>
''' Writes a connect file in 047's format (the LoginScript attributes that FrmConnectFileEdit
''' saves), encrypted by 047's own CryptoGraphy, pointing at the SQL Server stand-in on
''' 127.0.0.1.
''' </summary>
Public Class StandInConnectFile
    ''' <summary>127.0.0.1, on the stand-in's port when start.sh was given another (IXLEZA_SQL_PORT).</summary>
    Public Shared ReadOnly Server As String = "127.0.0.1" & If(String.IsNullOrEmpty(Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT")), "", "," & Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT"))
    Public Const Database As String = "IxleZa"
    Public Const Login As String = "sa"
    Public Const Password As String = "ixleza"

    Public Shared Sub Write(FileName As String)
        Dim Doc As New XmlDocument
        Doc.AppendChild(Doc.CreateXmlDeclaration("1.0", Nothing, Nothing))
        Dim Root As XmlElement = Doc.CreateElement("Ixleza7")
        Doc.AppendChild(Root)
        Dim Node As XmlElement = Doc.CreateElement("LoginScript")
        Root.AppendChild(Node)
        Dim Attributes As String(,) = {
                {"ScriptName", IO.Path.GetFileNameWithoutExtension(FileName)},
                {"Data_Server", Server}, {"Data_Database", Database}, {"Data_Login", Login}, {"Data_Password", Password}, {"Data_TimeOut", "30"},
                {"UseSameDatasource", "1"}, {"ConnectionPooling", "1"}, {"PoolMinSize", "1"}, {"PoolMaxSize", "100"},
                {"Files_Server", Server}, {"Files_Database", Database}, {"Files_Login", Login}, {"Files_Password", Password}, {"Files_TimeOut", "30"}}
        For i As Integer = 0 To Attributes.GetLength(0) - 1
            Node.SetAttribute(Attributes(i, 0), Attributes(i, 1))
        Next
        Core.DBConnector.CryptoGraphy.EncryptXMLSetting(Doc.InnerXml, FileName)
    End Sub
End Class
