' Appends timestamped text to daily log files, one file per category and day, in a folder fixed
' when the logger is built. There are two shared instances: WebLogger writes to the web
' application's log subfolder and FormsLogger to the process's current directory. Each write opens
' a StreamWriter in append mode, writes one entry and closes it. Every I/O error is caught, so
' logging never throws to callers. LogADC and LogK2 write only when their appSettings key is
' "true" or "1"; the other methods always write.
Imports System.IO
Imports System.Web

Namespace Logging
Public NotInheritable Class Logger

    Public Enum LoggerType
        Forms
        Web
    End Enum

    ''' <summary>
    ''' Both instances are built when the class is first used. If there is no current request at
    ''' that moment, the Web constructor fails inside its Try and _folder keeps its default.
    ''' </summary>
    Public Shared WebLogger As New Logger(LoggerType.Web)
    Public Shared FormsLogger As New Logger(LoggerType.Forms)

    Private _loggerType As LoggerType = LoggerType.Web
    ''' <summary>
    ''' This relative default is used only when the constructor fails before it assigns a folder.
    ''' </summary>
    Private _folder As String = "log"
    Private _logADC As Boolean = False
    Private _logK2 As Boolean = False

    Public Sub New(ByVal loggerType As LoggerType)
        Try
            _loggerType = loggerType

            If loggerType = LoggerType.Web Then
                ' MapPath("~") gives the application root, so web logs go to its log subfolder.
                _folder = HttpContext.Current.Server.MapPath("~") & "\log"
            Else
                ' Forms logs go straight into the working directory, with no log subfolder.
                _folder = System.IO.Directory.GetCurrentDirectory
            End If

            _logADC = False
            Try
                ' Prefixing "" turns a missing key into an empty string, so ToLower cannot fail.
                ' The comparison then accepts "true" in any letter case, or "1".
                Dim s As String = "" & System.Configuration.ConfigurationManager.AppSettings("LogADC")
                s = s.ToLower()
                _logADC = (s = "true" Or s = "1")
            Catch ex As Exception
                _logADC = False
            End Try

            Try
                Dim s As String = "" & System.Configuration.ConfigurationManager.AppSettings("LogK2")
                s = s.ToLower()
                _logK2 = (s = "true" Or s = "1")
            Catch ex As Exception
                _logADC = False
            End Try

        Catch ex As Exception
        End Try
    End Sub

    Public Sub LogTD(ByVal Text As String)
        Dim sw As StreamWriter = Nothing

        Try
            ' The file name carries today's date as yyyyMMdd, so a new file starts each day and
            ' later calls that day append to it. Each line starts with a dd.MM.yy HH:mm:ss stamp.
            sw = New StreamWriter(_folder & "\_td_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt", True)
            sw.WriteLine(System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & Text)
        Catch ex As Exception
        Finally
            Try
                ' sw is Nothing when opening the file failed, so Close and Dispose each sit in
                ' their own Try to keep Finally from throwing.
                sw.Close()
            Catch ex As Exception
            End Try
            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Public Sub LogADC(ByVal Text As String)
        ' This returns early unless the LogADC setting was on when the constructor ran; the
        ' setting is never read again.
        If Not _logADC Then Return
        Dim sw As StreamWriter = Nothing

        Try
            sw = New StreamWriter(_folder & "\_adc_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt", True)
            sw.WriteLine(System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & Text)
        Catch ex As Exception
        Finally
            Try
                sw.Close()
            Catch ex As Exception
            End Try
            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Public Sub LogADCException(ByVal text As String, ByVal exc As Exception)
        ' This goes to the daily _adc_error_ file and, unlike LogADC, is not gated by the LogADC
        ' setting.
        LogException(text, exc, "_adc_error_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt")
    End Sub

    Public Sub LogInfo(ByVal Text As String)
        Dim sw As StreamWriter = Nothing

        Try
            sw = New StreamWriter(_folder & "\_info_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt", True)
            sw.WriteLine(System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & Text)
        Catch ex As Exception
        Finally
            Try
                sw.Close()
            Catch ex As Exception
            End Try
            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Public Sub LogK2(ByVal Text As String)
        ' This returns early unless the LogK2 setting was on when the constructor ran.
        If Not _logK2 Then Return
        Dim sw As StreamWriter = Nothing

        Try
            sw = New StreamWriter(_folder & "\_k2_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt", True)
            sw.WriteLine(System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & Text)
        Catch ex As Exception
        Finally
            Try
                sw.Close()
            Catch ex As Exception
            End Try
            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try

    End Sub

    Public Sub LogHartError(ByVal text As String)
        ' Writes only the text, with no exception details, to the daily _error_hart_ file.
        LogError(text, "_error_hart_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt")
    End Sub

    ''' <summary>
    ''' fileName is relative to _folder; each call writes one timestamped line.
    ''' </summary>
    Private Sub LogError(ByVal text As String, ByVal fileName As String)
        Dim sw As StreamWriter = Nothing
        Try

            sw = New StreamWriter(_folder & "\" & fileName, True)
            sw.WriteLine(System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & text)

        Catch ex As Exception
        Finally
            Try
                sw.Close()
            Catch ex As Exception
            End Try

            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Public Sub LogAPSiException(ByVal text As String, ByVal exc As Exception)
        LogException(text, exc, "_error_apsi_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt")
    End Sub

    Public Sub LogException(ByVal text As String, ByVal exc As Exception)
        ' Writes to the same daily _error_web_ file name as LogExceptionWithPath, under _folder
        ' alone.
        LogException(text, exc, "_error_web_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt")
    End Sub

    Public Sub LogExceptionWithPath(ByVal text As String, ByVal exc As Exception, ByVal rootPath As String)
        ' rootPath is joined straight onto the front of _folder, with no separator added.
        LogException(text, exc, "_error_web_" & System.DateTime.Now().Date().ToString("yyyyMMdd") & ".txt", rootPath)
    End Sub

    ''' <summary>
    ''' Writes a header with the time and text, then the exception's message, source, target site
    ''' and stack trace. Only one level of InnerException follows.
    ''' </summary>
    Private Sub LogException(ByVal text As String, ByVal exc As Exception, ByVal fileName As String, Optional ByVal rootPath As String = "")
        Dim output As String = ""
        Dim sw As StreamWriter = Nothing

        Try
            sw = New StreamWriter(rootPath & _folder & "\" & fileName, True)
            ' The type check is exact, so subclasses of HttpException take the general branch.
            ' This branch also adds HttpCode and ErrorCode and reads the current request's path
            ' without a null check.
            If exc.GetType() = GetType(System.Web.HttpException) Then
                Dim httpExc As System.Web.HttpException = exc
                output = System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & text & vbCrLf &
                         "Request.path: " & HttpContext.Current.Request.Path & vbCrLf &
                         "Exception: " & httpExc.Message & vbCrLf &
                         "Source: " & httpExc.Source & vbCrLf &
                         "TargetSite: " & httpExc.TargetSite.ToString & vbCrLf &
                         "HttpCode: " & httpExc.GetHttpCode() & vbCrLf &
                         "ErrorCode: " & httpExc.ErrorCode & vbCrLf &
                         "StackTrace:" & httpExc.StackTrace.ToString & vbCrLf
                sw.WriteLine(output)
                If httpExc.InnerException IsNot Nothing Then
                    output = "InnerException: " & httpExc.InnerException.Message & vbCrLf &
                              "Source: " & httpExc.InnerException.Source & vbCrLf &
                              "TargetSite: " & System.Convert.ToString(httpExc.InnerException.TargetSite) & vbCrLf &
                              "StackTrace:" & httpExc.InnerException.StackTrace & vbCrLf
                    sw.WriteLine(output)
                End If
            Else
                output = System.DateTime.Now().ToString("dd.MM.yy HH:mm:ss") & ": " & text & vbCrLf
                ' The request path is added only while a request is in progress, so Forms callers
                ' get no path line.
                If Not IsNothing(System.Web.HttpContext.Current) Then
                    output += "Request.path: " & Web.HttpContext.Current.Request.Path & vbCrLf
                End If
                ' Each optional part is checked for Nothing, so a missing source, target site or
                ' stack trace just leaves its line out.
                If Not IsNothing(exc.Message) Then
                    output += "Exception: " & exc.Message & vbCrLf
                End If
                If Not IsNothing(exc.Source) Then
                    output += "Source: " & exc.Source & vbCrLf
                End If
                If Not IsNothing(exc.TargetSite) Then
                    output += "TargetSite: " & exc.TargetSite.ToString() & vbCrLf
                End If
                If Not IsNothing(exc.StackTrace) Then
                    output += "StackTrace:" & exc.StackTrace.ToString & vbCrLf
                End If
                sw.WriteLine(output)
                ' Only the first InnerException is written; deeper nesting is not followed.
                If exc.InnerException IsNot Nothing Then
                    output = "InnerException: " & exc.InnerException.Message & vbCrLf &
                              "Source: " & exc.InnerException.Source & vbCrLf &
                              "TargetSite: " & System.Convert.ToString(exc.InnerException.TargetSite) & vbCrLf &
                              "StackTrace:" & exc.InnerException.StackTrace & vbCrLf
                    sw.WriteLine(output)
                End If
            End If

        Catch ex As Exception
        Finally
            Try
                ' sw is Nothing if opening the file failed, so Close and Dispose are each guarded
                ' separately.
                sw.Close()
            Catch ex As Exception
            End Try

            Try
                sw.Dispose()
            Catch ex As Exception
            End Try
        End Try
    End Sub
End Class
End Namespace
