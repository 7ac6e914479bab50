Namespace Setting
''' <summary>
''' Cteni a zapis globalniho nastaveni (Z_SYSTEM_GLOBAL_SETTING, jeden radek na SET_ID) pro tridy
''' SettingFor*. Chybejici radek nebo NULL je "", 0 a False. S hodnotou Vychozi se chybejici radek
''' nejdriv zalozi (Service.VerifySetID) a text se cte bez okrajovych mezer.
''' </summary>
Public NotInheritable Class Globalni
    Private Sub New()
    End Sub

    ''' <summary>Hodnota radku SetID, jak je ulozena.</summary>
    Public Shared Function Text(ByVal SetID As Integer) As String
        Return NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", SetID) & ""
    End Function

    ''' <summary>Hodnota radku SetID bez okrajovych mezer; chybejici radek se zalozi s hodnotou Vychozi.</summary>
    Public Shared Function Text(ByVal SetID As Integer, ByVal Vychozi As String) As String
        Core.[Shared].Service.VerifySetID(SetID, Vychozi)
        Return Trim(Text(SetID))
    End Function

    ''' <summary>Cislo radku SetID (Val).</summary>
    Public Shared Function Cislo(ByVal SetID As Integer, Optional ByVal Vychozi As String = Nothing) As Double
        Return Val(If(Vychozi Is Nothing, Text(SetID), Text(SetID, Vychozi)))
    End Function

    ''' <summary>Cele cislo radku SetID (CInt cisla).</summary>
    Public Shared Function CeleCislo(ByVal SetID As Integer, Optional ByVal Vychozi As String = Nothing) As Integer
        Return CInt(Cislo(SetID, Vychozi))
    End Function

    ''' <summary>Cislo radku SetID je 1.</summary>
    Public Shared Function Priznak(ByVal SetID As Integer, Optional ByVal Vychozi As String = Nothing) As Boolean
        Return Cislo(SetID, Vychozi) = 1
    End Function

    ''' <summary>Kladne cele cislo radku SetID (ID skladu, dodavatele), jinak -1.</summary>
    Public Shared Function ID(ByVal SetID As Integer) As Integer
        Dim v As Integer = CeleCislo(SetID)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>Zapise Hodnota (Nothing jako "") do radku SetID; chybejici radek se zalozi.</summary>
    Public Shared Sub Zapsat(ByVal SetID As Integer, ByVal Hodnota As String)
        Core.[Shared].Service.VerifySetID(SetID, "")
        NETCore.Database.Execute("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@Hodnota WHERE SET_ID=@ID", "@Hodnota", Hodnota & "", "@ID", SetID)
    End Sub

    ''' <summary>Zapise cislo do radku SetID.</summary>
    Public Shared Sub Zapsat(ByVal SetID As Integer, ByVal Hodnota As Integer)
        Zapsat(SetID, CStr(Hodnota))
    End Sub

    ''' <summary>Zapise priznak do radku SetID jako 1 nebo 0.</summary>
    Public Shared Sub Zapsat(ByVal SetID As Integer, ByVal Hodnota As Boolean)
        Zapsat(SetID, If(Hodnota, "1", "0"))
    End Sub
End Class
End Namespace
