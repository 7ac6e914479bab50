Namespace Printing
''' <summary>Texty stitku na polici (mezistena), ktere PrintStitekMeziStenaOnLocal vepise do tiskopisu.</summary>
Public Structure StitekMeziStena
    Public Nazev As String
    Public KodZbozi As String
    Public CarKod As String
End Structure
End Namespace
