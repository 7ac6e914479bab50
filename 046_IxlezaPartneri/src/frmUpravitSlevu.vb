' Dialog that edits the percentage discount (Rabat_Procenta) of one SYSTEM_Kontakty_Slevy row
' chosen by ID. The constructor loads the stored value into nmSleva, and closing with OK writes it
' back. The nacteno flag links the two: it is set only after the load finishes without an
' exception, and an OK close without it saves nothing.
Imports Ixleza.Controls
Imports Core
Imports System.Reflection
Public Class frmUpravitSlevu
    Dim ID As Integer
    Dim nacteno As Boolean

    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        Me.ID = ID
        ' nacist must run after InitializeComponent because it writes into nmSleva.
        nacist()
    End Sub

    Private Sub nacist()
        Dim polozkaSleva As New SqlClient.SqlCommand
        Dim zaznam As SqlClient.SqlDataReader = Nothing
        polozkaSleva.Connection = NETCore.Database.Connection
        Try
            polozkaSleva.CommandText = "SELECT * FROM SYSTEM_Kontakty_Slevy WHERE ID=@ID"
            polozkaSleva.Parameters.Add("@ID", SqlDbType.Int).Value = ID
            zaznam = polozkaSleva.ExecuteReader
            ' When no row matches, nmSleva keeps its designer value, nacteno is still set, and a
            ' later UPDATE matches no row.
            If zaznam.Read Then
                ' & "" turns a DBNull column into an empty string before cSysnum converts it.
                nmSleva.Value = NETCore.Database.cSysnum(zaznam("Rabat_Procenta") & "")
            End If
            zaznam.Close()
            nacteno = True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' zaznam is still Nothing here if ExecuteReader threw.
            NETCore.Database.Close(zaznam, polozkaSleva)
        End Try
    End Sub

    Private Sub frmUpravitSlevu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens only on OK and only when the discount was loaded. A failure goes to
        ' HandleErr and keeps the dialog open.
        If Me.DialogResult = Windows.Forms.DialogResult.OK AndAlso Not nacteno Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim sleva As New SqlClient.SqlCommand
            sleva.Connection = NETCore.Database.Connection
            Try
                sleva.CommandText = "UPDATE			SYSTEM_Kontakty_Slevy " & _
                                    "SET					Rabat_Procenta=@Rabat " & _
                                    "WHERE			ID=@ID"
                sleva.Parameters.Add("@Rabat", SqlDbType.Float).Value = CDbl(nmSleva.Value)
                sleva.Parameters.Add("@ID", SqlDbType.Int).Value = ID
                sleva.ExecuteNonQuery()
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
                e.Cancel = True
            Finally
                NETCore.Database.Close(sleva)
            End Try
        End If
    End Sub
End Class
