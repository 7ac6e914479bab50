Imports System.Data.SqlClient

Namespace Setting
''' <summary>Nastaveni reklamaci a zpetnych listu (027).</summary>
Public Class SettingForReklamaceZpetneListy
    ''' <summary>
    ''' Pravidlo referencni ceny (SKLAD_Produkty_Cena_RCRules), podle nehoz se nabizi cena odkupu
    ''' vracene polozky (Z_SYSTEM_GLOBAL_SETTING SET_ID 100027001); -1 vychozi.
    ''' </summary>
    Public Shared ReadOnly Property RCPravidloProOdkup As Integer
        Get
            Dim v As String = Globalni.Text(100027001)
            If v = "" Then Return -1
            Return CInt(Val(v))
        End Get
    End Property
End Class
End Namespace
