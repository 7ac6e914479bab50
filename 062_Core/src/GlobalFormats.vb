''' <summary>Formaty cisel v mrizkach: castka v mene a desetinne cislo.</summary>
Public Module GlobalFormats
    Public Const g_FormatMena As String = "# ### ##0.00"
    Public Const g_Formatdouble As String = "# ### ##0.00"
End Module
