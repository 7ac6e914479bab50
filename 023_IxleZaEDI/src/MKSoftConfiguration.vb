' Stores and reads one settings record per centre (IDStredisko) as an XML string in the
' EDI_SETTINGS_MKSOFT table, in the row with SET_ID 999. Configuration holds five string settings.
' It turns them into a single Configuration element with LoadFromXML and SaveToXML.
' MKSoftConfiguration pairs one Configuration instance with the indexed XML_Configuration
' property, which does the database read and write. A caller loads the XML for a centre, passes it
' to LoadFromXML, edits the properties, then stores the SaveToXML output back under the same
' centre id.
Imports Ixleza.Core

Public Class MKSoftConfiguration
    ''' <summary>
    ''' Public field that ActiveConfig also exposes. Callers read it and replace it directly, so a
    ''' new instance swapped in here is what later loads and saves act on.
    ''' </summary>
    Public iActiveConfig As New Configuration
    ''' <summary>
    ''' Only getDefaultDirecotry writes this field. The indexed property and getConfig take their
    ''' own IDStrediska parameter, which shadows it.
    ''' </summary>
    Private IDStrediska As Integer


    Public Property ActiveConfig() As IConfiguration
        Get
            Return iActiveConfig
        End Get
        Set(ByVal value As IConfiguration)
            iActiveConfig = value

        End Set
    End Property

    ''' <summary>
    ''' Default indexed property keyed by centre id. The getter returns the stored XML text, and the
    ''' setter creates the row if needed and then overwrites that text.
    ''' </summary>
    Default Public Property XML_Configuration(ByVal IDStrediska As Integer) As String
        Get
            Dim cmd As New SqlClient.SqlCommand
            Try
                cmd.Connection = Core.NETCore.Database.Connection
                cmd.CommandText = "SELECT XML_Configuration from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=999 and IDStredisko = " & IDStrediska
                ' When no row matches, ExecuteScalar returns Nothing, and concatenating it with ""
                ' yields an empty string, which LoadFromXML treats as nothing to load.
                Return cmd.ExecuteScalar & ""
            Catch ex As Exception
                ' Assigning to the property name sets the getter's return value, so a failed query
                ' returns "" instead of throwing.
                XML_Configuration = ""
                Core.NETCore.Database.Close(cmd)
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try

        End Get
        Set(ByVal value As String)
            ' Inserts a row for SET_ID 999 and this centre only when none exists, so the UPDATE
            ' that follows always has a row to change.
            Dim cmd As New SqlClient.SqlCommand("IF NOT EXISTS(SELECT * FROM " & "EDI_SETTINGS_MKSOFT WHERE " & " SET_ID=" & 999 & " and IDStredisko = " & IDStrediska & " ) BEGIN INSERT INTO " & "EDI_SETTINGS_MKSOFT" & " (" & "SET_ID" & "," & "SET_VALUE" & ",IDStredisko) " & " SELECT " & 999 & ",'" & Core.NETCore.Database.CorrectSQLString("-1", 50) & "'" & "," & IDStrediska & " END ", Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
            Dim cmd2 As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET XML_Configuration=@XML_Configuration where SET_ID=999 and IDStredisko = " & IDStrediska, Core.NETCore.Database.Connection)
            ' The XML is sent as a parameter, and the concatenation with "" stores an empty string
            ' rather than NULL when value is Nothing.
            cmd2.Parameters.AddWithValue("@XML_Configuration", value & "")
            cmd2.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd2)
        End Set
    End Property

    ''' <summary>
    ''' Reads the centre from the current session, loads that centre's XML into a fresh instance and
    ''' returns its DefaultFolder, which is "" when nothing is stored.
    ''' </summary>
    Public ReadOnly Property getDefaultDirecotry() As String
        Get
            Dim MKSoftConfig As New MKSoftConfiguration
            IDStrediska = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            MKSoftConfig.ActiveConfig.LoadFromXML(MKSoftConfig.XML_Configuration(IDStrediska))
            Return MKSoftConfig.iActiveConfig.DefaultFolder
        End Get
    End Property

    ''' <summary>
    ''' Same load for an explicit centre id, returning the whole wrapper so the caller can reach
    ''' every setting.
    ''' </summary>
    Public Function getConfig(ByVal IDStrediska) As MKSoftConfiguration
        Dim MKSoftConfig As New MKSoftConfiguration
        MKSoftConfig.ActiveConfig.LoadFromXML(MKSoftConfig.XML_Configuration(IDStrediska))
        Return MKSoftConfig
    End Function

End Class

''' <summary>
''' Setting values bound to a property grid: the Category and Description attributes group and label
''' each property there, and every field starts as "".
''' </summary>
Public Class Configuration
    Implements IConfiguration


    <System.ComponentModel.Category("Účetní konta"), _
    System.ComponentModel.Description("Vydané faktury")> _
    Public Property VydaneFaktury() As String
        Get
            Return _VydaneFaktury
        End Get
        Set(ByVal Value As String)
            _VydaneFaktury = Value
        End Set
    End Property
    Private _VydaneFaktury As String = ""

    <System.ComponentModel.Category("Účetní konta"), _
    System.ComponentModel.Description("Vydané dobropisy")> _
    Public Property VydaneDobropisy() As String
        Get
            Return _VydaneDobropisy
        End Get
        Set(ByVal Value As String)
            _VydaneDobropisy = Value
        End Set
    End Property
    Private _VydaneDobropisy As String = ""

    <System.ComponentModel.Category("Prefixy"), _
    System.ComponentModel.Description("Vydané faktury")> _
    Public Property PrefixVydaneFaktury() As String
        Get
            Return _PrefixVydaneFaktury
        End Get
        Set(ByVal Value As String)
            _PrefixVydaneFaktury = Value
        End Set
    End Property
    Private _PrefixVydaneFaktury As String = ""

    <System.ComponentModel.Category("Prefixy"), _
    System.ComponentModel.Description("Vydané dobropisy")> _
    Public Property PrefixVydaneDobropisy() As String
        Get
            Return _PrefixVydaneDobropisy
        End Get
        Set(ByVal Value As String)
            _PrefixVydaneDobropisy = Value
        End Set
    End Property
    Private _PrefixVydaneDobropisy As String = ""

    <System.ComponentModel.Category("Výchozí nastavení složky pro export"), _
   System.ComponentModel.Description("Obecné"), _
  System.ComponentModel.Editor(GetType(System.Windows.Forms.Design.FolderNameEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property DefaultFolder() As String
        Get
            Return _DefaultFolder
        End Get

        Set(ByVal Value As String)
            _DefaultFolder = Value
        End Set
    End Property
    Private _DefaultFolder As String = ""
 
    ''' <summary>
    ''' Returns True after a load, including an empty input.
    ''' </summary>
    Public Function LoadFromXML(ByVal xml As String) As Boolean Implements IConfiguration.LoadFromXML
        Try
            ' An empty string leaves every property unchanged. A Nothing argument throws on Length
            ' and ends in the outer Catch.
            If xml.Length > 0 Then

                Dim xmlDoc As New System.Xml.XmlDocument
                ' With no resolver, external entities or DTDs referenced by the stored text are
                ' not fetched.
                xmlDoc.XmlResolver = Nothing
                xmlDoc.InnerXml = xml

                ' Each attribute is read in its own Try, so a missing attribute or root node keeps
                ' that property's current value while the others still load; for example, XML
                ' carrying only DefaultFolder changes just DefaultFolder.
                Try
                    Me.VydaneFaktury = xmlDoc.SelectSingleNode("Configuration").Attributes("vydaneFaktury").Value


                Catch
                End Try
                Try
                    Me.VydaneDobropisy = xmlDoc.SelectSingleNode("Configuration").Attributes("vydaneDobropisy").Value


                Catch
                End Try
                Try
                    Me.DefaultFolder = xmlDoc.SelectSingleNode("Configuration").Attributes("DefaultFolder").Value


                Catch
                End Try
                Try
                    Me.PrefixVydaneFaktury = xmlDoc.SelectSingleNode("Configuration").Attributes("PrefixVydaneFaktury").Value


                Catch
                End Try
                Try
                    Me.PrefixVydaneDobropisy = xmlDoc.SelectSingleNode("Configuration").Attributes("PrefixVydaneDobropisy").Value


                Catch
                End Try

            End If
            Return True
        Catch ex As System.Exception
            ' After the error is reported the function ends without a Return, so the caller gets
            ' False.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Function

    ''' <summary>
    ''' Builds the XML that LoadFromXML reads back, using the same attribute names and the same
    ''' casing.
    ''' </summary>
    Public Function SaveToXML() As String Implements IConfiguration.SaveToXML
        Dim xmlDoc As New System.Xml.XmlDocument
        Dim str_name As String = ""
        Dim xAttr As System.Xml.XmlAttribute

        ' The declaration is the first child of the document, ahead of the Configuration root.
        Dim xDec As System.Xml.XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
        xmlDoc.AppendChild(xDec)

        Dim xnParams As System.Xml.XmlElement = xmlDoc.CreateElement("Configuration")

        str_name = "vydaneFaktury"
        xAttr = xmlDoc.CreateAttribute(str_name)
        xAttr.Value = Me.VydaneFaktury
        xnParams.Attributes.Append(xAttr)
        str_name = "vydaneDobropisy"
        xAttr = xmlDoc.CreateAttribute(str_name)
        xAttr.Value = Me.VydaneDobropisy
        xnParams.Attributes.Append(xAttr)
        str_name = "DefaultFolder"
        xAttr = xmlDoc.CreateAttribute(str_name)
        xAttr.Value = Me.DefaultFolder
        xnParams.Attributes.Append(xAttr)
        str_name = "PrefixVydaneFaktury"
        xAttr = xmlDoc.CreateAttribute(str_name)
        xAttr.Value = Me.PrefixVydaneFaktury
        xnParams.Attributes.Append(xAttr)
        str_name = "PrefixVydaneDobropisy"
        xAttr = xmlDoc.CreateAttribute(str_name)
        xAttr.Value = Me.PrefixVydaneDobropisy
        xnParams.Attributes.Append(xAttr)

        xmlDoc.AppendChild(xnParams)
        ' InnerXml includes the declaration, for example <?xml version="1.0"
        ' encoding="WINDOWS-1250"?><Configuration vydaneFaktury="" ... />.
        Return xmlDoc.InnerXml
       
    End Function
End Class
