Namespace NETCore.Import
Partial Public Class DifferencialDatabase
    ''' <summary>
    ''' Stav skladu dodavatele zapisovany po davkach (008 frmDodavatelSelection): AddRow sbira radky,
    ''' a jakmile jich je Velikost, zapise je do stavu skladu dodavatele (Partneri.Dodavatel.StavySkladu;
    ''' OnSaveBatch je pak True); CommitAndClear zapise zbytek, ClearBatch zbytek zahodi.
    ''' </summary>
    Public Class InsertBatchStockState
        Private ReadOnly Velikost As Integer
        Private ReadOnly Radky As New List(Of Object())
        Private Ulozeno As Boolean

        Public Sub New(ByVal Velikost As Integer)
            Me.Velikost = Math.Max(1, Velikost)
        End Sub

        ''' <summary>Radek stavu skladu: dodavatel, kod zbozi, znacka, prefix, mnozstvi (text) a pobocka.</summary>
        Public Sub AddRow(ByVal Overeno As Boolean, ByVal IDDodavatel As Integer, ByVal Kod As String, ByVal Znacka As String, ByVal Prefix As String, ByVal Mnozstvi As String, ByVal Pobocka As String)
            Radky.Add({IDDodavatel, Kod, Val(Replace(Mnozstvi & "", ",", ".")), Znacka, Pobocka, Prefix})
            Ulozeno = False
            If Radky.Count >= Velikost Then CommitAndClear() : Ulozeno = True
        End Sub

        ''' <summary>True, kdyz posledni AddRow zapsal davku.</summary>
        Public ReadOnly Property OnSaveBatch As Boolean
            Get
                Return Ulozeno
            End Get
        End Property

        Public Sub CommitAndClear()
            For Each r In Radky
                Partneri.Dodavatel.StavySkladu.CreateItem(CInt(r(0)), CStr(r(1)), CDbl(r(2)), CStr(r(3)), CStr(r(4)), CStr(r(5)), -1)
            Next
            Radky.Clear()
        End Sub

        Public Sub ClearBatch()
            Radky.Clear()
            Ulozeno = False
        End Sub
    End Class
End Class
End Namespace
