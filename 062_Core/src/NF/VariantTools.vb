Namespace NF
''' <summary>Pomucky pro hodnoty neurciteho typu (Object, text z editoru).</summary>
Public Class VariantTools

    ''' <summary>Je hodnota cele cislo (i jako text, napr. "123")? Nothing, prazdny text a desetinna cisla ne.</summary>
    Public Shared Function IsInteger(ByVal Value As Object) As Boolean
        If Value Is Nothing OrElse IsDBNull(Value) Then Return False
        Dim Cislo As Long
        Return Long.TryParse(CStr(Value).Trim, Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, Cislo)
    End Function

End Class
End Namespace
