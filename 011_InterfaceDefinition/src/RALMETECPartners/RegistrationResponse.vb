' Serializable outcome object with two constructors: one carries IDPartner, IDProvozovna,
' IDParent, Login and GUID and marks the result valid, while the other carries only ErrText and
' marks it invalid. Values are read-only afterwards, except validity, which SetValidity can
' overwrite.
Namespace RALMETECPartners
<System.Serializable()> _
Public Class RegistrationResponse
  Private iIDPartner As Integer = -1
  Private iIDProvozovna As Integer = -1
  Public ReadOnly Property IDParent As Integer = -1
  Private iLogin As String = ""
  Private iGUID As String = ""

  Private iValid As Boolean = False
  Private iErrText As String = ""
  Public Sub New(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDParent As Integer, ByVal Login As String, ByVal GUID As String)
    iIDPartner = IDPartner
    iIDProvozovna = IDProvozovna
    Me.IDParent = IDParent
    iLogin = Login
    iGUID = GUID
    iValid = True
  End Sub
  ''' <summary>
  ''' IDs stay -1 and Login and GUID stay empty, so callers should check Valid before reading them.
  ''' </summary>
  Public Sub New(ByVal ErrText As String)
    iErrText = ErrText
    iValid = False
  End Sub
  Public ReadOnly Property IDPartner() As Integer
    Get
      Return iIDPartner
    End Get
  End Property
  Public ReadOnly Property IDProvozovna() As Integer
    Get
      Return iIDProvozovna
    End Get
  End Property
  Public ReadOnly Property Login() As String
    Get
      Return iLogin
    End Get
  End Property
  Public ReadOnly Property GUID() As String
    Get
      Return iGUID
    End Get
  End Property
  Public ReadOnly Property Valid() As Boolean
    Get
      Return iValid
    End Get
  End Property
  Public ReadOnly Property ErrText() As String
    Get
      Return iErrText
    End Get
  End Property
  ''' <summary>
  ''' Replaces the flag the constructor chose, so a success response can become invalid without any
  ''' ErrText, or an error response valid while its IDs are -1.
  ''' </summary>
  Public Sub SetValidity(ByVal isValid)
    iValid = isValid
  End Sub

End Class
End Namespace
