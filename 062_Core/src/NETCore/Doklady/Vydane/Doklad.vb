Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady (DOKLADY) podle ID.
''' </summary>
Public Class Doklad

    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    ''' <summary>Rozhrani casti Vydej, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_Doklady
        Return iInterface
    End Function

    ''' <summary>Doprava dokladu (DOKLADY.ID_Doprava); doklad bez dopravy nebo neexistujici da -1.</summary>
    Public Shared ReadOnly Property IDDoprava(ByVal ID As Integer) As Integer
        Get
            Dim cm As New SqlCommand("SELECT ID_Doprava FROM DOKLADY WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Dim r As Object = cm.ExecuteScalar
                Return If(r Is Nothing OrElse IsDBNull(r), -1, CInt(r))
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

    Public Shared Function CisloDokladu(ByVal ID As Integer) As String
        Dim cmd As New SqlCommand("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", ID)
            Return Trim(cmd.ExecuteScalar & "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function
End Class
End Namespace
