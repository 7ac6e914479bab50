''' <summary>
''' Rozšíření komponenty Infragistics.Win.ValueListItemsCollection
''' </summary>
Friend Module ValueListItemsCollectionExtension
    ''' <summary>
    ''' Zjištuje, zda hodnota ItemData existuje mezi prvky ValueListItemsCollection
    ''' </summary>
    ''' <param name="ValueListItemsCollection">Kolekce položek</param>
    ''' <param name="ItemData">Hodnota položky ke zjištění</param>
    ''' <returns>True pokud existuje</returns>
    <System.Runtime.CompilerServices.Extension()> _
    Public Function ExistItemByValue(ByRef ValueListItemsCollection As Infragistics.Win.ValueListItemsCollection, ByVal ItemData As String) As Boolean
        ' Iterates by the collection's Count but reads items through the owning ValueList, so both
        ' must refer to the same list.
        For cnt1 As Integer = 0 To ValueListItemsCollection.Count - 1 Step 1
            If ItemData = ValueListItemsCollection.ValueList.ValueListItems(cnt1).DataValue Then
                Return True
            End If
        Next
        ' Also reached for an empty collection.
        Return False
    End Function

    ''' <summary>
    ''' Zjištuje, zda hodnota ItemData existuje mezi vybrannými prvky ValueListItemsCollection
    ''' </summary>
    ''' <param name="ValueListItemsCollection">Kolekce položek</param>
    ''' <param name="ItemData">Hodnota položky ke zjištění</param>
    ''' <returns>True pokud existuje</returns>
    <System.Runtime.CompilerServices.Extension()> _
    Public Function ExistSelectedItemByValue(ByRef ValueListItemsCollection As Infragistics.Win.ValueListItemsCollection, ByVal ItemData As String) As Boolean
        ' Only checked items of the owning ValueList are searched, so a value present but
        ' unchecked returns False.
        For cnt1 As Integer = 0 To ValueListItemsCollection.ValueList.CheckedItems.Count - 1 Step 1
            If ItemData = ValueListItemsCollection.ValueList.CheckedItems(cnt1).DataValue Then
                Return True
            End If
        Next
        ' Also returned when nothing is checked.
        Return False
    End Function

End Module
