Namespace ClassesVirtualPrintServer

''' <summary>
''' Mappings are keyed by "K_" followed by IDReport. Add, Contains, Delete and the default property
''' must all build the key the same way.
''' </summary>
Public Class PrinterMappings
    Private iCol As New Collection
    Private iMappingsDate As System.DateTime

    ''' <summary>
    ''' Returns the PrinterMappings Date.
    ''' </summary>
    Public ReadOnly Property MappingsDate() As Date
        Get
            Return iMappingsDate
        End Get
    End Property

    ''' <summary>
    ''' Adds the given item to the collection.
    ''' </summary>
    Public Sub Add(ByVal PrinterMapping As PrinterMapping)
        ' A second mapping with an existing IDReport is silently ignored, and the first one added
        ' stays.
        If Not iCol.Contains("K_" & PrinterMapping.IDReport) Then
            iCol.Add(PrinterMapping, "K_" & PrinterMapping.IDReport)
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of items in the Collection.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Return iCol.Count()
        End Get
    End Property

    ''' <summary>
    ''' Returns the value of the item with the specified key.
    ''' </summary>
    Default Public ReadOnly Property ItembyIDReport(ByVal IDReport As Integer) As PrinterMapping
        Get
            ' An absent IDReport throws rather than returning Nothing, so check Contains first.
            ' Delete also throws for an absent key.
            Return DirectCast(iCol("K_" & IDReport), PrinterMapping)
        End Get
    End Property

    ''' <summary>
    ''' Returns the value of the item with the specified index.
    ''' </summary>
    Public ReadOnly Property Item(ByVal Index As Integer) As PrinterMapping
        Get
            ' The underlying Collection is 1-based, so valid indexes run from 1 to Count.
            Return DirectCast(iCol(Index), PrinterMapping)
        End Get
    End Property

    ''' <summary>
    ''' Returns True, if the collection contains the item with the specified key.
    ''' </summary>
    Public Function Contains(ByVal IDReport As Integer) As Boolean
        Return iCol.Contains("K_" & IDReport)
    End Function

    ''' <summary>
    ''' Removes the item with the specified key from the collection.
    ''' </summary>
    Public Sub Delete(ByVal IDReport As Integer)
        iCol.Remove("K_" & IDReport)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the PrinterMappings class.
    ''' </summary>
    Public Sub New(ByVal _MappingDate As Date)
        iMappingsDate = _MappingDate
    End Sub

End Class

End Namespace
