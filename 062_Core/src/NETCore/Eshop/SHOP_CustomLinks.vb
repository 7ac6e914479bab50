Namespace NETCore.Eshop
''' <summary>
''' Tabulka odkazu e-shopu (SHOP_CustomLinks); jeji jmeno je jmeno teto tridy (Translator.TSQLYesNo).
''' </summary>
Public Class SHOP_CustomLinks
End Class
End Namespace
