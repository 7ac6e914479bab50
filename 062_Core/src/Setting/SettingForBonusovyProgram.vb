Namespace Setting
''' <summary>
''' Bonusovy program (radky Z_SYSTEM_GLOBAL_SETTING 200014001-200014002): hodnota bodu za fakturu
''' a za dobropis.
''' </summary>
Public Class SettingForBonusovyProgram

    Private Shared Function Value(ByVal ID As Integer) As Double
        Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", ID) & "")
    End Function

    Public Shared ReadOnly Property HodnotaBoduProFaktury() As Double
        Get
            Return Value(200014001)
        End Get
    End Property

    Public Shared ReadOnly Property HodnotaBoduProDobropis() As Double
        Get
            Return Value(200014002)
        End Get
    End Property

    ''' <summary>Hodnota jednoho bodu pri jeho cerpani (sleva za body), nastaveni 200014003.</summary>
    Public Shared ReadOnly Property HodnotaBoduPriPouziti() As Double
        Get
            Return Value(200014003)
        End Get
    End Property

End Class
End Namespace
