' Holds Td2Aci entries, each pairing a TdId with an AciId and typed Shortcut or Node. Two
' read-only properties return the entries filtered by type.
Namespace RALMETEC
''' <summary>
''' Konfigurace vyrobniho kalibrace
''' </summary>
''' <remarks>
''' serializovatelne
''' </remarks>
<Serializable()> Public Class Td2AciConfiguration
  Public Property Td2AciList As New List(Of Td2Aci)

  Public ReadOnly Property Td2AciShortcuts As List(Of Td2Aci)
    Get
      ' Builds a new list on every read, in source order. Changes to the result do not affect
      ' Td2AciList, and each read rescans it.
      Dim aResult As New List(Of Td2Aci)
      For Each _td2aci As Td2Aci In Td2AciList
        If _td2aci.Typ = Td2AciTyp.Shortcut Then
          aResult.Add(_td2aci)
        End If
      Next
      Return aResult
    End Get
  End Property
  Public ReadOnly Property Td2AciNodes As List(Of Td2Aci)
    Get
      Dim aResult As New List(Of Td2Aci)
      For Each _td2aci As Td2Aci In Td2AciList
        If _td2aci.Typ = Td2AciTyp.Node Then
          aResult.Add(_td2aci)
        End If
      Next
      Return aResult
    End Get
  End Property

  <Serializable()> Public Class Td2Aci
    ''' <summary>
    ''' These defaults are always overwritten, because the only constructor takes all three values.
    ''' </summary>
    Public Property Typ As Td2AciTyp = Td2AciTyp.Shortcut
    Public Property TdId As Integer = -1
    Public Property AciId As Integer = -1

    Public Sub New(typ As Td2AciTyp, tdid As Integer, aciid As Integer)
      Me.Typ = typ
      Me.TdId = tdid
      Me.AciId = aciid
    End Sub
  End Class

  Public Enum Td2AciTyp As Integer
    Shortcut = 1
    Node = 2
  End Enum

End Class
End Namespace
