' Keeps the selected product IDs in an array that grows by one for each added ID and is Nothing
' when empty. Add skips IDs that are not positive or are already present, found by a linear scan
' through Count and Item. Clear and ClearAll reset the array to Nothing.
Imports Core.NETCore

Public Class Selected_Numbers

#Region " Class - Skupina"
    ''' <summary>
    ''' Nothing stands for an empty selection; Count and Add rely on the exception it causes to
    ''' detect that.
    ''' </summary>
    Dim Produkty() As cl_Produkt = Nothing

    Private Class cl_Produkt
        Public ID As Integer
    End Class

    Public Enum sn_TypCisla
        ''' <summary>
        ''' Produkt
        ''' </summary>
        sn_Produkt = 1
    End Enum

    ''' <summary>
    ''' Definuje počet položek vybraných v zůstakamu podle požadovaného typu položky
    ''' </summary>
    Default Public ReadOnly Property Count(ByVal Typ As sn_TypCisla) As Integer
        Get
            Select Case Typ
                Case sn_TypCisla.sn_Produkt
                    Try
                        ' On Nothing the Length access throws, and the catch reports 0.
                        Count = Produkty.Length
                    Catch : Count = 0
                    End Try
            End Select
        End Get
    End Property
    Public ReadOnly Property Item(ByVal Typ As sn_TypCisla, ByVal Index As Integer) As Integer
        Get
            Select Case Typ
                Case sn_TypCisla.sn_Produkt
                    ' Index is zero-based. An index past the end, or any index while the selection
                    ' is empty, throws.
                    Return Produkty(Index).ID
            End Select
        End Get
    End Property
    Public Sub Add(ByVal Typ As sn_TypCisla, ByVal CisloID As Integer)
        Dim index As Integer
        ' Example: on an empty selection, Add(sn_Produkt, 5) stores 5 at index 0, and
        ' Add(sn_Produkt, 7) grows the array to two. A second 7, or a 0, is ignored.
        If CisloID > 0 And Not TestExist(Typ, CisloID) Then
            Select Case Typ
                Case sn_TypCisla.sn_Produkt
                    Try
                        ' When the array is Nothing the catch creates one element and index stays
                        ' 0, so the ReDim below keeps a length of one.
                        index = Produkty.Length
                    Catch
                        ReDim Preserve Produkty(0)
                    End Try
                    ReDim Preserve Produkty(index)
                    Produkty(index) = New cl_Produkt
                    Produkty(index).ID = CisloID
            End Select
        End If
    End Sub
    Public Sub Clear(ByVal Typ As sn_TypCisla)
        Select Case Typ
            Case sn_TypCisla.sn_Produkt
                Produkty = Nothing
        End Select
    End Sub
    Public Sub ClearAll()
        Produkty = Nothing
    End Sub
    Private Function TestExist(ByVal Typ As sn_TypCisla, ByVal CisloID As Integer) As Boolean
        Dim x As Integer
        Select Case Typ
            Case sn_TypCisla.sn_Produkt
                ' Every stored ID is checked, so each Add costs time in proportion to the
                ' selection size.
                For x = 0 To Count(sn_TypCisla.sn_Produkt) - 1
                    If Item(sn_TypCisla.sn_Produkt, x) = CisloID Then Return True
                Next
                Return False
        End Select
    End Function
#End Region
End Class
