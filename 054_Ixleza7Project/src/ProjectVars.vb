''' <summary>
''' Holds the logged-in user's ID, contact data and permission flags, filled by ProjectUsers.LogIn;
''' the defaults -1, "" and False stay until a login succeeds.
''' </summary>
Public Module ProjectVars

    Public iIDUser As Integer = -1
    Public iUserName As String = ""
    Public iUserEmail As String = ""
    Public iUserPhone As String = ""
    Public iUserAllow_Projects As Boolean = False
    Public iUserAllow_TaskManager As Boolean = False
    Public iUserAllow_Charts As Boolean = False
    Public iUserAllow_Setting As Boolean = False
    Public iUserAllow_Users As Boolean = False


End Module
