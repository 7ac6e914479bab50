Namespace DAO
''' <summary>
''' Podminky hledani vozidel podle polozek (022 Autodoplnovani.TecDocVozidlaPodlePoloz): clanky
''' katalogu (articleId), k nimz se hledaji pripojena vozidla.
''' </summary>
Public Class SearchConditions
    Public Property articleIds As New List(Of Long)
End Class
End Namespace
