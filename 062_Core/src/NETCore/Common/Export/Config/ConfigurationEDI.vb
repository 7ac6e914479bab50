Imports System.IO
Imports System.Xml.Linq

Namespace NETCore.Common.Export.Config

    ''' <summary>
    ''' Konfigurace EDI exportu (účetní systémy a ceníky partnerů). Hodnoty drží společná tabulka klíč/hodnota,
    ''' kterou LoadEDIConfiguration načte ze souboru a SaveEDIConfiguration do něj zapíše. Potomci (nastavení
    ''' jednotlivých exportů) čtou a zapisují své vlastnosti přes GetValue/SetValue pod svým prefixem.
    ''' </summary>
    Public Class ConfigurationEDI

        Private Shared ReadOnly Values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private Shared Loaded As Boolean = False

        Protected Overridable ReadOnly Property Prefix As String
            Get
                Return Me.GetType.FullName
            End Get
        End Property

        Public Shared ReadOnly Property ConfigFile As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "IxleZa", "EDIExport.xml")
            End Get
        End Property

        Public Shared Sub LoadEDIConfiguration()
            SyncLock Values
                Values.Clear()
                If File.Exists(ConfigFile) Then
                    For Each el As XElement In XDocument.Load(ConfigFile).Root.Elements("value")
                        Values(el.@key) = el.Value
                    Next
                End If
                Loaded = True
            End SyncLock
        End Sub

        ''' <param name="AsDefault">Ukládá se vždy do téhož souboru; parametr volající rozlišuje uložení výchozích hodnot.</param>
        Public Shared Sub SaveEDIConfiguration(ByVal AsDefault As Boolean)
            SyncLock Values
                Directory.CreateDirectory(Path.GetDirectoryName(ConfigFile))
                Dim root As New XElement("EDIExport")
                For Each kv In Values
                    root.Add(New XElement("value", New XAttribute("key", kv.Key), kv.Value))
                Next
                root.Save(ConfigFile)
            End SyncLock
        End Sub

        Public Shared Function GetValue(ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
            SyncLock Values
                If Not Loaded Then LoadEDIConfiguration()
                Dim v As String = Nothing
                If Values.TryGetValue(Key, v) Then Return v
                Return DefaultValue
            End SyncLock
        End Function

        Public Shared Sub SetValue(ByVal Key As String, ByVal Value As String)
            SyncLock Values
                If Not Loaded Then LoadEDIConfiguration()
                Values(Key) = Value
            End SyncLock
        End Sub

        Protected Function GetItem(ByVal Name As String, Optional ByVal DefaultValue As String = "") As String
            Return GetValue(Prefix & "." & Name, DefaultValue)
        End Function

        Protected Sub SetItem(ByVal Name As String, ByVal Value As Object)
            SetValue(Prefix & "." & Name, CStr(Value))
        End Sub

        ''' <summary>Cislo ulozene pod jmenem Name (bez hodnoty DefaultValue).</summary>
        Protected Function GetNumber(ByVal Name As String, Optional ByVal DefaultValue As Integer = 0) As Integer
            Return CInt(Val(GetItem(Name, CStr(DefaultValue))))
        End Function

    End Class

    ''' <summary>Nastaveni jednoho exportu (ucetni system, cenik partnera): adresar, kam se exportuje.</summary>
    Public Class ConfigurationExport
        Inherits ConfigurationEDI

        <ComponentModel.Category("Export"), ComponentModel.DisplayName("Adresář exportu")>
        Public Property ExportDir As String
            Get
                Return GetItem("ExportDir", Path.GetTempPath)
            End Get
            Set(value As String)
                SetItem("ExportDir", value)
            End Set
        End Property

    End Class

End Namespace
