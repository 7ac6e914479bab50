' Enums for a workflow's state, access rights, assessment, fault side and chosen solution, mostly
' with -1 as not set.
Namespace RALMETEC.ZpetneListy.Enums

    Public Enum State As Integer
        _NA = -1
        Finished = 999
    End Enum

    ''' <summary>
    ''' None is 0, so an unset value reads as None; ReadWrite (2) ranks above Read (1).
    ''' </summary>
    Public Enum Rights
        None = 0
        Read = 1
        ReadWrite = 2
    End Enum

    Public Enum Assessment
        _NA = -1
        recognized = 1
        unappreciated = 2
        complicity = 3
    End Enum

    Public Enum FaultDecision
        _NA = -1
        OurFault = 1
        CustomersFault = 2
    End Enum

    ''' <summary>
    ''' Values must match Reklamace zpusoby nutneho deseni
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Solution
        ''' <summary>
        ''' 2 and 3 have no name.
        ''' </summary>
        _NA = -1
        TakeBack = 1
        SendBackToCustomer = 4
        StornoDocument = 5
        Purchase = 6
    End Enum
End Namespace
