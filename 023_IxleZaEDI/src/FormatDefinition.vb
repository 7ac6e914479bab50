''' <summary>Záznamy, které import načte ze souboru, než je zapíše do databáze.</summary>
Public Class FormatDefinition

    ''' <summary>Jedna úhrada dokladu.</summary>
    Public Class Uhrada
        Public DatumUhrady As Date
        Public IDDoklad As Integer
        Public Castka As Double
        Public IDMena As Integer
        Public IsCizi As Boolean

        ''' <summary>
        ''' Stores the arguments unchanged; nothing is validated here.
        ''' </summary>
        Public Sub New(ByVal DatumUhrady As Date, ByVal IDDoklad As Integer, ByVal Castka As Double, ByVal IDMena As Integer, ByVal IsCizi As Boolean)
            Me.DatumUhrady = DatumUhrady
            Me.IDDoklad = IDDoklad
            Me.Castka = Castka
            Me.IDMena = IDMena
            Me.IsCizi = IsCizi
        End Sub
    End Class

    ''' <summary>Úhrady od 1.</summary>
    Public Class Uhrady
        ''' <summary>
        ''' Private, so Add is the only way in and every entry is an Uhrada.
        ''' </summary>
        Private ReadOnly Items As New Collection

        Public Sub Add(ByVal Item As Uhrada)
            Items.Add(Item)
        End Sub

        ''' <summary>
        ''' Valid indices for Item run from 1 to Count.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function Item(ByVal Index As Integer) As Uhrada
            ' Uses the 1-based Collection index; an index of 0 or above Count throws instead of
            ' returning Nothing.
            Return CType(Items(Index), Uhrada)
        End Function
    End Class

End Class
