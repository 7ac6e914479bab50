Namespace DateTime
''' <summary>
''' Datum a cas databazoveho serveru (ne pocitace, na kterem program bezi).
''' </summary>
Public Class ServerDateTime

    ''' <summary>
    ''' Dnesni datum serveru (bez casu).
    ''' </summary>
    Public Shared ReadOnly Property ServerDate As Date
        Get
            Dim cm As New SqlCommand("SELECT GETDATE()", Global.Core.NETCore.Database.Connection)
            Try
                Return CDate(cm.ExecuteScalar()).Date
            Finally
                Global.Core.NETCore.Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
