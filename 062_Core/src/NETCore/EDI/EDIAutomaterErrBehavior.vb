Namespace NETCore.EDI
''' <summary>Chovani automatu pri chybe (jako volby EDIAutomaterUI.FillListOfErrorBehavior); None: zadny automat.</summary>
Public Enum EDIAutomaterErrBehavior
    None = -1
    Zastavit = 0
    PreskocitPolozku = 1
    PreskocitDoklad = 2
    ''' <summary>Jmena voleb, jak je cte EDI automat (023): nic neprijmout (preskocit doklad), prijmout jen polozky v poradku, prijmout vse, co ma vazbu na kartu (i bez nakupni ceny); chyba pri polozce bez produktu (zastavit).</summary>
    ReceiveNothing = PreskocitDoklad
    ReceiveOnlyOk = PreskocitPolozku
    ReceiveAble = 110
    OnEmptyProductReturnError = Zastavit
End Enum
End Namespace
