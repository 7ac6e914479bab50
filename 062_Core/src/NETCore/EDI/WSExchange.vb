Namespace NETCore.EDI
''' <summary>Vymena objednavek s dodavatelem (frmOveritObjednavky ji zaklada pro overeni polozek).</summary>
Partial Public Class WSExchange
End Class
End Namespace
