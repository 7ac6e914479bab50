' Codes for how a user signs in: name and password, or card.
Namespace Enums
Public Enum LoginTypes
    NamePassword = 1
    Card = 2
End Enum
End Namespace
