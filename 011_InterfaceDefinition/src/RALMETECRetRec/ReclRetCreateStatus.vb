' ErrorStatus is 0, so an unset result reads as an error.
Namespace RALMETECRetRec
    Public Enum ReclRetCreateStatus
        ErrorStatus = 0
        OKStatus = 1
    End Enum
End Namespace
