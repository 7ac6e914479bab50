Namespace Setting
''' <summary>
''' Nastaveni katalogu TecDoc (055): poskytovatel, jazyk, zeme a skupina zemi dotazu, vlastni adresa
''' sluzby katalogu (prazdna = vychozi) a pouziti katalogu uvnitr systemu.
''' Radky Z_SYSTEM_GLOBAL_SETTING 100002001 az 100002006.
''' </summary>
Public Class SettingForTecDoc
    Public Shared ReadOnly Property Provider() As Integer
        Get
            Return Globalni.CeleCislo(100002001, "0")
        End Get
    End Property

    Public Shared ReadOnly Property Lang() As String
        Get
            Return Globalni.Text(100002002, "cz")
        End Get
    End Property

    Public Shared ReadOnly Property Country() As String
        Get
            Return Globalni.Text(100002003, "cz")
        End Get
    End Property

    Public Shared ReadOnly Property CountryGroup() As String
        Get
            Return Globalni.Text(100002004, "")
        End Get
    End Property

    ''' <summary>Adresa sluzby katalogu; prazdna znamena vychozi koncovy bod.</summary>
    Public Shared ReadOnly Property IxlezaCustomURL() As String
        Get
            Return Globalni.Text(100002005, "")
        End Get
    End Property

    Public Shared ReadOnly Property UseTecDocInsideInformationSystem() As Boolean
        Get
            Return Globalni.Priznak(100002006, "1")
        End Get
    End Property
End Class
End Namespace
