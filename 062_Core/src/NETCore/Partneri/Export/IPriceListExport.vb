' Declares the contract for partner price-list and stock exports: progress, completion, error and
' cancel events, plus error and preview state, around one ProcessExport call.
Namespace NETCore.Partneri.Export

    Public Enum EXPORT_ERROR_CODE
        ''' <summary>
        ''' -1 rather than 0 marks success.
        ''' </summary>
        NO_ERROR = -1
        MAPPING_LOAD_ERROR = 1
        EXPORT_ERROR = 2
    End Enum

    ''' <summary>Export ceníku nebo skladu pro partnera.</summary>
    Public Interface IPriceListExport
        Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        Event WorkCompleted()
        Event OnError(ByVal nError As EXPORT_ERROR_CODE)
        ''' <summary>
        ''' ByRef, so the value a handler sets comes back to the code that raised the event.
        ''' </summary>
        Event OnCheckCancel(ByRef Cancel As Boolean)
        ReadOnly Property ErrorCode As EXPORT_ERROR_CODE
        ReadOnly Property ErrorText As String
        Property PreviewText As String
        Property PreviewDT As DataTable
        Sub ProcessExport(ByVal PartnerID As Integer, ByVal DocType As Config.Export.DOC_TYPES, ByVal Archive As Boolean, ByVal StorageOnly As Boolean, ByVal EshopOnly As Boolean, ByVal EANOnly As Boolean, ByVal Preview As Boolean, ByVal FileName As String)
    End Interface

End Namespace
