' Converts printer mappings between three forms: a PrinterMappings collection, an XML document in
' a file, and the XML text in the Mappings column of a virtual-server row together with that row's
' MappingsDate. The loaders parse the document and turn each Mapping element's attributes into a
' PrinterMapping. On any failure they return an empty collection dated NullDate. The savers build
' the same document from a collection, may write it to a file, and then pass it to a DB update
' keyed either by trimmed server name or by row ID. Every DB method here closes the SqlConnection
' it is given, so a caller that shares one connection must reopen it before each call.
Imports System.Data.SqlClient
Imports System.Xml

Namespace ClassesVirtualPrintServer
''' <summary>
''' Shared helpers that move printer mappings between a PrinterMappings collection, an XML file and
''' the Mappings column of NETCOM_VirtualServers. All of them share one XML layout: root
''' Ixleza.VirtualPrintServer, one Mappings element with a MappingsDate attribute, and one Mapping
''' element per entry carrying its options as attributes.
''' </summary>
Public Class UI
    'Variabili Shared
    Shared ReadOnly Property NullDate() As Date
        Get
            ' Marks "no date". Every loader and GetDatePrinterMappingFromDB return it when nothing
            ' could be read, and a loaded collection gets it when the XML has no MappingsDate.
            ' Each read builds a new Date, so compare by value.
            Return New Date(1900, 1, 1)
        End Get
    End Property
    'Legge le mappature da file
    Public Shared Function LoadPrinterMappings(ByVal FilePath As String) As PrinterMappings
        ' The file loader. Any failure inside the Try below (missing file, malformed XML, missing
        ' root or Mappings element, an attribute that will not convert) ends in the Catch, which
        ' drops every entry read so far.
        Dim MapDoc As XmlDocument = New XmlDocument()
        ' With no resolver, Load fetches no external DTD or entity the document points to, so
        ' parsing uses only the file's own text.
        MapDoc.XmlResolver = Nothing
        Try
            MapDoc.Load(FilePath)

            Dim MapDate As Date = NullDate
            ' If the root or the Mappings element is absent, SelectSingleNode returns Nothing and
            ' the chained call throws into the Catch. The date attribute itself is optional;
            ' without it the collection keeps NullDate.
            If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate") IsNot Nothing Then
                ' The text becomes a Date through VB's implicit, culture-dependent conversion.
                ' This is the same conversion the savers use to write it, so writer and reader
                ' need to run under the same culture for the text to parse.
                MapDate = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate").Value
            End If
            ' The collection receives its date at construction, before any entry is added.
            Dim MapColl As PrinterMappings = New PrinterMappings(MapDate)
            Dim i As Integer = 0
            ' Walks the Mapping children in document order. With none, the body never runs and an
            ' empty but dated collection is returned. The path is rebuilt from the root on every
            ' access, so each attribute read searches the tree again.
            For i = 0 To MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Count - 1
                ' Each optional attribute starts from a default and is overwritten only when
                ' present. The defaults are: MappingLocked False, UseExternalApp False, text
                ' fields empty, line counts 0, copy type UseGlobalSettings, duplex Simplex. A
                ' Mapping lacking some of these still loads.
                Dim MappingLocked As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked") IsNot Nothing Then
                    ' Boolean conversion takes the True or False text that the savers write, and
                    ' also numeric text, where 1 gives True and 0 gives False. Any other word
                    ' throws and empties the whole result.
                    MappingLocked = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked").Value
                End If
                Dim UseExternalAppFlag As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp") IsNot Nothing Then
                    UseExternalAppFlag = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp").Value
                End If

                ' Kept verbatim; absent means an empty command.
                Dim ExternalAppCommand As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand") IsNot Nothing Then
                    ExternalAppCommand = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand").Value
                End If

                Dim TextFileLF As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF") IsNot Nothing Then
                    ' Integer conversion of the text. A decimal such as 2.5 is rounded half to
                    ' even, giving 2, while non-numeric text throws.
                    TextFileLF = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF").Value
                End If

                Dim TextFileLFHeader As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader") IsNot Nothing Then
                    TextFileLFHeader = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader").Value
                End If
                ' Read as raw text under the attribute name CutPaperESC, which the savers fill
                ' from CutPaperSequence.
                Dim CutPaperESC As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC") IsNot Nothing Then
                    CutPaperESC = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC").Value
                End If
                Dim bUseDirectPortTransfer As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer") IsNot Nothing Then
                    bUseDirectPortTransfer = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer").Value
                End If
                ' Empty when the attribute is absent, alongside UseDirectPortTransfer defaulting
                ' to False.
                Dim DirectPortName As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName") IsNot Nothing Then
                    DirectPortName = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName").Value
                End If
                Dim PrintCopyType As Enums.PrintCopyTypes = Enums.PrintCopyTypes.UseGlobalSettings
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType") IsNot Nothing Then
                    ' The enum is rebuilt by numeric conversion of the text, which matches the
                    ' savers because they write the underlying number. Text holding a member name
                    ' would throw and empty the result.
                    PrintCopyType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType").Value
                End If
                Dim DuplesType As Enums.DuplexType = Enums.DuplexType.Simplex
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType") IsNot Nothing Then
                    DuplesType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType").Value
                End If

                ' IDReport, ReportName, LocalPrinter and GenerateTextOutput have no defaults. If
                ' one is missing, Attributes returns Nothing, .Value throws, and the Catch returns
                ' an empty collection even if earlier Mapping elements were valid. Arguments are
                ' positional, so their order must follow the PrinterMapping constructor.
                MapColl.Add(New PrinterMapping(MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("IDReport").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ReportName").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("LocalPrinter").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("GenerateTextOutput").Value, _
                                               UseExternalAppFlag, ExternalAppCommand, _
                                               TextFileLF, _
                                               TextFileLFHeader, _
                                               CutPaperESC, MappingLocked, bUseDirectPortTransfer, DirectPortName, PrintCopyType, DuplesType))
            Next
            ' Reached only when every Mapping element converted.
            Return MapColl
        Catch ex As Exception
            ' A failure always yields NullDate, while a readable document with a MappingsDate and
            ' no Mapping elements keeps its own date. The date is the only way a caller can tell
            ' the two apart.
            Return New PrinterMappings(NullDate)
        End Try
    End Function
    ''' <summary>
    ''' Same parsing as LoadPrinterMappings, but the XML text comes from the Mappings column of the
    ''' row whose VirtualServer, trimmed on both sides, equals VirtualServerName. Only the column is
    ''' trimmed: a stored '  PRN1 ' matches 'PRN1', but a name passed with leading spaces does not.
    ''' </summary>
    Public Shared Function LoadPrinterMappingsFromDB(ByVal Conn As SqlConnection, ByVal VirtualServerName As String) As PrinterMappings
        Dim MapDoc As XmlDocument = New XmlDocument()
        MapDoc.XmlResolver = Nothing
        ' The command runs on the caller's connection, which must already be open; the Finally
        ' closes it.
        Dim Sql As New SqlCommand
        Sql.Connection = Conn
        ' Declared outside the Try so the Finally can close it; it stays Nothing if the query
        ' never ran.
        Dim dtrTemp As SqlDataReader = Nothing

        Dim Data As String = ""

        Try
            ' NOLOCK reads without waiting on writers, so the value can come from an update not
            ' yet committed. The name is bound as a parameter, not spliced into the SQL text.
            Sql.CommandText = "SELECT Mappings FROM NETCOM_VirtualServers WITH (NOLOCK) WHERE LTRIM(RTRIM(VirtualServer))=@VirtualServer"
            Sql.Parameters.AddWithValue("@VirtualServer", VirtualServerName)
            dtrTemp = Sql.ExecuteReader
            ' Only the first row is read if several rows share the trimmed name.
            If dtrTemp.Read Then
                ' A NULL column yields DBNull, which cannot be assigned to a String. It throws,
                ' and this row gives the empty NullDate collection.
                Data = dtrTemp("Mappings")
            Else
                ' No matching row. Returning from inside the Try still runs the Finally, so the
                ' reader and connection are closed here too.
                Return New PrinterMappings(NullDate)
            End If

            ' Empty or non-XML column text throws here and goes to the Catch.
            MapDoc.LoadXml(Data)

            Dim MapDate As Date = NullDate
            If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate") IsNot Nothing Then
                MapDate = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate").Value
            End If
            Dim MapColl As PrinterMappings = New PrinterMappings(MapDate)
            Dim i As Integer = 0
            ' From here the parsing matches the file loader: same optional defaults, same required
            ' attributes, same all-or-nothing result.
            For i = 0 To MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Count - 1
                Dim MappingLocked As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked") IsNot Nothing Then
                    MappingLocked = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked").Value
                End If
                Dim UseExternalAppFlag As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp") IsNot Nothing Then
                    UseExternalAppFlag = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp").Value
                End If

                Dim ExternalAppCommand As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand") IsNot Nothing Then
                    ExternalAppCommand = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand").Value
                End If

                Dim TextFileLF As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF") IsNot Nothing Then
                    TextFileLF = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF").Value
                End If

                Dim TextFileLFHeader As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader") IsNot Nothing Then
                    TextFileLFHeader = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader").Value
                End If
                Dim CutPaperESC As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC") IsNot Nothing Then
                    CutPaperESC = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC").Value
                End If
                Dim bUseDirectPortTransfer As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer") IsNot Nothing Then
                    bUseDirectPortTransfer = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer").Value
                End If
                Dim DirectPortName As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName") IsNot Nothing Then
                    DirectPortName = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName").Value
                End If
                Dim PrintCopyType As Enums.PrintCopyTypes = Enums.PrintCopyTypes.UseGlobalSettings
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType") IsNot Nothing Then
                    PrintCopyType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType").Value
                End If
                Dim DuplesType As Enums.DuplexType = Enums.DuplexType.Simplex
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType") IsNot Nothing Then
                    DuplesType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType").Value
                End If
                ' A missing required attribute on any element discards the whole set, exactly as
                ' in the file loader.
                MapColl.Add(New PrinterMapping(MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("IDReport").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ReportName").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("LocalPrinter").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("GenerateTextOutput").Value, _
                                               UseExternalAppFlag, ExternalAppCommand, _
                                               TextFileLF, _
                                               TextFileLFHeader, CutPaperESC, MappingLocked, bUseDirectPortTransfer, DirectPortName, PrintCopyType, DuplesType))
            Next
            ' The Finally runs before the caller receives this collection, so the connection is
            ' already closed when the value arrives.
            Return MapColl
        Catch ex As Exception
            Return New PrinterMappings(NullDate)
        Finally
            ' The reader is closed before the connection.
            If Not dtrTemp Is Nothing Then dtrTemp.Close()
            ' Disposes any transaction attached to the command before the connection is closed.
            If Sql.Transaction IsNot Nothing Then
                Sql.Transaction.Dispose()
            End If
            If Sql.Connection IsNot Nothing Then
                ' Closes the connection the caller passed in. With pooling enabled this returns it
                ' to the pool, and the caller's object stays usable only after another Open.
                Sql.Connection.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Same as the name-based loader, but the row is chosen by its ID column, so trimming and name
    ''' matching play no part.
    ''' </summary>
    Public Shared Function LoadPrinterMappingsFromDB(ByVal IDVirtual As Integer, ByVal Conn As SqlConnection, ByVal VirtualServerName As String) As PrinterMappings
        Dim MapDoc As XmlDocument = New XmlDocument()
        MapDoc.XmlResolver = Nothing
        Dim Sql As New SqlCommand
        Sql.Connection = Conn
        Dim dtrTemp As SqlDataReader = Nothing

        Dim Data As String = ""

        Try
            ' IDVirtual is an Integer, so the concatenation yields text like WHERE ID=42. An ID
            ' with no row gives the empty NullDate collection through the Else branch below.
            Sql.CommandText = "SELECT Mappings FROM NETCOM_VirtualServers WITH (NOLOCK) WHERE ID=" & IDVirtual
            dtrTemp = Sql.ExecuteReader
            If dtrTemp.Read Then
                ' As in the name-based loader, a NULL Mappings value throws on this assignment and
                ' ends in the Catch.
                Data = dtrTemp("Mappings")
            Else
                Return New PrinterMappings(NullDate)
            End If

            ' Parsing, defaults and required attributes from here on match the other two loaders.
            MapDoc.LoadXml(Data)

            Dim MapDate As Date = NullDate
            If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate") IsNot Nothing Then
                MapDate = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").Attributes("MappingsDate").Value
            End If
            Dim MapColl As PrinterMappings = New PrinterMappings(MapDate)
            Dim i As Integer = 0
            For i = 0 To MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Count - 1
                Dim MappingLocked As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked") IsNot Nothing Then
                    MappingLocked = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("MappingLocked").Value
                End If

                Dim UseExternalAppFlag As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp") IsNot Nothing Then
                    UseExternalAppFlag = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseExternalApp").Value
                End If

                Dim ExternalAppCommand As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand") IsNot Nothing Then
                    ExternalAppCommand = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ExternalAppCommand").Value
                End If

                Dim TextFileLF As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF") IsNot Nothing Then
                    TextFileLF = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLF").Value
                End If

                Dim TextFileLFHeader As Integer = 0
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader") IsNot Nothing Then
                    TextFileLFHeader = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("TextFileLFHeader").Value
                End If
                Dim CutPaperESC As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC") IsNot Nothing Then
                    CutPaperESC = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("CutPaperESC").Value
                End If
                Dim bUseDirectPortTransfer As Boolean = False
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer") IsNot Nothing Then
                    bUseDirectPortTransfer = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("UseDirectPortTransfer").Value
                End If
                Dim DirectPortName As String = ""
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName") IsNot Nothing Then
                    DirectPortName = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DirectPortName").Value
                End If
                Dim PrintCopyType As Enums.PrintCopyTypes = Enums.PrintCopyTypes.UseGlobalSettings
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType") IsNot Nothing Then
                    PrintCopyType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("PrintCopyType").Value
                End If
                Dim DuplesType As Enums.DuplexType = Enums.DuplexType.Simplex
                If MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType") IsNot Nothing Then
                    DuplesType = MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("DuplexType").Value
                End If
                MapColl.Add(New PrinterMapping(MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("IDReport").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("ReportName").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("LocalPrinter").Value, _
                                               MapDoc.SelectSingleNode("Ixleza.VirtualPrintServer").SelectSingleNode("Mappings").SelectNodes("Mapping").Item(i).Attributes("GenerateTextOutput").Value, _
                                               UseExternalAppFlag, ExternalAppCommand, _
                                               TextFileLF, _
                                               TextFileLFHeader, CutPaperESC, MappingLocked, bUseDirectPortTransfer, DirectPortName, PrintCopyType, DuplesType))
            Next
            ' The Finally still runs before this value reaches the caller.
            Return MapColl
        Catch ex As Exception
            Return New PrinterMappings(NullDate)
        Finally
            ' Cleanup is identical to the name-based loader: reader, any attached transaction,
            ' then the caller's connection.
            If Not dtrTemp Is Nothing Then dtrTemp.Close()
            If Sql.Transaction IsNot Nothing Then
                Sql.Transaction.Dispose()
            End If
            If Sql.Connection IsNot Nothing Then
                Sql.Connection.Close()
            End If
        End Try
    End Function

    'Salva le mappature
    Public Shared Sub SavePrinterMappings(ByVal FilePath As String, ByVal MappingsData As PrinterMappings, ByVal VirtualPrinterName As String, ByVal Con As SqlConnection)
        ' Builds the whole document in memory, writes it to FilePath, and then stores the same
        ' document in the row named VirtualPrinterName. File and DB both carry one MappingsDate,
        ' taken from Now during this call.
        Dim MapDoc As XmlDocument = New XmlDocument()
        'Creazione della sezione <Ixleza.VirtualPrintServer>
        Dim xmlDeclaration As XmlDeclaration = MapDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
        ' The declaration comes first, then the single root element, since an XmlDocument accepts
        ' only one root.
        MapDoc.AppendChild(xmlDeclaration)
        Dim root As XmlElement = MapDoc.CreateElement("Ixleza.VirtualPrintServer")
        MapDoc.AppendChild(root)

        'Crea sezione <Mappings>
        Dim Docelement As XmlNode
        Docelement = MapDoc.CreateElement("Mappings")
        Dim newAttr As XmlAttribute = MapDoc.CreateAttribute("MappingsDate")
        ' The stamp is read once, so the attribute and the DB column get the same instant. At
        ' 14:05:09.731 the DB parameter carries the milliseconds, while the attribute text keeps
        ' only whole seconds.
        Dim MapDate As Date = Now
        ' Assigning a Date to the String Value uses VB's culture-dependent conversion; the loaders
        ' parse it back the same way.
        newAttr.Value = MapDate
        Docelement.Attributes.Append(newAttr)
        'Crea sezioni <Mapping?\>
        Dim iMapCount As Integer = 1
        Dim Mapelement As XmlNode
        ' Item is indexed from 1 to Count here. With an empty collection the loop does not run,
        ' and a Mappings element holding only its date is written.
        For iMapCount = 1 To MappingsData.Count
            Mapelement = MapDoc.CreateElement("Mapping")
            'Attribute "IDReport"
            newAttr = MapDoc.CreateAttribute("IDReport")
            newAttr.Value = MappingsData.Item(iMapCount).IDReport
            Mapelement.Attributes.Append(newAttr)
            'Attribute "ReportName"
            newAttr = MapDoc.CreateAttribute("ReportName")
            newAttr.Value = MappingsData.Item(iMapCount).ReportName
            Mapelement.Attributes.Append(newAttr)
            'Attribute "LocalPrinter"
            newAttr = MapDoc.CreateAttribute("LocalPrinter")
            newAttr.Value = MappingsData.Item(iMapCount).LocalPrinter
            Mapelement.Attributes.Append(newAttr)
            ' AppendChild is called again after several attributes. Re-appending a node already in
            ' the tree removes it and adds it back at the end, so each Mapping still appears once,
            ' in loop order, with all its attributes.
            Docelement.AppendChild(Mapelement)
            'Attribute "GenerateTextOutput"
            newAttr = MapDoc.CreateAttribute("GenerateTextOutput")
            newAttr.Value = MappingsData.Item(iMapCount).GenerateTextOutput
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseExternalApp"
            newAttr = MapDoc.CreateAttribute("UseExternalApp")
            ' The property UseExternalAppForPrint is written under the attribute name
            ' UseExternalApp, which is the name the loaders look up.
            newAttr.Value = MappingsData.Item(iMapCount).UseExternalAppForPrint
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "ExternalAppCommand"
            newAttr = MapDoc.CreateAttribute("ExternalAppCommand")
            newAttr.Value = MappingsData.Item(iMapCount).ExternalAppCommand
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)

            'Attribute "TextFileLF"
            newAttr = MapDoc.CreateAttribute("TextFileLF")
            ' Integers are written as plain digits, which the loaders' Integer conversion reads
            ' back unchanged.
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLF
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "TextFileLFHeader"
            newAttr = MapDoc.CreateAttribute("TextFileLFHeader")
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLFHeader
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "CutPaperESC"
            newAttr = MapDoc.CreateAttribute("CutPaperESC")
            ' CutPaperSequence is stored under the attribute name CutPaperESC, the one the loaders
            ' read.
            newAttr.Value = MappingsData.Item(iMapCount).CutPaperSequence
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "MappingLocked"
            newAttr = MapDoc.CreateAttribute("MappingLocked")
            ' Booleans become True or False text, which the loaders convert back.
            newAttr.Value = MappingsData.Item(iMapCount).MappingLocked
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseDirectPortTransfer"
            newAttr = MapDoc.CreateAttribute("UseDirectPortTransfer")
            newAttr.Value = MappingsData.Item(iMapCount).UseDirectPortTransfer
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DirectPortName"
            newAttr = MapDoc.CreateAttribute("DirectPortName")
            newAttr.Value = MappingsData.Item(iMapCount).DirectPortName
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "PrintCopyType"
            newAttr = MapDoc.CreateAttribute("PrintCopyType")
            ' The enum is written as its underlying number, not its name, which is the form the
            ' loaders' conversion accepts.
            newAttr.Value = MappingsData.Item(iMapCount).PrintCopyType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DuplexType"
            newAttr = MapDoc.CreateAttribute("DuplexType")
            newAttr.Value = MappingsData.Item(iMapCount).DuplexType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)

        Next
        ' Mappings joins the root only after all its entries are built.
        root.AppendChild(Docelement)
        ' Overwrites FilePath. If Save throws (bad path, no access), the DB update below is never
        ' reached.
        MapDoc.Save(FilePath)
        'Salvataggio su DB (memorizzo anche la data delle mappature )
        SavePrinterMappingsToDB(MapDoc, MapDate, VirtualPrinterName, Con)
    End Sub
    ''' <summary>
    ''' Same as the overload above, except the caller supplies MapDate instead of Now being used, so
    ''' file and DB keep the date passed in.
    ''' </summary>
    Public Shared Sub SavePrinterMappings(ByVal MapDate As Date, ByVal FilePath As String, ByVal MappingsData As PrinterMappings, ByVal VirtualPrinterName As String, ByVal Con As SqlConnection)
        Dim MapDoc As XmlDocument = New XmlDocument()
        'Creazione della sezione <Ixleza.VirtualPrintServer>
        Dim xmlDeclaration As XmlDeclaration = MapDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
        MapDoc.AppendChild(xmlDeclaration)
        Dim root As XmlElement = MapDoc.CreateElement("Ixleza.VirtualPrintServer")
        MapDoc.AppendChild(root)

        'Crea sezione <Mappings>
        Dim Docelement As XmlNode
        Docelement = MapDoc.CreateElement("Mappings")
        Dim newAttr As XmlAttribute = MapDoc.CreateAttribute("MappingsDate")
        ' MapDate goes into the attribute as text and, unchanged, into the DB column through
        ' SavePrinterMappingsToDB.
        newAttr.Value = MapDate
        Docelement.Attributes.Append(newAttr)
        'Crea sezioni <Mapping?\>
        Dim iMapCount As Integer = 1
        Dim Mapelement As XmlNode
        ' Same 1-based walk over the collection as the first overload, with the same attribute
        ' names and conversions.
        For iMapCount = 1 To MappingsData.Count
            Mapelement = MapDoc.CreateElement("Mapping")
            'Attribute "IDReport"
            newAttr = MapDoc.CreateAttribute("IDReport")
            newAttr.Value = MappingsData.Item(iMapCount).IDReport
            Mapelement.Attributes.Append(newAttr)
            'Attribute "ReportName"
            newAttr = MapDoc.CreateAttribute("ReportName")
            newAttr.Value = MappingsData.Item(iMapCount).ReportName
            Mapelement.Attributes.Append(newAttr)
            'Attribute "LocalPrinter"
            newAttr = MapDoc.CreateAttribute("LocalPrinter")
            newAttr.Value = MappingsData.Item(iMapCount).LocalPrinter
            Mapelement.Attributes.Append(newAttr)
            ' Re-appending moves the node rather than duplicating it, as in the first overload.
            Docelement.AppendChild(Mapelement)
            'Attribute "GenerateTextOutput"
            newAttr = MapDoc.CreateAttribute("GenerateTextOutput")
            newAttr.Value = MappingsData.Item(iMapCount).GenerateTextOutput
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseExternalApp"
            newAttr = MapDoc.CreateAttribute("UseExternalApp")
            newAttr.Value = MappingsData.Item(iMapCount).UseExternalAppForPrint
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "ExternalAppCommand"
            newAttr = MapDoc.CreateAttribute("ExternalAppCommand")
            newAttr.Value = MappingsData.Item(iMapCount).ExternalAppCommand
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)

            'Attribute "TextFileLF"
            newAttr = MapDoc.CreateAttribute("TextFileLF")
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLF
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)

            'Attribute "TextFileLFHeader"
            newAttr = MapDoc.CreateAttribute("TextFileLFHeader")
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLFHeader
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "CutPaperESC"
            newAttr = MapDoc.CreateAttribute("CutPaperESC")
            newAttr.Value = MappingsData.Item(iMapCount).CutPaperSequence
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "MappingLocked"
            newAttr = MapDoc.CreateAttribute("MappingLocked")
            newAttr.Value = MappingsData.Item(iMapCount).MappingLocked
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseDirectPortTransfer"
            newAttr = MapDoc.CreateAttribute("UseDirectPortTransfer")
            newAttr.Value = MappingsData.Item(iMapCount).UseDirectPortTransfer
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DirectPortName"
            newAttr = MapDoc.CreateAttribute("DirectPortName")
            newAttr.Value = MappingsData.Item(iMapCount).DirectPortName
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "PrintCopyType"
            newAttr = MapDoc.CreateAttribute("PrintCopyType")
            newAttr.Value = MappingsData.Item(iMapCount).PrintCopyType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DuplexType"
            newAttr = MapDoc.CreateAttribute("DuplexType")
            newAttr.Value = MappingsData.Item(iMapCount).DuplexType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
        Next
        root.AppendChild(Docelement)
        ' The file is written before the DB update, so a Save failure leaves the DB row untouched.
        MapDoc.Save(FilePath)
        'Salvataggio su DB (memorizzo anche la data delle mappature )
        SavePrinterMappingsToDB(MapDoc, MapDate, VirtualPrinterName, Con)
    End Sub
    ''' <summary>
    ''' Builds the same document but writes no file. It is stored only in the row whose ID equals
    ''' IDRecord, with the caller's MapDate.
    ''' </summary>
    Public Shared Sub SavePrinterMappings(ByVal MapDate As Date, ByVal MappingsData As PrinterMappings, ByVal IDRecord As Integer, ByVal Con As SqlConnection)
        Dim MapDoc As XmlDocument = New XmlDocument()
        'Creazione della sezione <Ixleza.VirtualPrintServer>
        Dim xmlDeclaration As XmlDeclaration = MapDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
        MapDoc.AppendChild(xmlDeclaration)
        Dim root As XmlElement = MapDoc.CreateElement("Ixleza.VirtualPrintServer")
        MapDoc.AppendChild(root)

        'Crea sezione <Mappings>
        Dim Docelement As XmlNode
        Docelement = MapDoc.CreateElement("Mappings")
        Dim newAttr As XmlAttribute = MapDoc.CreateAttribute("MappingsDate")
        ' Date-to-text conversion is the same culture-dependent one the other savers use.
        newAttr.Value = MapDate
        Docelement.Attributes.Append(newAttr)
        'Crea sezioni <Mapping?\>
        Dim iMapCount As Integer = 1
        Dim Mapelement As XmlNode
        ' Attribute names and value forms below match the other two savers, so any loader can read
        ' the result.
        For iMapCount = 1 To MappingsData.Count
            Mapelement = MapDoc.CreateElement("Mapping")
            'Attribute "IDReport"
            newAttr = MapDoc.CreateAttribute("IDReport")
            newAttr.Value = MappingsData.Item(iMapCount).IDReport
            Mapelement.Attributes.Append(newAttr)
            'Attribute "ReportName"
            newAttr = MapDoc.CreateAttribute("ReportName")
            newAttr.Value = MappingsData.Item(iMapCount).ReportName
            Mapelement.Attributes.Append(newAttr)
            'Attribute "LocalPrinter"
            newAttr = MapDoc.CreateAttribute("LocalPrinter")
            newAttr.Value = MappingsData.Item(iMapCount).LocalPrinter
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "GenerateTextOutput"
            newAttr = MapDoc.CreateAttribute("GenerateTextOutput")
            newAttr.Value = MappingsData.Item(iMapCount).GenerateTextOutput
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseExternalApp"
            newAttr = MapDoc.CreateAttribute("UseExternalApp")
            newAttr.Value = MappingsData.Item(iMapCount).UseExternalAppForPrint
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "ExternalAppCommand"
            newAttr = MapDoc.CreateAttribute("ExternalAppCommand")
            newAttr.Value = MappingsData.Item(iMapCount).ExternalAppCommand
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)

            'Attribute "TextFileLF"
            newAttr = MapDoc.CreateAttribute("TextFileLF")
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLF
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)


            'Attribute "TextFileLFHeader"
            newAttr = MapDoc.CreateAttribute("TextFileLFHeader")
            newAttr.Value = MappingsData.Item(iMapCount).TextFileLFHeader
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "CutPaperESC"
            newAttr = MapDoc.CreateAttribute("CutPaperESC")
            newAttr.Value = MappingsData.Item(iMapCount).CutPaperSequence
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "MappingLocked"
            newAttr = MapDoc.CreateAttribute("MappingLocked")
            newAttr.Value = MappingsData.Item(iMapCount).MappingLocked
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "UseDirectPortTransfer"
            newAttr = MapDoc.CreateAttribute("UseDirectPortTransfer")
            newAttr.Value = MappingsData.Item(iMapCount).UseDirectPortTransfer
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DirectPortName"
            newAttr = MapDoc.CreateAttribute("DirectPortName")
            newAttr.Value = MappingsData.Item(iMapCount).DirectPortName
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "PrintCopyType"
            newAttr = MapDoc.CreateAttribute("PrintCopyType")
            newAttr.Value = MappingsData.Item(iMapCount).PrintCopyType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
            'Attribute "DuplexType"
            newAttr = MapDoc.CreateAttribute("DuplexType")
            newAttr.Value = MappingsData.Item(iMapCount).DuplexType
            Mapelement.Attributes.Append(newAttr)
            Docelement.AppendChild(Mapelement)
        Next
        ' With no file to write, the document goes straight to the ID-keyed update.
        root.AppendChild(Docelement)
        'Salvataggio su DB (memorizzo anche la data delle mappature )
        SavePrinterMappingsToDBByIDRecord(MapDoc, MapDate, IDRecord, Con)
    End Sub
    'Salvataggio su DB
    Public Shared Sub SavePrinterMappingsToDB(ByVal data As XmlDocument, ByVal MappingsDate As Date, ByVal VirtualServerName As String, ByVal Con As SqlConnection)
        ' Writes the document's InnerXml, including the declaration, plus the date to every row
        ' whose trimmed VirtualServer equals the name. With no match the UPDATE changes nothing
        ' and raises no error.
        Dim Sql As New SqlCommand
        Sql.Connection = Con
        ' Exceptions from the update are caught here and not passed on, so the Sub returns the
        ' same way whether or not a row was written.
        Try
            Sql.CommandText = "UPDATE NETCOM_VirtualServers SET Mappings=@Data , MappingsDate=@Datum WHERE LTRIM(RTRIM(VirtualServer))=@VirtualServer"
            ' The whole document as text, the form LoadXml in the DB loaders parses back.
            Sql.Parameters.AddWithValue("@Data", data.InnerXml)
            ' Sent as a typed parameter, so the column gets the Date value itself rather than its
            ' culture-formatted text.
            Sql.Parameters.AddWithValue("@Datum", MappingsDate)
            Sql.Parameters.AddWithValue("@VirtualServer", VirtualServerName)
            Sql.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            ' Disposes any transaction attached to the command.
            If Sql.Transaction IsNot Nothing Then
                Sql.Transaction.Dispose()
            End If
            ' Closes the caller's connection, so a following DB call needs it reopened.
            If Sql.Connection IsNot Nothing Then
                Sql.Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' ID-keyed counterpart of SavePrinterMappingsToDB. The Integer is concatenated into the WHERE
    ''' text, while the XML and date go as parameters. Errors are caught and the connection closed
    ''' in the same way.
    ''' </summary>
    Public Shared Sub SavePrinterMappingsToDBByIDRecord(ByVal data As XmlDocument, ByVal MappingsDate As Date, ByVal ID As Integer, ByVal Con As SqlConnection)
        Dim Sql As New SqlCommand
        Sql.Connection = Con
        Try
            Sql.CommandText = "UPDATE NETCOM_VirtualServers SET Mappings=@Data , MappingsDate=@Datum WHERE ID=" & ID
            Sql.Parameters.AddWithValue("@Data", data.InnerXml)
            Sql.Parameters.AddWithValue("@Datum", MappingsDate)
            ' An ID with no row updates nothing and raises no error.
            Sql.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            If Sql.Transaction IsNot Nothing Then
                Sql.Transaction.Dispose()
            End If
            If Sql.Connection IsNot Nothing Then
                ' Closes the caller's connection here too.
                Sql.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads only MappingsDate for the named server, trimmed the same way as the name-based loader
    ''' and saver, so the stored date can be checked without loading and parsing the XML.
    ''' </summary>
    Public Shared Function GetDatePrinterMappingFromDB(ByVal VirtualServerName As String, ByVal Con As SqlConnection) As Date
        Dim Sql As New SqlCommand
        Sql.Connection = Con
        Try
            Sql.CommandText = "SELECT MappingsDate FROM NETCOM_VirtualServers WITH (NOLOCK) WHERE LTRIM(RTRIM(VirtualServer))=@VirtualServer"
            Sql.Parameters.AddWithValue("@VirtualServer", VirtualServerName)
            ' Only a holder for the converted value.
            Dim Res As Date = New Date
            Try
                ' ExecuteScalar gives Nothing when no row matches and DBNull when the column is
                ' NULL. The DBNull case fails the Date conversion below and lands in the inner
                ' Catch.
                Dim Value As Object = Sql.ExecuteScalar()
                If Value Is Nothing Then Return NullDate
                Res = Value
                ' Drops the fraction of a second, so a stored 14:05:09.731 becomes 14:05:09. This
                ' matches the precision of the MappingsDate attribute text, which keeps whole
                ' seconds.
                Dim MapDate As New Date(Res.Year, Res.Month, Res.Day, Res.Hour, Res.Minute, Res.Second)
                Return MapDate
            Catch ex As Exception
                ' A missing row, a NULL value, a conversion error and a query error all return
                ' NullDate.
                Return NullDate
            End Try
        Catch ex As Exception
            ' Covers errors raised while the command is being set up, outside the inner Try.
            Return NullDate
        Finally
            ' Cleanup runs after any of the Returns above.
            If Sql.Transaction IsNot Nothing Then
                Sql.Transaction.Dispose()
            End If
            If Sql.Connection IsNot Nothing Then
                ' Closes the caller's connection, as every DB method here does.
                Sql.Connection.Close()
            End If
        End Try
    End Function
End Class
End Namespace
