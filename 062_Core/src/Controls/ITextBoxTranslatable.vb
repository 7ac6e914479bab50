''' <summary>
''' Textove pole karty (nazev, popis), jehoz text se prekladá do jazyku (022 Karta_Skupiny);
''' AutoTranslate drzi nastaveni navrhare jako u ostatnich ovladacich prvku.
''' </summary>
Public Class ITextBoxTranslatable
    Inherits Infragistics.Win.UltraWinEditors.UltraTextEditor

    Public Property AutoTranslate As Boolean

End Class
