' A start and stop time pair, both defaulting to creation time.
Namespace RALMETEC
<Serializable()>
Public Class StartStop
    Public Property StartTime As Date = Date.Now
    Public Property StopTime As Date = Date.Now
End Class
End Namespace
