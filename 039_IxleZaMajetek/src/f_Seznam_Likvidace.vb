''' <summary>
''' When the form loads, its only action is to call Nacist on Majetek_Likvidace1.
''' </summary>
Public Class f_Seznam_Likvidace

    Private Sub f_Seznam_Likvidace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Majetek_Likvidace1.Nacist()
    End Sub
End Class
