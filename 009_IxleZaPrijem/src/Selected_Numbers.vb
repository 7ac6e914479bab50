''' <summary>
''' Keeps three separate sets of integer IDs, chosen by sn_TypCisla, each held in an array of small
''' wrapper objects that stays Nothing while empty. Add grows the chosen array by one element per
''' new ID. It skips values of 0 or less and IDs already present, detected by TestExist's linear
''' scan over Count and Item. Clear and ClearAll reset arrays to Nothing, which Count and Add treat
''' as empty.
''' </summary>
Public Class Selected_Numbers

    Public Enum sn_TypCisla
        sn_Kontakt = 1
        sn_Uhrada = 2
        sn_Doklad = 3
    End Enum

    Private Kontakty() As cl_Kontakt = Nothing
    Private Uhrady() As cl_Uhrada = Nothing
    Private Doklady() As cl_Doklad = Nothing

    ''' <summary>
    ''' Default property. Reading Length on a Nothing array throws, and the Catch turns that into 0.
    ''' A Typ outside the three cases also yields 0.
    ''' </summary>
    Default Public ReadOnly Property Count(ByVal Typ As sn_TypCisla) As Integer
        Get

            Select Case Typ
                Case sn_TypCisla.sn_Kontakt
                    Try
                        Count = Kontakty.Length
                    Catch
                        Count = 0
                    End Try
                Case sn_TypCisla.sn_Doklad
                    Try
                        Count = Doklady.Length
                    Catch
                        Count = 0
                    End Try
                Case sn_TypCisla.sn_Uhrada
                    Try
                        Count = Uhrady.Length
                    Catch
                        Count = 0
                    End Try
            End Select

        End Get
    End Property

    ''' <summary>
    ''' Returns the ID at a zero-based index. An index past the end or an empty set throws, while an
    ''' unlisted Typ returns 0.
    ''' </summary>
    Public ReadOnly Property Item(ByVal Typ As sn_TypCisla, ByVal Index As Integer) As Integer
        Get

            Select Case Typ
                Case sn_TypCisla.sn_Kontakt
                    Return Kontakty(Index).ID
                Case sn_TypCisla.sn_Doklad
                    Return Doklady(Index).ID
                Case sn_TypCisla.sn_Uhrada
                    Return Uhrady(Index).ID
            End Select

        End Get
    End Property

    Public Sub Add(ByVal Typ As sn_TypCisla, ByVal CisloID As Integer)

        Dim Poc As Integer

        ' Example: with two contacts stored, Poc is 2, the array is resized to upper bound 2
        ' (length 3), and index 2 receives the new ID.
        If CisloID > 0 And TestExist(Typ, CisloID) = False Then
            Select Case Typ
                Case sn_TypCisla.sn_Kontakt
                    Try
                        ' On an empty set Length throws. The Catch creates a one-element array and
                        ' Poc stays 0, so the resize below keeps length 1 and slot 0 is filled.
                        Poc = Kontakty.Length
                    Catch
                        ReDim Preserve Kontakty(0)
                    End Try

                    ReDim Preserve Kontakty(Poc + 1 - 1)
                    Kontakty(Poc) = New cl_Kontakt
                    Kontakty(Poc).ID = CisloID
                Case sn_TypCisla.sn_Doklad
                    Try
                        Poc = Doklady.Length
                    Catch
                        ReDim Preserve Doklady(0)
                    End Try

                    ReDim Preserve Doklady(Poc + 1 - 1)
                    Doklady(Poc) = New cl_Doklad
                    Doklady(Poc).ID = CisloID
                Case sn_TypCisla.sn_Uhrada
                    Try
                        Poc = Uhrady.Length
                    Catch
                        ReDim Preserve Uhrady(0)
                    End Try

                    ReDim Preserve Uhrady(Poc + 1 - 1)
                    Uhrady(Poc) = New cl_Uhrada
                    Uhrady(Poc).ID = CisloID
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Setting Nothing empties only the chosen set. Count then returns 0, and the next Add starts a
    ''' new array.
    ''' </summary>
    Public Sub Clear(ByVal Typ As sn_TypCisla)
        Select Case Typ
            Case sn_TypCisla.sn_Kontakt
                Kontakty = Nothing
            Case sn_TypCisla.sn_Doklad
                Doklady = Nothing
            Case sn_TypCisla.sn_Uhrada
                Uhrady = Nothing
        End Select
    End Sub

    Public Sub ClearAll()
        Kontakty = Nothing
        Doklady = Nothing
        Uhrady = Nothing
    End Sub

    ''' <summary>
    ''' Goes through Count and Item rather than the arrays, so an empty set skips the loop and
    ''' returns False.
    ''' </summary>
    Private Function TestExist(ByVal Typ As sn_TypCisla, ByVal CisloID As Integer) As Boolean


        Select Case Typ
            Case sn_TypCisla.sn_Kontakt
                For i = 0 To Count(sn_TypCisla.sn_Kontakt) - 1
                    If Item(sn_TypCisla.sn_Kontakt, i) = CisloID Then Return True
                Next
                Return False
            Case sn_TypCisla.sn_Doklad
                For i = 0 To Count(sn_TypCisla.sn_Doklad) - 1
                    If Item(sn_TypCisla.sn_Doklad, i) = CisloID Then Return True
                Next
                Return False
            Case sn_TypCisla.sn_Uhrada
                For i = 0 To Count(sn_TypCisla.sn_Uhrada) - 1
                    If Item(sn_TypCisla.sn_Uhrada, i) = CisloID Then Return True
                Next
                Return False
        End Select
    End Function

    ''' <summary>
    ''' The sets store these wrappers rather than raw integers, and Item reads back their ID field.
    ''' </summary>
    Private Class cl_Kontakt
        Public ID As Integer
    End Class

    Private Class cl_Doklad
        Public ID As Integer
    End Class

    Private Class cl_Uhrada
        Public ID As Integer
    End Class

End Class
