Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Skladove karty (SKLAD_Karty): Core.Shared.NETCore.Sklad.SkladoveKarty.Karta (038), zustatek
''' karty a jeji skladova cena.
''' </summary>
Public Class Karta
    Inherits Core.[Shared].NETCore.Sklad.SkladoveKarty.Karta

    ''' <summary>Zustatek karty v merne jednotce.</summary>
    Public Structure Zustatek
        Public MJSkladem As Double
    End Structure

    ''' <summary>Zustatek karty (MJ_FIFO); neexistujici karta ma 0.</summary>
    Public Shared ReadOnly Property MJZustatek(ByVal ID As Integer) As Zustatek
        Get
            Return New Zustatek With {.MJSkladem = Database.cSysnum(Hodnota("SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID", ID) & "")}
        End Get
    End Property

    ''' <summary>Skladova (prumerna) cena za MJ (Cena_Skladova); neexistujici karta ma 0.</summary>
    Public Shared ReadOnly Property Cena_Skladova(ByVal ID As Integer) As Double
        Get
            Return Database.cSysnum(Hodnota("SELECT Cena_Skladova FROM SKLAD_Karty WHERE ID=@ID", ID) & "")
        End Get
    End Property

    Private Shared Function Hodnota(ByVal SQL As String, ByVal ID As Integer) As Object
        Dim cm As New SqlClient.SqlCommand(SQL, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
