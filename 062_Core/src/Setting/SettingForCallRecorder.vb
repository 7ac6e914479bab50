Namespace Setting
''' <summary>
''' Nastaveni zaznamniku hovoru (sekce CR_CallRecorder): SQL server s ulozistem nahravek
''' (databaze sn_data, tabulka AudioRecords_Files). Radky Z_SYSTEM_GLOBAL_SETTING 100001001 az 100001003.
''' </summary>
Public Class SettingForCallRecorder
    Public Shared ReadOnly Property CallRecorderSQLStoreServerIPAdress() As String
        Get
            Return Trim(Globalni.Text(100001001))
        End Get
    End Property

    Public Shared ReadOnly Property CallRecorderSQLStoreUser() As String
        Get
            Return Trim(Globalni.Text(100001002))
        End Get
    End Property

    Public Shared ReadOnly Property CallRecorderSQLStorePassword() As String
        Get
            Return Trim(Globalni.Text(100001003))
        End Get
    End Property
End Class
End Namespace
