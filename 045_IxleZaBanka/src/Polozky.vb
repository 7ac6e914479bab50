''' <summary>
''' Collects payment items and validates each one on Add: every item goes into the main array, and
''' an item that fails a check is also put into the error array. Both arrays keep one spare slot at
''' the end.
''' </summary>
Public Class Polozky

    Private iPolozky() As Polozka
    Private iChyby() As Polozka

    Public Sub New()
        ReDim Preserve iPolozky(0)
        ReDim Preserve iChyby(0)
    End Sub

    Public Sub Add(ByVal Polozka As Polozka)
        ' Growing to upper bound Length puts the new item at Length-2 and keeps one empty slot at
        ' the end; for example, length 1 becomes 2 and the item lands at index 0.
        ReDim Preserve iPolozky(iPolozky.Length)
        iPolozky(iPolozky.Length - 2) = Polozka
        ' The checks stop at the first failure, so ErrDescription names only one problem, and the
        ' item stays in the main list either way.
        If Polozka.Castka = 0.0 Then
            Polozka.ErrDescription = "částka = 0.0"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Polozka.DatumSplatnost < CDate("01.01.1950 00:00:01") Then
            Polozka.ErrDescription = "Chybné datum splatnosti"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Polozka.IDTypTransakce = -1 Then
            Polozka.ErrDescription = "Chybný typ transakce"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Polozka.IDUcetniKod = -1 Then
            Polozka.ErrDescription = "Chybný účetní kód"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Polozka.Mena.ID = -1 Then
            Polozka.ErrDescription = "Není určena měna"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Len(Polozka.ReferenceBanky) < 4 Then
            Polozka.ErrDescription = "Není referenční číslo banky"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        ElseIf Len(Polozka.UcetProtistranaCislo) < 1 And Polozka.IBANProtistrana.Length < 1 Then
            Polozka.ErrDescription = "Není číslo účtu protistrany"
            ReDim Preserve iChyby(iChyby.Length)
            iChyby(iChyby.Length - 2) = Polozka
        End If
    End Sub

    Public ReadOnly Property Pocet() As Integer
        Get
            ' Subtracts the spare slot at the end, so a new list reports 0.
            Return iPolozky.Length - 1
        End Get
    End Property

    Public ReadOnly Property PocetChyb() As Integer
        Get
            Return iChyby.Length - 1
        End Get
    End Property

    ''' <summary>
    ''' Replacing an item here does not run the checks again or change the error array.
    ''' </summary>
    Default Public Property Item(ByVal Index As Integer) As Polozka
        Set(ByVal Value As Polozka)
            iPolozky(Index) = Value
        End Set
        Get
            Return iPolozky(Index)
        End Get
    End Property

    Public Property Chyba(ByVal Index As Integer) As Polozka
        Set(ByVal Value As Polozka)
            iChyby(Index) = Value
        End Set
        Get
            Return iChyby(Index)
        End Get
    End Property

End Class
