Namespace TD
    ''' <summary>
    ''' Seznam jazyků
    ''' </summary>
    <Serializable> _
    Public Class LanguagesRecord
        ''' <summary>
        ''' Kód jazyka dle ISO 639-2
        ''' </summary>
        Public Property LanguageCode() As String = String.Empty

        ''' <summary>
        ''' Název jazyka anglicky a/a+česky; příklad: Czech
        ''' </summary>
        Public Property LanguageName() As String = String.Empty

        ''' <summary>
        ''' The String.Empty defaults are overwritten by these assignments, so passing Nothing
        ''' stores Nothing.
        ''' </summary>
        Public Sub New(ByVal languageCode As String, ByVal languageName As String)
            Me.LanguageCode = languageCode
            Me.LanguageName = languageName
        End Sub
    End Class

    ''' <summary>
    ''' Seznam jazyků
    ''' </summary>
    <Serializable> _
    Public Class LanguagesList
        Inherits SortedList(Of Long, LanguagesRecord)

    End Class

    ''' <summary>
    ''' Číselník značek
    ''' </summary>
    <Serializable> _
    Public Class BrandsRecord
        ''' <summary>
        ''' Číslo výrobce; OE nebo nevyplněno = -1
        ''' </summary>
        Public Property BrandNo() As Long = -1
        ''' <summary>
        ''' Hodnota názvu výrobce
        ''' Pokud je BrandNo -1 : BrandName= Originál nebo Equiv originál
        ''' Pokud je BrandNo >=0 : BrandName= Název výrobce
        ''' </summary>
        Public Property BrandName() As String = String.Empty

        ''' <summary>
        ''' brandNo is converted implicitly from String to Long, so text like "12" becomes 12, and
        ''' non-numeric or empty text throws InvalidCastException here.
        ''' </summary>
        Public Sub New(ByVal brandNo As String, ByVal brandName As String)
            Me.BrandNo = brandNo
            Me.BrandName = brandName
        End Sub
    End Class
    ''' <summary>
    ''' Číselník značek
    ''' </summary>
    <Serializable> _
    Public Class BrandsList
        Inherits SortedList(Of String, BrandsRecord)
    End Class

    ' --- Cache obrázků a videí z TecDoc ---

    ''' <summary>
    ''' Soubory s obrázky nebo videem z TecDoc
    ''' </summary>
    <Serializable> Public Class TecDocDocuments
        Inherits List(Of TecDocDocument)

    End Class

    <Serializable> Public Class TecDocDocument
        Public Property DocID() As String = String.Empty

        Public Property RelPath() As String = String.Empty

        ''' <summary>
        ''' This is the only constructor, so each entry must be created with both DocID and RelPath;
        ''' Nothing passed in replaces the String.Empty defaults.
        ''' </summary>
        Public Sub New(ByVal docID As String, ByVal relPath As String)
            Me.DocID = docID
            Me.RelPath = relPath
        End Sub
    End Class
End Namespace
