Namespace DateTime
''' <summary>
''' Datum a cas podle databazoveho serveru (ne podle hodin pocitace, na kterem aplikace bezi).
''' </summary>
Public Class ServerDateTime

    ''' <summary>
    ''' Aktualni datum a cas serveru (getdate()).
    ''' </summary>
    Public Shared ReadOnly Property ServerDate As Date
        Get
            Dim cm As SqlCommand = Nothing
            Try
                cm = New SqlCommand("SELECT getdate()", Core.NETCore.Database.Connection)
                Return CDate(cm.ExecuteScalar())
            Finally
                If cm IsNot Nothing Then Core.NETCore.Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
