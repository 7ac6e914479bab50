Namespace Config
''' <summary>
''' Konfigurace klienta po pripojeni k databazi.
''' </summary>
Public Class Configuration

    ''' <summary>
    ''' Nastavi, kam jdou chyby (ErrorHandler): v okennim klientovi do okna se zpravou, bez logu,
    ''' a nacte pocet desetinnych mist meny do ovladacich prvku.
    ''' </summary>
    Public Shared Sub LoadConfiguration()
        Core.[Shared].ErrorHandler.InitHandler(True, False, False)
        Ixleza.Controls.UI.CurrencyDigits = Setting.SettingForMenaKurz.CurrencyDigits
    End Sub

End Class
End Namespace
