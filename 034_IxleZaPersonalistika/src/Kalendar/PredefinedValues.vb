' Shared default colours for Saturdays, Sundays and holidays; fields aren't ReadOnly, so
' reassignment affects all readers.
Namespace Kalendar
Public Class PredefinedValues
    Public Shared ColorSaturday As Color = Drawing.Color.NavajoWhite
    Public Shared ColorSunday As Color = Drawing.Color.NavajoWhite
    Public Shared ColorHoliday As Color = Drawing.Color.LightSalmon
End Class
End Namespace
