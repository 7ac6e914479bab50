''' <summary>
''' Holds one set of stock-card filter settings as public fields and has no logic of its own. Most
''' criteria pair a Boolean switch, off by default, with the name, day count, date or From/To bounds
''' it governs. Price, minimum and maximum ranges default to 0 through 999999. ViewArchived and
''' ViewNulled use the tri-state FilterBoolean and start at ShowAll. Filter_NoMovementDate_LastDate
''' takes the moment the instance is created.
''' </summary>
Public Class Filtr
    Public Enabled As Boolean = False
    Public Filter_Supplier As Boolean = False
    Public Filter_Supplier_Name As String = ""
    Public Filter_Brand As Boolean = False
    Public Filter_Brand_Name As String = ""
    Public Filter_NoMovementDay As Boolean = False
    Public Filter_NoMovementDay_DaysCount As Integer = 0
    Public Filter_NoMovementDate As Boolean = False
    Public Filter_NoMovementDate_LastDate As Date = Now
    Public ViewArchived As FilterBoolean = FilterBoolean.ShowAll
    Public ViewNulled As FilterBoolean = FilterBoolean.ShowAll
    Public ViewCardsNum As Boolean = False
    Public ViewCardsNum_From As String = ""
    Public ViewCardsNum_To As String = ""
    Public NakCena_OdDo_Zapnuto As Boolean = False
    Public NakCena_Od As Double = 0
    Public NakCena_Do As Double = 999999
    Public Minimum_OdDo_Zapnuto As Boolean = False
    Public Minimum_Od As Double = 0
    Public Minimum_Do As Double = 999999
    Public Maximum_OdDo_Zapnuto As Boolean = False
    Public Maximum_Od As Double = 0
    Public Maximum_Do As Double = 999999
    Public Neprodane As Boolean = False
    Public NeprodaneOd As Date = Nothing
    Public NeprodaneDo As Date = Nothing
    Public Nakoupene As Boolean = False
    Public NakoupeneOd As Date = Nothing
    Public NakoupeneDo As Date = Nothing

    Enum FilterBoolean
        ShowTrue = 1
        ShowFalse = 2
        ShowAll = 3
    End Enum

End Class
