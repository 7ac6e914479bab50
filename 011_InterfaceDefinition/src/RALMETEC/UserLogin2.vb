' Serializable pair of an ID and an AccountID, with two constructors.
Namespace RALMETEC
<Serializable()> _
Public Class UserLogin2
  Public Property ID As Integer = -1
  Public Property AccountID As Integer = 1 'Crawler

  ''' <summary>
  ''' Overrides the AccountID initializer of 1, so a parameterless instance has both values at -1.
  ''' </summary>
  Public Sub New()
    Me.ID = -1
    Me.AccountID = -1
  End Sub

  Public Sub New(id As Integer, accountID As Integer)
    Me.ID = id
    Me.AccountID = accountID
  End Sub
End Class
End Namespace
