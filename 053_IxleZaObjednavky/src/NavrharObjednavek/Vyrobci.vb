' Collects supplier records in an array with an empty spare slot at the end, as Data does. Before
' each append, Add looks up the supplier's name through Core.NETCore.Partneri and runs a database
' query for its short code, so every Add goes to the database.
Namespace NavrharObjednavek
Public Class Vyrobci
    Private iVyrobci() As strVyrobci

    Public Sub New()
        ReDim Preserve iVyrobci(0)
    End Sub

    Sub Add(IDVyrobce As Integer)
        Dim mHo As New strVyrobci
        mHo.ID = IDVyrobce
        mHo.Nazev = GetDod_Nazev(IDVyrobce)
        mHo.Zkratka = GetDod_Zkratka(IDVyrobce)

        ReDim Preserve iVyrobci(iVyrobci.Length)
        iVyrobci(iVyrobci.Length - 2) = mHo
    End Sub

    Public ReadOnly Property Pocet As Integer
        Get
            Return iVyrobci.Length - 1
        End Get
    End Property

    Default Public Property Item(ByVal Index As Integer) As strVyrobci
        Get
            Return iVyrobci(Index)
        End Get
        Set(value As strVyrobci)
            iVyrobci(Index) = value
        End Set
    End Property

    Private Function GetDod_Zkratka(ID As Integer) As String
        Dim mComm As New SqlClient.SqlCommand("SELECT JeDodavatel_Zkratka from SYSTEM_Kontakty where ID=@ID", Core.NETCore.Database.Connection)
        mComm.Parameters.AddWithValue("@ID", ID)
        ' An empty or whitespace-only result, including the case where no row matches, becomes
        ' "---".
        Dim mRet As String = Trim(mComm.ExecuteScalar & "")
        If mRet = "" Then mRet = "---"
        Core.NETCore.Database.Close(mComm)
        Return mRet
    End Function

    Private Function GetDod_Nazev(ID As Integer) As String
        Return Core.NETCore.Partneri.Partner.Nazev(ID)
    End Function

End Class
End Namespace
