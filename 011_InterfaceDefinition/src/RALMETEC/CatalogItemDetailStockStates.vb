Namespace RALMETEC

  ''' <summary>
  ''' Marked serializable so stock states can be copied as a whole; the public fields and Sklady are
  ''' included along with the private product ID.
  ''' </summary>
  <System.Serializable()> _
  Public Class CatalogItemDetailStockStates

#Region "Constructors"
    ''' <summary>
    ''' Keeps the field defaults: product and stock IDs -1, amounts 0, and only the main stock
    ''' shown.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary> 
    ''' Create new instance of stock states of a product
    ''' </summary> 
    Public Sub New(ByVal IDProdukt As Integer, _
                    ByVal Sklad_Hlavni_ID As Integer, ByVal Sklad_Hlavni_Nazev As String, ByVal Sklad_Hlavni_Dispozice As Double, ByVal Sklad_Hlavni_Zobrazit As Boolean, _
                    ByVal Sklad_1_ID As Integer, ByVal Sklad_1_Nazev As String, ByVal Sklad_1_Dispozice As Double, ByVal Sklad_1_Zobrazit As Boolean, _
                    ByVal Sklad_2_ID As Integer, ByVal Sklad_2_Nazev As String, ByVal Sklad_2_Dispozice As Double, ByVal Sklad_2_Zobrazit As Boolean, _
                    ByVal Sklad_3_ID As Integer, ByVal Sklad_3_Nazev As String, ByVal Sklad_3_Dispozice As Double, ByVal Sklad_3_Zobrazit As Boolean, _
                    ByVal Sklad_Dodavatel_Nazev As String, ByVal Sklad_Dodavatel_Dispozice As Double, ByVal Sklad_Dodavatel_Zobrazit As Boolean)

      ' The product ID is set only here and has no public accessor in this class.
      Me.iIDProdukt = IDProdukt

      Me.Sklad_Hlavni_ID = Sklad_Hlavni_ID
      Me.Sklad_Hlavni_Nazev = Sklad_Hlavni_Nazev
      Me.Sklad_Hlavni_Dispozice = Sklad_Hlavni_Dispozice
      Me.Sklad_Hlavni_Zobrazit = Sklad_Hlavni_Zobrazit

      Me.Sklad_1_ID = Sklad_1_ID
      Me.Sklad_1_Nazev = Sklad_1_Nazev
      Me.Sklad_1_Dispozice = Sklad_1_Dispozice
      Me.Sklad_1_Zobrazit = Sklad_1_Zobrazit

      Me.Sklad_2_ID = Sklad_2_ID
      Me.Sklad_2_Nazev = Sklad_2_Nazev
      Me.Sklad_2_Dispozice = Sklad_2_Dispozice
      Me.Sklad_2_Zobrazit = Sklad_2_Zobrazit

      Me.Sklad_3_ID = Sklad_3_ID
      Me.Sklad_3_Nazev = Sklad_3_Nazev
      Me.Sklad_3_Dispozice = Sklad_3_Dispozice
      Me.Sklad_3_Zobrazit = Sklad_3_Zobrazit

      Me.Sklad_Dodavatel_Nazev = Sklad_Dodavatel_Nazev
      Me.Sklad_Dodavatel_Dispozice = Sklad_Dodavatel_Dispozice
      Me.Sklad_Dodavatel_Zobrazit = Sklad_Dodavatel_Zobrazit
    End Sub

#End Region

    Private iIDProdukt As Integer = -1

    ''' <summary> Sklad Hlavní - ID </summary>
    Public Sklad_Hlavni_ID As Integer = -1
    ''' <summary> Sklad Hlavní - Name of stock </summary>
    Public Sklad_Hlavni_Nazev As String = ""
    ''' <summary> Sklad Hlavní - Available amount </summary>
    Public Sklad_Hlavni_Dispozice As Double = 0.0
    ''' <summary> Sklad Hlavní - Show in UI </summary>
    Public Sklad_Hlavni_Zobrazit As Boolean = True

    ''' <summary> Sklad 1 - ID </summary>
    Public Sklad_1_ID As Integer = -1
    ''' <summary> Sklad 1 - Name of stock </summary>
    Public Sklad_1_Nazev As String = ""
    ''' <summary> Sklad 1 - Available amount </summary>
    Public Sklad_1_Dispozice As Double = 0.0
    ''' <summary> Sklad 1 - Show in UI </summary>
    Public Sklad_1_Zobrazit As Boolean = False

    ''' <summary> Sklad 2 - ID </summary>
    Public Sklad_2_ID As Integer = -1
    ''' <summary> Sklad 2 - Name of stock </summary>
    Public Sklad_2_Nazev As String = ""
    ''' <summary> Sklad 2 - Available amount </summary>
    Public Sklad_2_Dispozice As Double = 0.0
    ''' <summary> Sklad 2 - Show in UI </summary>
    Public Sklad_2_Zobrazit As Boolean = False

    ''' <summary> Sklad 3 - ID </summary>
    Public Sklad_3_ID As Integer = -1
    ''' <summary> Sklad 3 - Name of stock </summary>
    Public Sklad_3_Nazev As String = ""
    ''' <summary> Sklad 3 - Available amount </summary>
    Public Sklad_3_Dispozice As Double = 0.0
    ''' <summary> Sklad 3 - Show in UI </summary>
    Public Sklad_3_Zobrazit As Boolean = False

    ''' <summary> Sklad Dodavatelský - Name of stock </summary>
    Public Sklad_Dodavatel_Nazev As String = ""
    ''' <summary> Sklad Dodavatelský - Available amount </summary>
    Public Sklad_Dodavatel_Dispozice As Double = 0.0
    ''' <summary> Sklad Dodavatelský - Show in UI </summary>
    Public Sklad_Dodavatel_Zobrazit As Boolean = False

    ''' <summary>
    ''' Sklady is separate from the Sklad_* fields. Neither constructor fills it, so it holds only
    ''' what callers add, keyed by stock ID.
    ''' </summary>
    Public Sklady As New Dictionary(Of Integer, Double)
    ''' <summary>
    ''' Returns the amount for one stock ID, or 0 when the ID is not in Sklady, where the dictionary
    ''' indexer would throw. Keys are unique, so at most one entry is added.
    ''' </summary>
    Default Public ReadOnly Property StavSkladu(ByVal ID As Integer) As Double
      Get
        Dim res As Double = 0.0F
        For Each key As Integer In Sklady.Keys
          If key = ID Then
            res += Sklady(key)
          End If
        Next
        Return res
      End Get
    End Property

    ''' <summary>
    ''' Sums every stock except IDVynechat. An absent ID excludes nothing, and an empty dictionary
    ''' gives 0. Example: {1: 5, 2: 3, 4: 2} with IDVynechat 2 gives 7.
    ''' </summary>
    Public ReadOnly Property StavOstatnichSkladu(ByVal IDVynechat As Integer) As Double
      Get
        Dim res As Double = 0.0F
        For Each key As Integer In Sklady.Keys
          If key <> IDVynechat Then
            res += Sklady(key)
          End If
        Next
        Return res
      End Get
    End Property
  End Class

End Namespace
