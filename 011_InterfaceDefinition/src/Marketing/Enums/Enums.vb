Namespace Marketing.Enums
    ''' <summary>
    ''' Nenastaveno is the 0 default. JizCerpano (99) sits apart from the decision values -1 to 2.
    ''' </summary>
    Public Enum SpecItemReservationStatus
        Nesplneno = -1      'akce nebyla spolu s individualni cenou pouzita.. skokem v najeta v listu akci
        Nenastaveno = 0     'nenastaveno = nikdo se zatim k akci nevyjadril
        Akceptovano = 1
        Odmitnuto = 2
        JizCerpano = 99 'akce uz byla nakupem vycerpana
    End Enum

    Public Enum SpecItemEvaluationTypes As Integer
        _NA = -1
        OneDay = 1
        OneOrder = 2
        ActionRange = 3
    End Enum

End Namespace
