Namespace Setting
''' <summary>
''' Bonusovy program (radky Z_SYSTEM_GLOBAL_SETTING 200014001-200014002): hodnota bodu za fakturu
''' a za dobropis.
''' </summary>
Public Class SettingForBonusovyProgram

    Public Shared ReadOnly Property HodnotaBoduProFaktury() As Double
        Get
            Return Globalni.Cislo(200014001)
        End Get
    End Property

    Public Shared ReadOnly Property HodnotaBoduProDobropis() As Double
        Get
            Return Globalni.Cislo(200014002)
        End Get
    End Property

    ''' <summary>Hodnota jednoho bodu pri jeho cerpani (sleva za body), nastaveni 200014003.</summary>
    Public Shared ReadOnly Property HodnotaBoduPriPouziti() As Double
        Get
            Return Globalni.Cislo(200014003)
        End Get
    End Property

End Class
End Namespace
