Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>Zameny (nahrady) skupin zbozi: radky SKLAD_Produkty_Nahrady spojuji ID_Produkt a ID_Nahrada.</summary>
Public Class Zameny

    ''' <summary>
    ''' Skupina IDSkupina a jeji nahrady v obou smerech vztahu: Sublevels 0 jen prime nahrady, kazda dalsi
    ''' uroven pridava nahrady nahrad. Kazda skupina je v seznamu jednou, skupina sama prvni.
    ''' Databaze nevede index kvality nahrad, proto UseQualityIndex vyber nezuzuje.
    ''' </summary>
    Public Shared Function LoadReplacing(ByVal IDSkupina As Integer, ByVal Sublevels As Integer, ByVal UseQualityIndex As Boolean) As List(Of Integer)
        Dim Seznam As New List(Of Integer) From {IDSkupina}
        Dim Uroven As New List(Of Integer) From {IDSkupina}
        For i As Integer = 0 To Math.Max(Sublevels, 0)
            Dim Dalsi As New List(Of Integer)
            For Each ID As Integer In Uroven
                Dim cm As New SqlCommand("SELECT ID_Produkt, ID_Nahrada FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=@ID OR ID_Nahrada=@ID", Database.Connection)
                Dim rd As SqlDataReader = Nothing
                Try
                    cm.Parameters.AddWithValue("@ID", ID)
                    rd = cm.ExecuteReader
                    While rd.Read
                        For Each Strana As String In {"ID_Produkt", "ID_Nahrada"}
                            Dim IDNahrada As Integer = CInt(Val(rd(Strana) & ""))
                            If IDNahrada > 0 AndAlso Not Seznam.Contains(IDNahrada) Then
                                Seznam.Add(IDNahrada)
                                Dalsi.Add(IDNahrada)
                            End If
                        Next
                    End While
                Finally
                    Database.Close(rd, cm)
                End Try
            Next
            Uroven = Dalsi
        Next
        Return Seznam
    End Function
End Class
End Namespace
