' Holds an immutable pair of a success flag and an error text, both fixed by the constructor. OK
' and Err always read opposite values of the same field.
Namespace B2C
''' <summary>
''' Used as return type for methods which validate parameters
''' </summary>
Public Class ValidationResult
    Private _ok As Boolean = False
    Private _errText As String = String.Empty

    Public ReadOnly Property OK() As Boolean
        Get
            Return _ok
        End Get
    End Property

    Public ReadOnly Property Err() As Boolean
        Get
            Return Not _ok
        End Get
    End Property

    Public ReadOnly Property ErrText() As String
        Get
            Return _errText
        End Get
    End Property

    ''' <summary>
    ''' Nothing is checked here, so an OK result may still carry an error text.
    ''' </summary>
    Public Sub New(ByVal ok As Boolean, ByVal errText As String)
        Me._ok = ok
        Me._errText = errText
    End Sub
End Class
End Namespace
