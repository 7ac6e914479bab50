Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>What the screens' tests share: one value read from the database, a control found by name.</summary>
Public Module TestHelpers
    Public Function Value(Sql As String, Optional ID As Integer = 0) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar()
        End Using
    End Function

    Public Function Find(Of T As Control)(c As Control, Name As String) As T
        Return CType(c.Controls.Find(Name, True).First(), T)
    End Function
End Module
