Imports Core.[Shared].Setting

Namespace Setting
''' <summary>
''' Nastaveni tisku ceniku (041 TiskCeniku_Nastaveni): okraje, rozvrzeni, zahlavi a pisma, radky
''' Z_SYSTEM_GLOBAL_SETTING 300041101 az 300041121. Chybejici radek je 0, "" nebo False.
''' </summary>
Public Class SettingForOther

    Public Shared Property seting_TiskCeniku_OkrajLevy() As Integer
        Get
            Return CInt(Val(Hodnota(300041101)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041101, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajPravy() As Integer
        Get
            Return CInt(Val(Hodnota(300041102)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041102, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajHorni() As Integer
        Get
            Return CInt(Val(Hodnota(300041103)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041103, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajSpodni() As Integer
        Get
            Return CInt(Val(Hodnota(300041104)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041104, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_MaxPocetSloupceNaStrance() As Integer
        Get
            Return CInt(Val(Hodnota(300041105)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041105, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_SirkaOECisla() As Integer
        Get
            Return CInt(Val(Hodnota(300041106)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041106, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_SirkaSloupceCeny() As Integer
        Get
            Return CInt(Val(Hodnota(300041107)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041107, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi() As String
        Get
            Return Hodnota(300041108)
        End Get
        Set(ByVal value As String)
            Ulozit(300041108, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_ZobrazitVZapatiCisloStranky() As Boolean
        Get
            Return Val(Hodnota(300041109)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041109, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextOECislo_Font() As String
        Get
            Return Hodnota(300041110)
        End Get
        Set(ByVal value As String)
            Ulozit(300041110, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Font() As String
        Get
            Return Hodnota(300041111)
        End Get
        Set(ByVal value As String)
            Ulozit(300041111, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Font() As String
        Get
            Return Hodnota(300041112)
        End Get
        Set(ByVal value As String)
            Ulozit(300041112, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextOECislo_VelikostPisma() As Integer
        Get
            Return CInt(Val(Hodnota(300041113)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041113, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_VelikostPisma() As Integer
        Get
            Return CInt(Val(Hodnota(300041114)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041114, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_VelikostPisma() As Integer
        Get
            Return CInt(Val(Hodnota(300041115)))
        End Get
        Set(ByVal value As Integer)
            Ulozit(300041115, CStr(value))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextOECislo_Bold() As Boolean
        Get
            Return Val(Hodnota(300041116)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041116, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Bold() As Boolean
        Get
            Return Val(Hodnota(300041117)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041117, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Bold() As Boolean
        Get
            Return Val(Hodnota(300041118)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041118, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextOECislo_Italic() As Boolean
        Get
            Return Val(Hodnota(300041119)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041119, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Italic() As Boolean
        Get
            Return Val(Hodnota(300041120)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041120, If(value, "1", "0"))
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Italic() As Boolean
        Get
            Return Val(Hodnota(300041121)) = 1
        End Get
        Set(ByVal value As Boolean)
            Ulozit(300041121, If(value, "1", "0"))
        End Set
    End Property

    Private Shared Function Hodnota(ByVal SetID As Integer) As String
        Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", SetID)
            Return Cmd.ExecuteScalar & ""
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    Private Shared Sub Ulozit(ByVal SetID As Integer, ByVal Hodnota As String)
        Service.VerifySetID(SetID, "")
        Dim Cmd As New SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@Hodnota WHERE SET_ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@Hodnota", Hodnota & "")
            Cmd.Parameters.AddWithValue("@ID", SetID)
            Cmd.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Sub
End Class
End Namespace
