' RecipientModule in the Odberatele namespace has no members and no behavior.
Namespace Odberatele
Public Class RecipientModule

End Class
End Namespace
