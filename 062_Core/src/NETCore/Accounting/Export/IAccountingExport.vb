' Declares how documents are exported to an accounting system, either to a file or as preview
' tables and texts. Progress, completion, errors and cancellation checks are reported through
' events.
Namespace NETCore.Accounting.Export

    Public Enum EXPORT_ERROR_CODE
        ''' <summary>
        ''' NO_ERROR is -1 rather than 0, so an uninitialised code (0) matches none of the members.
        ''' </summary>
        NO_ERROR = -1
        MAPPING_LOAD_ERROR = 1
        EXPORT_ERROR = 2
    End Enum

    ''' <summary>Export dokladů do účetního systému (do souboru nebo jako náhled).</summary>
    Public Interface IAccountingExport
        ''' <summary>
        ''' Progress has two levels: the overall step count, index and text, then the maximum, value
        ''' and text of the current step.
        ''' </summary>
        Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        Event WorkCompleted()
        Event OnError(ByVal nError As EXPORT_ERROR_CODE)
        ''' <summary>
        ''' Cancel is ByRef, so a handler can hand True back to the code that raised the event.
        ''' </summary>
        Event OnCheckCancel(ByRef Cancel As Boolean)
        ReadOnly Property ErrorCode As EXPORT_ERROR_CODE
        ReadOnly Property ErrorText As String
        Property PreviewText As String
        Property PreviewDT As DataTable
        Property PreviewContactsText As String
        Property PreviewContactsDT As DataTable
        Sub ProcessExport(ByVal AccountingType As Config.Export.ACCOUNTING_TYPES, ByVal DocTypes As Config.Export.DOC_TYPES_EXPORTFORM, ByVal Foreign As Config.Export.EXPORT_FOREIGN_DOC, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Preview As Boolean, ByVal IDStredisko As Integer, ByVal FileName As String)
    End Interface

End Namespace
