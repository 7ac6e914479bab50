' Pairs a rate's id with its Double value; as a structure it copies by value.
Namespace RALMETECFinance
    Public Structure SazbaDPH
        Public IDSazba As Integer
        Public Sazba As Double
    End Structure
End Namespace
