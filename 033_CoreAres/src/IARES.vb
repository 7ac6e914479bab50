''' <summary>
''' Lookup of one company number in ARES (implemented by ARESInfo; OvereniKontaktu in 046 drives it).
''' </summary>
Public Interface IARES
    ReadOnly Property ErrorText As String
    ReadOnly Property isValid As Boolean
    ReadOnly Property OutputData As AresInfoStruct
    ReadOnly Property ValidationText As String
    ReadOnly Property ValidationColor As Integer
    ReadOnly Property AllowTransfer As Boolean

    Event WorkCompleted()
    Event OnError(ByVal szError As String)
    Event OnCheckCancel(ByRef Cancel As Boolean)
    Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

    Sub ProcessData(ByVal IC As String, ByVal CountryID As Int32)
End Interface
