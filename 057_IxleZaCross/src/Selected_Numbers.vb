''' <summary>
''' Vybrana ID po typech (vlastni cisla, cisla vyrobcu, spojeni), jak je hromadne upravy
''' (dr_Delete, dr_Nazev, dr_Vyrobce) prebiraji: Item(typ) je pocet, Item(typ, index) ID.
''' </summary>
Public Class Selected_Numbers

    Public Enum sn_TypCisla
        sn_Vlastni = 1
        sn_Vyrobce = 2
        sn_Spojeni = 3
    End Enum

    Private ReadOnly Seznam As New Dictionary(Of sn_TypCisla, List(Of Integer))

    Private Function Cisla(ByVal Typ As sn_TypCisla) As List(Of Integer)
        If Not Seznam.ContainsKey(Typ) Then Seznam(Typ) = New List(Of Integer)
        Return Seznam(Typ)
    End Function

    ''' <summary>Pocet vybranych ID daneho typu.</summary>
    Default Public ReadOnly Property Item(ByVal Typ As sn_TypCisla) As Integer
        Get
            Return Cisla(Typ).Count
        End Get
    End Property

    ''' <summary>Vybrane ID daneho typu na pozici Index.</summary>
    Default Public ReadOnly Property Item(ByVal Typ As sn_TypCisla, ByVal Index As Integer) As Integer
        Get
            Return Cisla(Typ)(Index)
        End Get
    End Property
End Class
