Namespace Printing
''' <summary>Texty skladoveho stitku, ktere PrintStitekOnLocal vepise do stejne pojmenovanych textovych objektu tiskopisu.</summary>
Public Class ObsahStitku
    Public Jednotky As String = ""
    Public KodSkupiny As String = ""
    Public Znacka As String = ""
    Public KodProduktu As String = ""
    Public KodProduktuDodavatel As String = ""
    Public BarCode As String = ""
    Public BarCodeText As String = ""
    Public Nazev As String = ""
    Public Datum As String = ""
    Public Umisteni As String = ""
    Public KodCizi As String = ""
End Class
End Namespace
