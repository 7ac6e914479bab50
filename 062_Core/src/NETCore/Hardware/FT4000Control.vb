Namespace NETCore.Hardware
''' <summary>
''' Pokladna FT4000: forma platby, na kterou jde forma uhrady dokladu (nastaveni
''' FT4000.FormaUhrady_ID v SYSTEM_FiskalSetting; bez nastaveni Nezjistitelna).
''' </summary>
Public Class FT4000Control

    Public Shared Function GetFormaPlatby(ByVal IDFormaUhrady As Integer) As FiscalRegister.FormaPlatby
        Return CType(CInt(Val(FiscalRegister.Hodnota("FT4000.FormaUhrady_" & IDFormaUhrady) & "")), FiscalRegister.FormaPlatby)
    End Function

End Class
End Namespace
