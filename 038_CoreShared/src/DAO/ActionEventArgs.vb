Namespace DAO
''' <summary>Argumenty akci cisteni (022 Cisten, delegat FCisten).</summary>
Public Class ActionEventArgs
    Inherits EventArgs
End Class
End Namespace
