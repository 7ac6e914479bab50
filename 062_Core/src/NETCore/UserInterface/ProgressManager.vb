Namespace NETCore.UserInterface
''' <summary>
''' Prubeh operace o nekolika krocich, zobrazeny v hlavnim okne (MainForm.GetNew.RaiseProgress):
''' nazev, krok z poctu kroku, text a hodnota z MaxPercentage.
''' </summary>
Public Class ProgressManager
    Private ReadOnly iTitle As String
    Private ReadOnly iSteps As Integer
    Private ReadOnly iAllowCancel As Boolean

    Public Property MaxPercentage As Integer

    Public Sub New(ByVal Title As String, ByVal MaxPercentage As Integer, ByVal AllowCancel As Boolean, ByVal Steps As Integer)
        iTitle = Title
        Me.MaxPercentage = MaxPercentage
        iAllowCancel = AllowCancel
        iSteps = Steps
    End Sub

    ''' <summary>Ukaze krok Stp s textem Text (a SubText) a hodnotou Value z MaxPercentage.</summary>
    Public Sub ShowInfo(ByVal Text As String, ByVal SubText As String, ByVal Value As Integer, ByVal Stp As Integer)
        Dim Canceled As Boolean = False
        Dim s As String = iTitle & " (" & Stp & "/" & iSteps & "): " & Text & If(SubText & "" = "", "", " - " & SubText)
        MainForm.GetNew.RaiseProgress(Math.Max(MaxPercentage, 1), Math.Min(Math.Max(Value, 0), Math.Max(MaxPercentage, 1)), s, Canceled, iAllowCancel)
    End Sub

    ''' <summary>Ukonci zobrazeny prubeh.</summary>
    Public Sub HideProgress()
        MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>Prubeh o Steps krocich bez moznosti preruseni (052 frmPrehledProdeje); hodnota je cislo kroku.</summary>
    Public Sub New(ByVal Title As String, ByVal Steps As Integer)
        Me.New(Title, Steps, False, Steps)
    End Sub

    ''' <summary>Ukaze krok Stp s textem Text.</summary>
    Public Sub ShowInfo(ByVal Text As String, ByVal Stp As Integer)
        ShowInfo(Text, "", Stp, Stp)
    End Sub
End Class
End Namespace
