' Stand-in for the Windows Media Player library (WMPLib): media items, playlists, transport
' controls and play states, as the parts' call-recording player uses them. Nothing is played
' aloud: a medium is a file whose name and length (read from a WAV header) are known.
Namespace WMPLib

    ''' <summary>
    ''' Only six of the library's play states are defined here; the real enum also has scanning,
    ''' buffering, waiting, transitioning and reconnecting states, which this stub never reports.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsMediaEnded = 8
        wmppsReady = 10
    End Enum

    ''' <summary>One medium: a file, its name without extension, its attributes and its length.</summary>
    Public Interface IWMPMedia
        ReadOnly Property sourceURL As String
        ReadOnly Property name As String
        ReadOnly Property duration As Double
        ReadOnly Property durationString As String
        Function getItemInfo(ByVal bstrItemName As String) As String
        Sub setItemInfo(ByVal bstrItemName As String, ByVal bstrVal As String)
    End Interface

    Public Interface IWMPPlaylist
        ReadOnly Property count As Integer
        ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia
        Sub appendItem(ByVal pIWMPMedia As IWMPMedia)
        Sub clear()
    End Interface

    Public Interface IWMPControls
        Sub play()
        Sub [stop]()
        Sub [next]()
        Sub previous()
    End Interface

    ''' <summary>A medium read from a file.</summary>
    Public Class Media
        Implements IWMPMedia
        Private ReadOnly iInfo As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly iUrl As String
        Private ReadOnly iDuration As Double

        Public Sub New(ByVal Url As String)
            iUrl = Url
            ' Only a PCM WAV header yields a length in this stub, and any other file gets 0; the
            ' real library gives the duration of any format it can open.
            iDuration = WavDuration(Url)
        End Sub

        Public ReadOnly Property sourceURL As String Implements IWMPMedia.sourceURL
            Get
                Return iUrl
            End Get
        End Property

        Public ReadOnly Property name As String Implements IWMPMedia.name
            Get
                Return System.IO.Path.GetFileNameWithoutExtension(iUrl)
            End Get
        End Property

        Public ReadOnly Property duration As Double Implements IWMPMedia.duration
            Get
                Return iDuration
            End Get
        End Property

        ''' <summary>mm:ss (h:mm:ss from one hour on).</summary>
        Public ReadOnly Property durationString As String Implements IWMPMedia.durationString
            Get
                Dim t = TimeSpan.FromSeconds(Math.Round(iDuration))
                Return If(t.TotalHours >= 1, String.Format("{0}:{1:00}:{2:00}", CInt(Math.Floor(t.TotalHours)), t.Minutes, t.Seconds), String.Format("{0:00}:{1:00}", t.Minutes, t.Seconds))
            End Get
        End Property

        Public Function getItemInfo(ByVal bstrItemName As String) As String Implements IWMPMedia.getItemInfo
            Dim v As String = ""
            Return If(iInfo.TryGetValue(bstrItemName, v), v, "")
        End Function

        Public Sub setItemInfo(ByVal bstrItemName As String, ByVal bstrVal As String) Implements IWMPMedia.setItemInfo
            iInfo(bstrItemName) = bstrVal
        End Sub

        ''' <summary>Seconds of a PCM WAV file (data size / byte rate); 0 for any other file.</summary>
        Private Shared Function WavDuration(ByVal Path As String) As Double
            Try
                Using r As New System.IO.BinaryReader(System.IO.File.OpenRead(Path))
                    If New String(r.ReadChars(4)) <> "RIFF" Then Return 0
                    r.ReadInt32()
                    If New String(r.ReadChars(4)) <> "WAVE" Then Return 0
                    Dim ByteRate As Integer = 0
                    While r.BaseStream.Position + 8 <= r.BaseStream.Length
                        Dim Id As New String(r.ReadChars(4))
                        Dim Size As Integer = r.ReadInt32()
                        If Id = "fmt " Then
                            r.ReadInt16() : r.ReadInt16() : r.ReadInt32()
                            ByteRate = r.ReadInt32()
                            r.BaseStream.Seek(Size - 12, System.IO.SeekOrigin.Current)
                        ElseIf Id = "data" Then
                            Return If(ByteRate > 0, Size / ByteRate, 0)
                        Else
                            r.BaseStream.Seek(Size, System.IO.SeekOrigin.Current)
                        End If
                    End While
                End Using
            Catch
            End Try
            Return 0
        End Function
    End Class

End Namespace
