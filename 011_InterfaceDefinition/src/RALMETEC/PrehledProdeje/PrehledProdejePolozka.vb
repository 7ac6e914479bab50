' Holds one flat PrehledProdeje record made of integer IDs, a date, text codes, Decimal quantities
' and prices, and document numbers. PrehledProdejeSeznam collects these records in a SortedList
' keyed by Integer. The record has no parameterless constructor, so every instance goes through
' the single constructor, which assigns all 23 values one by one. Because of this, the property
' defaults (-1, 0, empty string, DateTime.Now) are always replaced before any caller can read
' them.
Imports System.Xml.Serialization


Namespace RALMETEC.PrehledProdeje
	
	''' <summary>
	''' Pozice položky v sestavě měsíčních sumárních tržeb
	''' </summary>
	<Serializable()> _
	Public Class PrehledProdejePolozka
		
		Public Property IDDoklad As Integer = -1
		
		Public Property IDPolozka As Integer = -1
		
		Public Property IDProdukt As Integer = -1
		
		Public Property IDSkupina As Integer = -1
		
		Public Property IDVydejka As Integer = -1
		
		Public Property IDObjednavka As Integer = -1
		
		Public Property IDKontakt As Integer = -1
		
		Public Property IDSklad As Integer = -1
		
		Public Property IDStredisko As Integer = -1
		
		Public Property IDTypDokladu As Integer = -1
		
		''' <summary>
		''' This is an Integer, not a Boolean, so it starts at -1 like the other IDs.
		''' </summary>
		Public Property IDJeStorno As Integer = -1
		
		''' <summary>
		''' DateTime.Now is evaluated when the instance is initialised, and the constructor then
		''' overwrites it with the datum argument.
		''' </summary>
		Public Property Datum As DateTime = DateTime.Now
		
		Public Property KodZbozi As String = String.Empty
		
		Public Property KodZbozi2 As String = String.Empty
		
		Public Property Nazev As String = String.Empty
		
		Public Property MnozstviVydej As Decimal = 0
		
		Public Property CenaMJPoSleve As Decimal = 0
		
		Public Property CenaCelkemPoSleve As Decimal = 0
		
		Public Property CisloDokladu As String = String.Empty
		
		Public Property CisloVydejky As String = String.Empty
		
		Public Property CisloObjednavky As String = String.Empty
		
		Public Property MnozstviVracene As Decimal = 0
		
		Public Property IDDodavatel As Integer = -1
		
		''' <summary>
		''' The parameters must be passed in exactly this order. Eleven Integers come first and
		''' IDDodavatel comes last, after mnozstviVracene, so swapping two arguments of the same
		''' type still compiles but stores values in the wrong properties.
		''' </summary>
		Public Sub New(idDoklad As Integer, _
			               idPolozka As Integer, _
			               idProdukt As Integer, _
			               idSkupina As Integer, _
			               idVydejka As Integer, _
			               idObjednavka As Integer, _
			               idKontakt As Integer, _
			               idSklad As Integer, _
			               idStredisko As Integer, _
			               idTypDokladu As Integer, _
			               idJeStorno As Integer, _
			               datum As DateTime, _
			               kodZbozi As String, _
			               kodZbozi2 As String, _
			               nazev As String, _
			               mnozstviVydej As Decimal, _
			               cenaMJPoSleve As Decimal, _
			               cenaCelkemPoSleve As Decimal, _
			               cisloDokladu As String, _
			               cisloVydejky As String, _
			               cisloObjednavky As String, _
			               mnozstviVracene As Decimal, _
			               idDodavatel As Integer)
			
			Me.IDDoklad = idDoklad
			Me.IDPolozka = idPolozka
			Me.IDProdukt = idProdukt
			Me.IDSkupina = idSkupina
			Me.IDVydejka = idVydejka
			Me.IDObjednavka = idObjednavka
			Me.IDKontakt = idKontakt
			Me.IDSklad = idSklad
			Me.IDStredisko = idStredisko
			Me.IDTypDokladu = idTypDokladu
			Me.IDJeStorno = idJeStorno
			Me.Datum = datum
			Me.KodZbozi = kodZbozi
			Me.KodZbozi2 = kodZbozi2
			Me.Nazev = nazev
			Me.MnozstviVydej = mnozstviVydej
			Me.CenaMJPoSleve = cenaMJPoSleve
			Me.CenaCelkemPoSleve = cenaCelkemPoSleve
			Me.CisloDokladu = cisloDokladu
			Me.CisloVydejky = cisloVydejky
			Me.CisloObjednavky = cisloObjednavky
			Me.MnozstviVracene = mnozstviVracene
			Me.IDDodavatel = idDodavatel
		End Sub
		
	End Class
	
	''' <summary>
	''' Adds no members of its own. Entries stay ordered by their Integer key in ascending order,
	''' and adding a key that is already present throws an ArgumentException.
	''' </summary>
	<Serializable()> _
	Public Class PrehledProdejeSeznam : Inherits SortedList(Of Integer, PrehledProdejePolozka)
	End Class
	
End Namespace
