Namespace NETCore
''' <summary>
''' Parametry lokalniho procesu (ThreadProcessing.LocalProcess): interval hlaseni prubehu v ms,
''' priorita, povoleni zruseni, narocnost, zapis textu do lokalizace a nadpis procesu.
''' </summary>
Public Class PRProcessParametrs
    Public ReadOnly Interval As Integer
    Public ReadOnly Priorita As Integer
    Public IsCancelationPendig As Boolean
    Public ProcessExpensiveLevels As ThreadProcessing.Enums.ProcessExpensiveLevels = ThreadProcessing.Enums.ProcessExpensiveLevels.Normal
    Public WriteToLocalizaceText As Boolean
    Public ProcessHeader As String = ""

    Public Sub New(ByVal Interval As Integer, ByVal Priorita As Integer)
        Me.Interval = Interval
        Me.Priorita = Priorita
    End Sub
End Class
End Namespace
