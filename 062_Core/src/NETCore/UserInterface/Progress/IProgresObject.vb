Namespace NETCore.UserInterface.Progress
''' <summary>
''' Jeden krok prubehu, ktery BackgroundWorker preda v ReportProgress: uroven (hlavni/dilci), text,
''' maximum a hodnota.
''' </summary>
Public Class IProgresObject
    Public Property Level As NETCore.UserInterface.ProgressLevel
    Public Property Text As String
    Public Property Maximum As Integer
    Public Property Value As Long

    Public Sub New(ByVal Level As NETCore.UserInterface.ProgressLevel, ByVal Text As String, ByVal Maximum As Integer, ByVal Value As Long)
        Me.Level = Level
        Me.Text = Text
        Me.Maximum = Maximum
        Me.Value = Value
    End Sub
End Class
End Namespace
