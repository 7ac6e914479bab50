' Exposes the system SMTP server read from Core.Shared.Setting.SettingForIxlezaWeb. It returns
' either all five values bundled in an SMTPSetting object or the sender address on its own.
Namespace Settings.System
''' <summary>
''' Systemovy SMTP server: radky Z_SYSTEM_GLOBAL_SETTING, ktere drzi
''' Core.Shared.Setting.SettingForIxlezaWeb (SMTPServer, SMTPServerPort, SMTPServerLogin,
''' SMTPServerPass, SMTPServerMailFrom).
''' </summary>
Public Class Email
    Public Shared ReadOnly Property SMTPSetting As Global.Core.Settings.SMTPSetting
        Get
            ' Each read builds a new object, so changing its properties does not alter the stored
            ' settings.
            Return New Global.Core.Settings.SMTPSetting With {
                .Server = Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServer,
                .Port = Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServerPort,
                .Login = Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServerLogin,
                .Password = Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServerPass,
                .MailFrom = Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServerMailFrom}
        End Get
    End Property

    ''' <summary>
    ''' Reads only the sender address, without loading the other four values.
    ''' </summary>
    Public Shared ReadOnly Property SMTPServerMailFrom As String
        Get
            Return Core.[Shared].Setting.SettingForIxlezaWeb.SMTPServerMailFrom
        End Get
    End Property
End Class
End Namespace
