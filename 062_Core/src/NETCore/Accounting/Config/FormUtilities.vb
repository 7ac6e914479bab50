' Provides one helper that fills an Infragistics combo from any enum. It uses the numeric value as
' the item value and shows the member name with underscores replaced by spaces.
Imports Infragistics.Win

Namespace NETCore.Accounting.Config

    Public Class FormUtilities

        ''' <summary>Naplní combo hodnotami výčtu (hodnota = číslo, text = název) a vybere SelectedValue.</summary>
        Public Shared Sub ReloadCMB(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal EnumType As Type, ByVal SelectedValue As String, ByVal SortStyle As ValueListSortStyle)
            cbo.Items.Clear()
            ' Aliases share a number, so each value is added only once; ACCOUNTING_TYPES gives one
            ' item for 1000, not two.
            Dim seen As New HashSet(Of Integer)
            For Each v As Object In [Enum].GetValues(EnumType)
                If seen.Add(CInt(v)) Then cbo.Items.Add(CInt(v), [Enum].GetName(EnumType, v).Replace("_", " "))
            Next
            cbo.SortStyle = SortStyle
            ' Val reads the leading number from the string, so a non-numeric SelectedValue becomes
            ' 0.
            cbo.Value = CInt(Val(SelectedValue))
        End Sub

    End Class

End Namespace
