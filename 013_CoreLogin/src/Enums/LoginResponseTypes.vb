' Result codes a login attempt reports, with -1 reserved for _NA.
Namespace Enums
Public Enum LoginResponseTypes
    _NA = -1
    UserLogedIn = 1
    AccesDenied = 2
End Enum
End Namespace
