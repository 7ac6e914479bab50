' Faktury keeps Faktura records in a Visual Basic Collection keyed by Doklad, and it offers lookup
' by key or position.
Namespace Export.MoneyFakturyPrijate
Public Class Faktury
	''Doklad
	Private icol As Collection = New Collection
	Public Sub Add(faktura As Faktura)
		' A record whose Doklad is already present is silently skipped, so the first one added
		' wins. Collection keys compare case-insensitively.
		If Not(icol.Contains(faktura.Doklad)) then
			icol.Add(faktura, faktura.Doklad)
		End If
	End Sub
	Public ReadOnly Property Count() as Integer
		Get
			return icol.Count
		End Get
	End Property
	Public ReadOnly Property Contains(ByVal key As String) As Boolean
		Get
			return icol.Contains(key)
		End Get
	End Property
	''' <summary>
	''' Collection positions start at 1, so valid indexes run from 1 to Count.
	''' </summary>
	Public ReadOnly Property item(ByVal index As Integer) As Faktura
		Get
			return CType(icol(index), Faktura)
		End Get
	End Property
	Public ReadOnly Property item(ByVal key As String) As Faktura
		Get
			return CType(icol(key), Faktura)
		End Get
	End Property
	Public Sub New()
	End Sub
	''' <summary>
	''' This returns the inner Collection itself, so items added through it skip the duplicate check
	''' in Add.
	''' </summary>
	Public ReadOnly Property Colection() as Collection
        Get
            Return icol
        End Get
    End Property

End Class
End Namespace
