Namespace Global.IxleZa.TranslatorEngine
    ''' <summary>Texty casti (IxleZa.Prijem.Translator) pod jmenem, jimz je cte editor polozky majetku (Polozka_Majetek.Prepocty).</summary>
    Public Class Translator
        Inherits Global.IxleZa.Prijem.Translator
    End Class
End Namespace
