' Groups serializable data classes as types nested in CenoveAkce, which declares nothing else. An
' Action carries a validity window and a sorted list of ActionSpecItem entries. Each of those in
' turn holds sorted lists of ActionSpecItemCondition and ActionSpecItemBonusItem entries.
' ActionVerifyItem, ActionSpecItemAvailable and ActionSpecUsed stand alongside as flat records
' tied together by integer IDs such as IDSkupina, IDAkce and IDAkceSpec. The classes only store
' values given through constructors or setters; none of them validates or computes anything.
Imports System.Collections.Generic


Namespace Marketing
Public Class CenoveAkce

    ''' <summary>
    ''' Flat pair of IDSkupina and Mnozstvi, both set by its only constructor.
    ''' </summary>
    <Serializable()> _
    Public Class ActionVerifyItem

        ''' <summary>
        ''' VB names are case-insensitive, so each parameter hides the property of the same name.
        ''' Without Me. these assignments would write the parameters back to themselves; the same
        ''' holds in the constructors below.
        ''' </summary>
        Public Sub New(ByVal IDSkupina As Integer, ByVal Mnozstvi As Double)
            Me.IDSkupina = IDSkupina
            Me.Mnozstvi = Mnozstvi
        End Sub

        Public Property IDSkupina As Integer = -1
        Public Property Mnozstvi As Double = 0
    End Class

    ''' <summary>
    ''' Has no constructor, so it is filled only through setters. Any property left unset keeps -1,
    ''' 0 or _unknown.
    ''' </summary>
    <Serializable()> _
    Public Class ActionSpecItemAvailable
        Public Property IDSkupina As Integer = -1
        Public Property Mnozstvi As Double = 0
        Public Property Typ As InterfaceDefinition.Produkty.Enums.TypKarty = InterfaceDefinition.Produkty.Enums.TypKarty._unknown
        Public Property Pocet As Integer = 0

    End Class

    <Serializable()> _
    Public Class Action
        ''' <summary>
        ''' Kept as a private field rather than a property, so only the five-argument constructor
        ''' can set it, and GetSpecItemHideCondition reads it back. The four-argument constructor
        ''' leaves it False.
        ''' </summary>
        Private SpecItemHideCondition As Boolean = False

        Public Property ID As Integer = -1
        ''' <summary>
        ''' Both bounds default to DateTime.MinValue, but each constructor stores the caller's
        ''' values as given without comparing them.
        ''' </summary>
        Public Property ValidFrom As DateTime = DateTime.MinValue
        Public Property ValidTo As DateTime = DateTime.MinValue
        Public Property Name As String = ""

        ''' <summary>
        ''' SortedList keeps entries ordered by their Integer key and throws ArgumentException when
        ''' Add is given an existing key. The constructors leave it empty for callers to fill.
        ''' </summary>
        Public Property SpecItems As New SortedList(Of Integer, ActionSpecItem)

        Public Sub New(ByVal ID As Integer, ByVal ValidFrom As DateTime, ByVal ValidTo As DateTime, ByVal Name As String)
            Me.ID = ID
            Me.ValidFrom = ValidFrom
            Me.ValidTo = ValidTo
            Me.Name = Name
        End Sub

        ''' <summary>
        ''' Repeats the four-argument body instead of chaining to it, so a change to one constructor
        ''' must be mirrored in the other.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal ValidFrom As DateTime, ByVal ValidTo As DateTime, ByVal Name As String, ByVal SpecItemHideCondition As Boolean)
            Me.ID = ID
            Me.ValidFrom = ValidFrom
            Me.ValidTo = ValidTo
            Me.Name = Name
            Me.SpecItemHideCondition = SpecItemHideCondition
        End Sub

        Public Function GetSpecItemHideCondition() As Boolean
            Return Me.SpecItemHideCondition
        End Function

    End Class

    <Serializable()> _
    Public Class ActionSpecItem
        Public Property ID As Integer = -1
        Public Property IDAkce As Integer = -1
        Public Property Name As String = String.Empty
        Public Property Description As String = String.Empty
        ''' <summary>
        ''' The constructor always overwrites this _NA default with its Eval argument.
        ''' </summary>
        Public Property Eval As InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes = InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes._NA
        Public Property PartnerMustConfirm As Boolean = False
        ''' <summary>
        ''' Both lists start empty for each instance and stay ordered by Integer key. The
        ''' constructor never fills them, so conditions and bonus items are added afterwards.
        ''' </summary>
        Public Property Conditions As New SortedList(Of Integer, ActionSpecItemCondition)
        Public Property BonusItems As New SortedList(Of Integer, ActionSpecItemBonusItem)
        Public Property HideConditions As Boolean = False
        ''' <summary>
        ''' PartnerStatus is not a constructor argument, so every new item starts as Nesplneno until
        ''' a caller sets it.
        ''' </summary>
        Public Property PartnerStatus As InterfaceDefinition.Marketing.Enums.SpecItemReservationStatus = InterfaceDefinition.Marketing.Enums.SpecItemReservationStatus.Nesplneno

        Public Sub New(ByVal ID As Integer, ByVal IDAkce As Integer, ByVal Name As String, ByVal Description As String, ByVal Eval As InterfaceDefinition.Marketing.Enums.SpecItemEvaluationTypes, ByVal PartnerMustConfirm As Boolean, ByVal HideConditions As Boolean)
            Me.ID = ID
            Me.IDAkce = IDAkce
            Me.Name = Name
            Me.Description = Description
            Me.Eval = Eval
            Me.PartnerMustConfirm = PartnerMustConfirm
            Me.HideConditions = HideConditions
        End Sub

    End Class

    <Serializable()> _
    Public Class ActionSpecItemCondition
        Public Property ID As Integer = -1
        ''' <summary>
        ''' TypID records which constructor built the condition: 0 for the IDSkupina form with Kod,
        ''' Znacka and Nazev, 1 for the IDPSkupina/IDPPodskupina form with their names. Properties
        ''' of the other form keep their defaults; for example, with TypID 1, IDSkupina stays -1 and
        ''' Kod stays empty.
        ''' </summary>
        Public Property TypID As Integer = 0
        Public Property IDSkupina As Integer = -1
        Public Property IDPSkupina As Integer = -1
        Public Property IDPPodskupina As Integer = -1
        Public Property Mnozstvi As Double = 0
        Public Property Kod As String = String.Empty
        Public Property Znacka As String = String.Empty
        Public Property Nazev As String = String.Empty
        Public Property NazevPSkupina As String = String.Empty
        Public Property NazevPPodskupina As String = String.Empty
        ''' <summary>
        ''' Neither constructor sets Splneno, so it starts False.
        ''' </summary>
        Public Property Splneno As Boolean = False

        Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal Mnozstvi As Double, ByVal kod As String, ByVal znacka As String, ByVal nazev As String)
            Me.ID = ID
            Me.TypID = 0
            Me.IDSkupina = IDSkupina
            Me.Mnozstvi = Mnozstvi
            Me.Kod = kod
            Me.Znacka = znacka
            Me.Nazev = nazev
        End Sub

        Public Sub New(ByVal ID As Integer, ByVal IDPSkupina As Integer, ByVal IDPPodskupina As Integer, ByVal Mnozstvi As Double, ByVal NazevPSkupina As String, ByVal NazevPPodskupina As String)
            Me.ID = ID
            Me.TypID = 1
            Me.IDPSkupina = IDPSkupina
            Me.IDPPodskupina = IDPPodskupina
            Me.Mnozstvi = Mnozstvi
            Me.NazevPSkupina = NazevPSkupina
            Me.NazevPPodskupina = NazevPPodskupina
        End Sub


    End Class

    <Serializable()> _
    Public Class ActionSpecItemBonusItem
        Public Property ID As Integer = -1
        Public Property IDSkupina As Integer = -1
        Public Property Mnozstvi As Double = 0
        Public Property Cena As Double = 0
        Public Property Typ As InterfaceDefinition.Produkty.Enums.TypKarty = InterfaceDefinition.Produkty.Enums.TypKarty._unknown
        Public Property Kod As String = String.Empty
        Public Property Znacka As String = String.Empty
        Public Property Nazev As String = String.Empty


        ''' <summary>
        ''' The five-argument form leaves Kod, Znacka and Nazev empty. The eight-argument form sets
        ''' the same five values and then those three.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double, ByVal Typ As InterfaceDefinition.Produkty.Enums.TypKarty)
            Me.ID = ID
            Me.IDSkupina = IDSkupina
            Me.Mnozstvi = Mnozstvi
            Me.Cena = Cena
            Me.Typ = Typ
        End Sub
        Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double, ByVal Typ As InterfaceDefinition.Produkty.Enums.TypKarty, ByVal Kod As String, ByVal Znacka As String, ByVal Nazev As String)
            Me.ID = ID
            Me.IDSkupina = IDSkupina
            Me.Mnozstvi = Mnozstvi
            Me.Cena = Cena
            Me.Typ = Typ
            Me.Kod = Kod
            Me.Znacka = Znacka
            Me.Nazev = Nazev
        End Sub
    End Class


    <Serializable()> _
    Public Class ActionSpecUsed
        Public Property ID As Integer = -1
        ''' <summary>
        ''' The only constructor replaces this Now default with its vlozeno argument, so the stored
        ''' time is whatever the caller passes.
        ''' </summary>
        Public Property Vlozeno As DateTime = Now
        Public Property IDPartner As Integer = -1
        Public Property IDAkce As Integer = -1
        Public Property IDAkceSpec As Integer = -1
        Public Property IDOrder As Integer = -1
        ''' <summary>
        ''' Prijato, Odmitnuto and DocasnyZaznam are independent flags, each taken straight from the
        ''' constructor.
        ''' </summary>
        Public Property Prijato As Boolean = False
        Public Property Odmitnuto As Boolean = False
        Public Property DocasnyZaznam As Boolean = False

        Public Sub New(ByVal id As Integer, ByVal vlozeno As DateTime, ByVal iDPartner As Integer, ByVal idAkce As Integer, ByVal idAkceSpec As Integer, ByVal idOrder As Integer, ByVal prijato As Boolean, ByVal odmitnuto As Boolean, ByVal docasnyZaznam As Boolean)
            Me.ID = id
            Me.Vlozeno = vlozeno
            Me.IDPartner = iDPartner
            Me.IDAkce = idAkce
            Me.IDAkceSpec = idAkceSpec
            Me.IDOrder = idOrder
            Me.Prijato = prijato
            Me.Odmitnuto = odmitnuto
            Me.DocasnyZaznam = docasnyZaznam
        End Sub
    End Class

End Class
End Namespace
