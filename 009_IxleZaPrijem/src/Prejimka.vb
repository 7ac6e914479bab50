''' <summary>
''' Adds receipt detail records to DOKLADY_Prejimka_BarCodeDetails. Each record holds the adjustment
''' type, the item, the current user's ID and the quantity.
''' </summary>
Public Class Prejimka


    Public Enum TypUpravyPrejimky As Integer
        Barcode = 1
        Rucne = 2

    End Enum
    Public Shared Sub SaveDetails(ByVal IDPolozka As Integer, ByVal Mnozstvi As Double, ByVal Typ As TypUpravyPrejimky)

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try

            ' The UPDATE only changes data if a row with this ID already exists when it runs.
            Dim ID As Integer = Core.NETCore.Database.NewID("DOKLADY_Prejimka_BarCodeDetails")

            ' Typ is stored as its integer value, so Rucne gives ID_Typ=2.
            cmd.CommandText = "UPDATE		DOKLADY_Prejimka_BarCodeDetails SET				ID_Typ=" & CInt(Typ) & ", 					ID_Polozka=" & IDPolozka & ", 					ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", 					Mnozstvi=" & Core.NETCore.Database.cSQLnum(Mnozstvi) & " WHERE		ID=" & ID

            cmd.ExecuteNonQuery()

        Catch ex As Exception

            ' The exception is passed to HandleErr and is not rethrown, so the caller gets no
            ' failure result.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Core.NETCore.Database.Close(cmd)

        End Try

    End Sub


End Class
