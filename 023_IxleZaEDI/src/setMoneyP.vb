''' <summary>
''' Declares the public class setMoneyP with no members in this declaration.
''' </summary>
Public Class setMoneyP

End Class
