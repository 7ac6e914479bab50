Namespace CurrentConnection
''' <summary>
''' Naposledy pouzita nastaveni tohoto pocitace (vzhled a stav hlavniho okna 020), ulozena jako
''' jazyk pri startu pod SYNAPTIC_CLIENT (GetSetting/SaveSetting).
''' </summary>
Public Class LastUsedSettings
    Private Const AppName As String = "SYNAPTIC_CLIENT"
    Private Const Section As String = "LAST_USED"

    ''' <summary>Vzhled (styl) programu; prazdny = vychozi.</summary>
    Public Shared Property AppStyle As String
        Get
            Return GetSetting(AppName, Section, "AppStyle", "")
        End Get
        Set(value As String)
            SaveSetting(AppName, Section, "AppStyle", value & "")
        End Set
    End Property

    ''' <summary>Stav hlavniho okna pri poslednim zavreni; vychozi maximalizovane.</summary>
    Public Shared Property MainFormWindowState As System.Windows.Forms.FormWindowState
        Get
            Return CType(Val(GetSetting(AppName, Section, "MainFormWindowState", CStr(CInt(System.Windows.Forms.FormWindowState.Maximized)))), System.Windows.Forms.FormWindowState)
        End Get
        Set(value As System.Windows.Forms.FormWindowState)
            SaveSetting(AppName, Section, "MainFormWindowState", CStr(CInt(value)))
        End Set
    End Property
End Class
End Namespace
