' Opens database sessions either from an encrypted XML login script or through an interactive
' connect dialog, and returns the outcome in a ConnectResponse. The script path calls
' GetConnectFile to decrypt and parse the LoginScript attributes into a ConnectFile. It then
' builds a SQL Server connection string and opens and closes a SqlConnection once to test it. The
' dialog path shows frmConnect and, on OK, copies the connections, active ConnectFile and language
' from the shared Connections module. A failure or cancel gives a response with null connections
' and a non-success result.
Imports Ixleza.Controls
Imports System.Xml
Imports System.Data.SqlClient
Imports System.IO


Public Class DBConnector

    ''' <summary>
    ''' The codes are set explicitly; _NoResult (-1) marks a response that no connect attempt has
    ''' set yet.
    ''' </summary>
    Enum ConnectResult
        _NoResult = -1
        ConnectedToServer = 1
        ConnectionCanceled = 9
        ConnectionScriptNotFound = 15
    End Enum
    ''' <summary>
    ''' Settings read from one login script: a main data server and a separate files server, each
    ''' with credentials and a timeout, plus pooling options. The pool defaults match the fallbacks
    ''' GetConnectFile uses.
    ''' </summary>
    Public Class ConnectFile
        Public FileName As String = ""
        Public DBServerName As String = ""
        Public DBDatabaseName As String = ""
        Public DBProvider As String = ""
        Public DBUserName As String = ""
        Public DBUserPwd As String = ""
        ''' <summary>
        ''' Seconds; written into the connection string as Connect Timeout.
        ''' </summary>
        Public DBConTimeout As Integer = 30

        Public DBFilesServerName As String = ""
        Public DBFilesDatabaseName As String = ""
        Public DBFilesUserName As String = ""
        Public DBFilesUserPwd As String = ""
        Public DBFilesConTimeout As Integer = 30

        Public Pooling As Boolean = True
        Public PoolMinSize As Integer = 10
        Public PoolMaxSize As Integer = 200

    End Class

    ''' <summary>
    ''' On a failure or cancel, both connections and ActiveConnectFile are Nothing, so callers must
    ''' check Result before using them.
    ''' </summary>
    Public Class ConnectResponse
        Public ADODB As ADODB.Connection = Nothing
        Public ADODBFiles As ADODB.Connection = Nothing
        Public Result As ConnectResult = ConnectResult._NoResult
        Public ActiveConnectFile As ConnectFile = Nothing
        Public LangID As TSaver.Languages = TSaver.Languages.en


    End Class

    Public Shared Function ConnectToServer(ByVal ScriptFile As String) As ConnectResponse
        Dim CR As New ConnectResponse

        Try
            ' A missing script is reported as ConnectionScriptNotFound instead of being thrown,
            ' which keeps it apart from a connection failure.
            If File.Exists(ScriptFile) = False Then
                CR.ADODB = Nothing
                CR.ADODBFiles = Nothing
                CR.Result = ConnectResult.ConnectionScriptNotFound
                CR.ActiveConnectFile = Nothing
                Return CR
            End If

            Dim CF = GetConnectFile(ScriptFile)
            ' With server S, database D, user U, password P, timeout 30 and pooling on, this gives
            ' server=S;Database=D;User ID=U;password=P;Connect Timeout=30;Pooling=true;Min Pool
            ' Size=10;Max Pool Size=200;.
            Dim ConStr As String = "server=" & CF.DBServerName & ";Database=" &
                    CF.DBDatabaseName & ";User ID=" & _
                        CF.DBUserName & ";password=" & CF.DBUserPwd & ";Connect Timeout=" & CF.DBConTimeout
            ' Only the main data server settings go into this string; the Files_* values are
            ' returned in ActiveConnectFile but are not tested here.
            ConStr = ConStr & IIf(CF.Pooling, ";Pooling=true;Min Pool Size=" & CF.PoolMinSize & ";Max Pool Size=" & CF.PoolMaxSize & ";", ";Pooling=false")


            ' This connection only proves that the server accepts these settings and is closed at
            ' once; if it fails to open, the Catch below returns ConnectionCanceled.
            Dim sqlConn As New SqlClient.SqlConnection(ConStr)
            sqlConn.Open()
            sqlConn.Close()
            sqlConn.Dispose()

            ' These ADODB connections are new and not yet opened.
            CR.ADODB = New ADODB.Connection
            CR.ADODBFiles = New ADODB.Connection

            CR.Result = ConnectResult.ConnectedToServer
            CR.ActiveConnectFile = CF
            ' The script path has no language choice, so English is fixed here.
            CR.LangID = TSaver.Languages.en
            Return CR

        Catch ex As Exception
            CR.ADODB = Nothing
            CR.ADODBFiles = Nothing
            CR.Result = ConnectResult.ConnectionCanceled
            CR.ActiveConnectFile = Nothing
            Return CR
        End Try
    End Function

    Public Shared Function ConnectToServer(ByVal LangID As TSaver.Languages, ByVal AppIcon As Object) As ConnectResponse
        Dim FormConnect As New frmConnect(LangID)
        ' A non-Icon object hides the form's icon, while Nothing leaves the default icon in place.
        If Not AppIcon Is Nothing Then
            If TypeOf AppIcon Is Icon Then
                FormConnect.Icon = AppIcon
            Else
                FormConnect.ShowIcon = False
            End If
        End If
        Dim CR As New ConnectResponse
        ' Any result other than OK, including closing the window, counts as canceled.
        If FormConnect.ShowDialog = Windows.Forms.DialogResult.OK Then
            CR.ADODB = ADODB
            CR.ADODBFiles = ADODBFiles
            CR.Result = ConnectResult.ConnectedToServer
            CR.ActiveConnectFile = ActiveConnectFile
            CR.LangID = FormConnect.LangID
        Else
            CR.ADODB = Nothing
            CR.ADODBFiles = Nothing
            CR.Result = ConnectResult.ConnectionCanceled
            CR.ActiveConnectFile = Nothing

        End If
        ' The form is disposed only after LangID has been read from it.
        FormConnect.Dispose()

        Return CR
    End Function

    Public Shared Function GetConnectFile(ByVal cScriptFile As String) As ConnectFile
        Dim Settings As New ConnectFile
        With Settings
            Try
                Dim Doc As New XmlDocument
                ' The script file is passed through DecryptXMLSetting, and the returned text is
                ' what gets parsed as XML.
                Doc.LoadXml(CryptoGraphy.DecryptXMLSetting(cScriptFile))

                ' Every required attribute sits on the Ixleza7/LoginScript element; a missing
                ' element or attribute throws, and the outer Catch reports the error and rethrows
                ' it.
                .FileName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("ScriptName").Value
                .DBServerName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Data_Server").Value
                .DBDatabaseName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Data_Database").Value
                .DBUserName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Data_Login").Value
                .DBUserPwd = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Data_Password").Value
                ' The timeout attributes are converted implicitly from string to Integer, so a
                ' non-numeric value also throws.
                .DBConTimeout = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Data_TimeOut").Value
                .DBFilesServerName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Files_Server").Value
                .DBFilesDatabaseName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Files_Database").Value
                .DBFilesUserName = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Files_Login").Value
                .DBFilesUserPwd = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Files_Password").Value
                .DBFilesConTimeout = Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("Files_TimeOut").Value

                Try
                    ' Pooling is on only when the value is numerically 1: "0" or "yes" gives
                    ' False, while a missing attribute throws and falls back to True.
                    .Pooling = IIf(Val(Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("ConnectionPooling").Value & "") = 1, True, False)
                Catch ex As Exception
                    .Pooling = True
                End Try

                Try
                    ' Val returns 0 for non-numeric text, so "abc" gives a minimum of 0; only a
                    ' missing attribute reaches the fallback of 10.
                    .PoolMinSize = Val(Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("PoolMinSize").Value & "")
                Catch ex As Exception
                    .PoolMinSize = 10
                End Try

                Try
                    .PoolMaxSize = Val(Doc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes.ItemOf("PoolMaxSize").Value & "")
                Catch ex As Exception
                    .PoolMaxSize = 200
                End Try


            Catch ex As Exception
                ' Shows the error to the user, then rethrows so callers still see the failure.
                Ixleza.Controls.UI.MsgboxTranslated(Err.Description, vbExclamation, Nothing, "")
                Throw
            End Try
        End With
        Return Settings

    End Function

End Class
