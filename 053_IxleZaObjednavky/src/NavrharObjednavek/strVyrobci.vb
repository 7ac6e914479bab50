' Groups an integer ID with the strings Nazev and Zkratka.
Namespace NavrharObjednavek

Public Structure strVyrobci
    Public ID As Integer
    Public Nazev As String
    Public Zkratka As String
End Structure

End Namespace
