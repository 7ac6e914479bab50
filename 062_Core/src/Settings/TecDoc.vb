Namespace Settings
''' <summary>
''' Volby katalogu TecDoc, ktere uklada osobni nastaveni (Settings.User.TecDoc).
''' </summary>
Public Class TecDoc
    ''' <summary>Filtr polozek podle vazby na vozidlo (Settings.User.TecDoc.FilterConnectionSetting).</summary>
    Public Enum FilterTyp As Integer
        ShowAll = 0
        WithConnection = 1
        WithConnectionAndOnStock = 2
    End Enum
End Class
End Namespace
