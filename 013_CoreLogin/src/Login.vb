' Shows a login dialog, stores the connection settings and language it was given, and returns a
' response that pairs an outcome code with the module-level User. The settings live in shared
' fields, so every later read of Connection builds its connection string from the values passed in
' the most recent LogInIxleza call. Each read of Connection opens a new pooled connection, or
' yields Nothing if opening fails. Close later releases a reader and its command's connection.
' ActiveUser carries one user's identifiers, credentials, interface type and blocked modules, and
' UserSetting turns a semicolon-separated string into that module set.
Imports System.Data.SqlClient
Imports Core.Login.Enums

''' <summary>
''' Shared state: the connection settings and language last passed to LogInIxleza apply to every
''' later use of Connection in the process.
''' </summary>
Public Class Login
    ''' <summary>
    ''' Replaced on each LogInIxleza call; Connection reads its fields again on every access.
    ''' </summary>
    Public Shared cf As Core.DBConnector.DBConnector.ConnectFile = New Core.DBConnector.DBConnector.ConnectFile()
    Public Shared LangID As Ixleza.Controls.TSaver.Languages
    ''' <summary>
    ''' Both branches return the same User value and differ only in Response: UserLogedIn for an OK
    ''' dialog result, and AccesDenied for any other result.
    ''' </summary>
    Public Shared Function LogInIxleza(ByVal ConnectionToServer As Core.DBConnector.DBConnector.ConnectFile, ByVal LangID As Ixleza.Controls.TSaver.Languages) As LoginReponse
        ' Stored before the dialog is created, so anything that reads Connection or LangID while
        ' the dialog is open already sees the new values.
        cf = ConnectionToServer
        ' Qualified because the parameter of the same name hides the shared field.
        Login.LangID = LangID
        Dim Dlg As dlgLogin = New dlgLogin()

        Dim Stru As LoginReponse

        If Dlg.ShowDialog <> Windows.Forms.DialogResult.OK Then

            Stru.User = User
            Stru.Response = LoginResponseTypes.AccesDenied

        Else
            'userloged in
            Stru.User = User
            Stru.Response = LoginResponseTypes.UserLogedIn
        End If
        ' Disposed explicitly because ShowDialog does not dispose the form when it closes.
        Dlg.Dispose()

        Return Stru
    End Function

    ''' <summary>
    ''' A value type, so copies of a response all refer to the same ActiveUser object.
    ''' </summary>
    Public Structure LoginReponse
        Public Response As LoginResponseTypes
        Public User As ActiveUser
    End Structure


    ''' <summary>
    ''' Each read opens a new connection that the caller owns and must close; with Pooling=true,
    ''' closing it returns it to the pool. Any failure is caught and turned into Nothing, so callers
    ''' must check for Nothing before using the connection.
    ''' </summary>
    Public Shared ReadOnly Property Connection() As SqlConnection
        Get
            Dim ret As SqlConnection
            Dim sqlCon As SqlConnection
            Dim Cs As String
            Try
                ' Field values are concatenated as they are. For example, server srv1 and database
                ' Sales give "server=srv1;Database=Sales;User ID=…;password=…;Pooling=true".
                Cs = "server=" & cf.DBServerName & _
                    ";Database=" & cf.DBDatabaseName & ";User ID=" & cf.DBUserName & ";password=" & cf.DBUserPwd & ";Pooling=true"
                sqlCon = New SqlConnection(Cs)
                sqlCon.Open()
                ret = sqlCon
            Catch ex As Exception
                ret = Nothing
            End Try

            Return ret
        End Get

    End Property

    ''' <summary>
    ''' Closes the reader, then the command's connection, then disposes the command. Either argument
    ''' may be Nothing and is then skipped, but a command that is passed must have its Connection
    ''' set.
    ''' </summary>
    Public Shared Sub Close(ByVal rd As SqlDataReader, ByVal cm As SqlCommand)
        If rd IsNot Nothing Then
            rd.Close()
        End If
        If cm IsNot Nothing Then
            cm.Connection.Close()
            cm.Dispose()
        End If
    End Sub

End Class

Module mdLogin
    ''' <summary>
    ''' This stays Nothing until something in the assembly sets it. LogInIxleza passes it on
    ''' unchanged.
    ''' </summary>
    Friend User As ActiveUser = Nothing
End Module

''' <summary>
''' Only IDPhoneLine and InterfaceType have setters, but the public i-prefixed backing fields can
''' also be written directly.
''' </summary>
Public Class ActiveUser
    ''' <summary>
    ''' Created once and shared by every caller, so setting IDPhoneLine or InterfaceType on either
    ''' user affects every holder of that user.
    ''' </summary>
    Public Shared UserEShop As New ActiveUser(-55, -1, -1, "EShop", "", False, "", 0, 0, LoginTypes.NamePassword, Enums.InterfaceTypes.Server, UserSetting.GetUserBlockedModules(""))
    Public Shared UserEDI As New ActiveUser(-65, -1, -1, "EDI", "", False, "", 0, 0, LoginTypes.NamePassword, Enums.InterfaceTypes.Server, UserSetting.GetUserBlockedModules(""))
    Public iID As Integer
    Public iIDAccount As Integer
    Public iIDGroup As Integer
    ''' <summary>
    ''' The constructor does not set this field, so it keeps -1 until it is assigned.
    ''' </summary>
    Public iIDPhoneLine As Integer = -1
    Public iUserName As String
    Public iGroupName As String
    Public iIsSupervisor As Boolean
    Public iUserPwd As String
    Public iUserPin As Integer
    Public iIDApproving As Integer
    Public iLoginType As LoginTypes
    Public iInterfaceType As InterfaceTypes
    Public iBlockedModules As Collection
    ''' <summary>
    ''' Stores the given Collection itself, so later changes the caller makes to that collection
    ''' show in BlockedModules.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, _
                   ByVal IDAccount As Integer, _
                   ByVal IDGroup As Integer, _
                   ByVal UserName As String, _
                   ByVal GroupName As String, _
                   ByVal IsSupervisor As Boolean, _
                   ByVal UserPwd As String, _
                   ByVal UserPin As Integer, _
                   ByVal IDApproving As Integer, _
                   ByVal LoginType As LoginTypes, _
                   ByVal InterfaceType As InterfaceTypes, _
                   ByVal BlockedModules As Collection)
        iID = ID
        iIDAccount = IDAccount
        iIDGroup = IDGroup
        iUserName = UserName
        iGroupName = GroupName
        iIsSupervisor = IsSupervisor
        iUserPwd = UserPwd
        iUserPin = UserPin
        iIDApproving = IDApproving
        iLoginType = LoginType
        iInterfaceType = InterfaceType
        iBlockedModules = BlockedModules
    End Sub

    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property
    Public ReadOnly Property IDAccount() As Integer
        Get
            Return iIDAccount
        End Get
    End Property
    Public ReadOnly Property IDGroup() As Integer
        Get
            Return iIDGroup
        End Get
    End Property
    Public Property IDPhoneLine() As Integer
        Get
            Return iIDPhoneLine
        End Get
        Set(ByVal value As Integer)
            iIDPhoneLine = value
        End Set
    End Property
    Public ReadOnly Property UserName() As String
        Get
            Return iUserName
        End Get
    End Property
    Public ReadOnly Property GroupName() As String
        Get
            Return iGroupName
        End Get
    End Property
    Public ReadOnly Property IsSupervisor() As Boolean
        Get
            Return iIsSupervisor
        End Get
    End Property

    Public ReadOnly Property UserPwd() As String
        Get
            Return iUserPwd
        End Get
    End Property

    Public ReadOnly Property UserPin() As Integer
        Get
            Return iUserPin
        End Get
    End Property
    Public ReadOnly Property IDApproving() As Integer
        Get
            Return iIDApproving
        End Get
    End Property
    Public ReadOnly Property LoginType() As LoginTypes
        Get
            Return iLoginType
        End Get
    End Property
    Public Property InterfaceType() As InterfaceTypes
        Get
            Return iInterfaceType
        End Get
        Set(ByVal value As InterfaceTypes)
            iInterfaceType = value
        End Set
    End Property
    Public ReadOnly Property BlockedModules() As Collection
        Get
            Return iBlockedModules
        End Get
    End Property
End Class

Public Class UserSetting

    ''' <summary>
    ''' Keeps each non-empty piece once, keyed by its own text. A string without a semicolon gives
    ''' an empty Collection: "A" yields nothing, while "A;B;A;" yields A and B.
    ''' </summary>
    Public Shared Function GetUserBlockedModules(ByVal ModulesString As String) As Collection
        Dim RetVal As New Collection

        ' Appending "" lets Trim accept Nothing, and AndAlso keeps Contains from being called on
        ' Nothing.
        If Trim(ModulesString & "").Length > 0 AndAlso ModulesString.Contains(";") Then
            Dim Modules() As Object = ModulesString.Split(";")
            Dim i As Integer = 0
            For i = 0 To Modules.Length - 1
                ' Add uses the module text as both item and key, so Contains finds a repeat by key
                ' and it is skipped instead of raising a duplicate-key error.
                If Modules(i).ToString.Length > 0 And Not (RetVal.Contains(Modules(i))) Then
                    RetVal.Add(Modules(i), Modules(i))
                End If
            Next
        End If
        Return RetVal
    End Function

End Class
