' Holds per-brand display preferences in a sorted list keyed by string, each entry pairing a brand
' id and name with a view, preferred or hide setting.
Namespace RALMETEC
<Serializable()> Public Class BrandPreferenceConfiguration

  Public Property BrandsList As New SortedList(Of String, BrandConfiguration)

  <Serializable()> Public Class BrandConfiguration
    Public Enum BrandPreferences As Integer
      View = 0
      Preffered = 1
      Hide = 2
    End Enum

    ''' <summary>
    ''' Defaults of -1, an empty name and View stay until a caller assigns them.
    ''' </summary>
    Public Property IDBrand As Integer = -1
    Public Property BrandName As String = String.Empty
    Public Property Configuration As BrandPreferences = BrandPreferences.View
  End Class

End Class
End Namespace
