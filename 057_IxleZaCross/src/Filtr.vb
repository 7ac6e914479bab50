''' <summary>
''' Holds filter settings as public fields, with defaults that apply no restriction: every Boolean
''' starts False, every name and bound starts empty, and both tri-state options start at ShowAll.
''' </summary>
Public Class Filtr


    Public Enabled As Boolean = False

    Public Filter_BrandOE As Boolean = False
    Public Filter_BrandOE_Name As String = ""

    Public Filter_BrandGroup As Boolean = False
    Public Filter_BrandGroup_Name As String = ""

    Public ViewCardsNumOE As Boolean = False
    ''' <summary>
    ''' Bounds are strings, so nothing here checks their numeric order.
    ''' </summary>
    Public ViewCardsNumOE_From As String = ""
    Public ViewCardsNumOE_To As String = ""

    Public ViewCardsNumGroup As Boolean = False
    Public ViewCardsNumGroup_From As String = ""
    Public ViewCardsNumGroup_To As String = ""


    ''' <summary>
    ''' Three-way choice for a yes/no property: only true, only false, or both.
    ''' </summary>
    Public Enum FilterBoolean
        ShowTrue = 1
        ShowFalse = 2
        ShowAll = 3
    End Enum

    Public ViewArchived As FilterBoolean = FilterBoolean.ShowAll
    Public ViewNulled As FilterBoolean = FilterBoolean.ShowAll


    Public ViewOnlyWithTecDocID As Boolean = False


End Class
