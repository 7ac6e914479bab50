Namespace NETCore.Objednavky
''' <summary>Cast mnozstvi, kterou AutoSplitter vzal z jedne skladove karty.</summary>
Public Class AutoSplitterItem

    ''' <summary>Produkt karty (muze byt jiny produkt skupiny nez rozdelovany).</summary>
    Public ReadOnly Property IDProdukt As Integer
    Public ReadOnly Property IDSkladKarta As Integer
    Public ReadOnly Property QtySplitted As Double

    Public Sub New(ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal QtySplitted As Double)
        Me.IDProdukt = IDProdukt
        Me.IDSkladKarta = IDSkladKarta
        Me.QtySplitted = QtySplitted
    End Sub

End Class
End Namespace
