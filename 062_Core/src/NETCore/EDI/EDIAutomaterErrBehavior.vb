Namespace NETCore.EDI
''' <summary>Chovani automatu pri chybe (jako volby EDIAutomaterUI.FillListOfErrorBehavior); None: zadny automat.</summary>
Public Enum EDIAutomaterErrBehavior
    None = -1
    Zastavit = 0
    PreskocitPolozku = 1
    PreskocitDoklad = 2
End Enum
End Namespace
