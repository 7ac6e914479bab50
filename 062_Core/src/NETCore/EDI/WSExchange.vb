Namespace NETCore.EDI
''' <summary>Vymena objednavek s dodavatelem (frmOveritObjednavky ji zaklada pro overeni polozek).</summary>
Public Class WSExchange
End Class
End Namespace
