''' <summary>
''' The manager's short helpers that its forms call unqualified: _LS(n) is text number n of the
''' Translator; CSysnum reads a grid value as a number (empty or DBNull gives 0).
''' </summary>
Friend Module Funkce

    Friend Function _LS(ByVal IDString As Integer) As String
        Return Translator.LocalizedString(IDString)
    End Function

    Friend Function CSysnum(ByVal Value As Object) As Double
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Trim(CStr(Value)) = "" Then Return 0
        Return CDbl(Value)
    End Function

End Module
