' Plain data holders with no behaviour of their own. OperatingTime keeps, for each weekday, a
' Boolean plus four nullable times, and a note. PrevodyDaniPartneru keeps three pairs of Double
' values. SearchPair bundles four values that are supplied together when it is constructed.
Imports System.Xml.Serialization



''' <summary>
''' Zavírací doby
''' Null=true - není stanoveno
''' Null=false - zavřeno
''' </summary>
<Serializable()> _
Public Class OperatingTime
	
	''' <summary>
	''' Every weekday repeats this pattern: the Boolean starts as True, and its From, To, BreakFrom
	''' and BreakTo times start as Nothing. A fresh instance therefore has all seven days True and
	''' no times set.
	''' </summary>
	Public Property Monday As Boolean = True
	
	Public Property MondayFrom As DateTime?
	
	Public Property MondayTo As DateTime?
	
	Public Property MondayBreakFrom As DateTime?
	
	Public Property MondayBreakTo As DateTime?
	
	Public Property Tuesday As Boolean = True
	
	Public Property TuesdayFrom As DateTime?
	
	Public Property TuesdayTo As DateTime?
	
	Public Property TuesdayBreakFrom As DateTime?
	
	Public Property TuesdayBreakTo As DateTime?
	
	Public Property Wednesday As Boolean = True
	
	Public Property WednesdayFrom As DateTime?
	
	Public Property WednesdayTo As DateTime?
	
	Public Property WednesdayBreakFrom As DateTime?
	
	Public Property WednesdayBreakTo As DateTime?
	
	Public Property Thursday As Boolean = True
	
	Public Property ThursdayFrom As DateTime?
	
	Public Property ThursdayTo As DateTime?
	
	Public Property ThursdayBreakFrom As DateTime?
	
	Public Property ThursdayBreakTo As DateTime?
	
	Public Property Friday As Boolean = True
	
	Public Property FridayFrom As DateTime?
	
	Public Property FridayTo As DateTime?
	
	Public Property FridayBreakFrom As DateTime?
	
	Public Property FridayBreakTo As DateTime?
	
	Public Property Saturday As Boolean = True
	
	Public Property SaturdayFrom As DateTime?
	
	Public Property SaturdayTo As DateTime?
	
	Public Property SaturdayBreakFrom As DateTime?
	
	Public Property SaturdayBreakTo As DateTime?
	
	Public Property Sunday As Boolean = True
	
	Public Property SundayFrom As DateTime?
	
	Public Property SundayTo As DateTime?
	
	Public Property SundayBreakFrom As DateTime?
	
	Public Property SundayBreakTo As DateTime?
	
	''' <summary>
	''' Starts as an empty string, so a fresh instance returns "" rather than Nothing.
	''' </summary>
	Public Property Note As String = String.Empty
	
End Class

<Serializable()> _
Public Class PrevodyDaniPartneru
	
	''' <summary>
	''' All six values start at zero. Each DanN has a matching DanNPrevod, but nothing in this class
	''' ties the two together.
	''' </summary>
	Public Property Dan1 As Double = 0
	
	Public Property Dan1Prevod As Double = 0
	
	Public Property Dan2 As Double = 0
	
	Public Property Dan2Prevod As Double = 0
	
	Public Property Dan3 As Double = 0
	
	Public Property Dan3Prevod As Double = 0
	
End Class

Public Class SearchPair
	
	Public Property GUID As String
	
	Public Property Kod As String = ""
	
	Public Property Vyrobce As String = ""
	
	Public Property Amount As Integer
	
	''' <summary>
	''' This is the only constructor, so a SearchPair cannot be created without all four values. It
	''' overwrites the "" defaults of Kod and Vyrobce, even when Nothing is passed.
	''' </summary>
	Public Sub New(guid As String, kod As String, vyrobce As String, amount As Integer)
		Me.GUID = guid
		Me.Kod = kod
		Me.Vyrobce = vyrobce
		Me.Amount = amount
	End Sub
	
	
End Class
