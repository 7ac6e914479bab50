''' <summary>
''' Klice prekladu hlaseni, ktera sdili vice oken vydeje (PCLDoklady.Storno): zprava se v
''' prekladech hleda pod timto klicem misto klice z textu.
''' </summary>
Public Class base_translate_duplicity
    Public Const DocumentInstornovan As String = "DOKLAD_JE_JIZ_STORNOVAN"
    Public Const NeniLzeInstornovatDokladVTechto As String = "NENI_LZE_STORNOVAT_DOKLAD_V_UZAVRENEM_OBDOBI"
    Public Const NeniLzeInstornovatDokladsUzH As String = "NENI_LZE_STORNOVAT_DOKLAD_S_UHRADOU"
End Class
