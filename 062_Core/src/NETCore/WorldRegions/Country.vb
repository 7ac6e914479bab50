Namespace NETCore.WorldRegions
    ''' <summary>
    ''' Staty (ciselnik 5 v a_Ciselnik: Val_1 nazev, Val_2 kod ISO): Core.Shared.Country a hledani
    ''' statu podle kodu ISO.
    ''' </summary>
    Public Class Country
        Inherits Global.Core.Shared.Country

        ''' <summary>ID statu podle nazvu nebo kodu ISO (Val_1 / Val_2 ciselniku statu); -1, kdyz neni.</summary>
        Public Overloads Shared ReadOnly Property Country(ByVal NazevNeboKod As String) As Integer
            Get
                Dim cm As New SqlCommand("SELECT TOP 1 ID FROM a_Ciselnik with (nolock) WHERE CiselnikID=5 AND (Val_1=@S OR Val_2=@S)", Database.Connection)
                cm.Parameters.AddWithValue("@S", Trim(NazevNeboKod & ""))
                Dim o As Object = cm.ExecuteScalar()
                Database.Close(cm)
                If o Is Nothing OrElse IsDBNull(o) Then Return -1
                Return CInt(o)
            End Get
        End Property

        ''' <summary>ID statu firmy (CZ), vychozi stat novych partneru.</summary>
        Public Overloads Shared Function CountryID() As Integer
            Return CountryID("CZ")
        End Function

        ''' <summary>
        ''' ID statu s kodem ISO (napr. "CZ"), nebo -1.
        ''' </summary>
        Public Overloads Shared Function CountryID(ByVal ISO2 As String) As Integer
            Dim cmd As New SqlClient.SqlCommand("SELECT ID FROM a_Ciselnik with (nolock) WHERE CiselnikID=5 AND Val_2=@ISO", Database.Connection)
            cmd.Parameters.AddWithValue("@ISO", Trim(ISO2 & "").ToUpper)
            Dim o As Object = cmd.ExecuteScalar()
            Database.Close(cmd)
            If o Is Nothing OrElse IsDBNull(o) Then Return -1
            Return CInt(o)
        End Function
    End Class
End Namespace
