' Dialog that applies one fixed-rate setting to every contact ID passed in: the checkbox enables
' the numeric value, OK or Cancel sets DialogResult and closes, and the closing handler saves only
' when the result is OK.
Imports Core.NETCore

Public Class frmSetPevnyKurz
    Private IDs As List(Of Integer)
    Public Sub New(ByVal IDs As List(Of Integer))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.IDs = IDs
    End Sub
    Private Sub Ulozit()
        Dim command As New SqlClient.SqlCommand()
        command.Connection = Database.Connection
        Try
            For Each id As Integer In IDs
                ' Each ID gets its own UPDATE on the shared command; the numeric value is written
                ' even when the checkbox is cleared, with the flag set to 0.
                command.CommandText = "UPDATE" & vbTab & vbTab & "SYSTEM_Kontakty SET" & vbTab & vbTab & vbTab & vbTab & "PevnyKurzHodnota=" & Database.cSQLnum(CDbl(nmPevnyKurz.Value)) & " , " & vbTab & vbTab & vbTab & vbTab & vbTab & "PevnyKurz=" & IIf(chkPevnyKurz.Checked, 1, 0) & " " & "WHERE" & vbTab & vbTab & "ID=" & id
                command.ExecuteNonQuery()
            Next
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether the loop finishes or an error is handled.
            Database.Close(command)
        End Try
    End Sub

    Private Sub chkPevnyKurz_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPevnyKurz.CheckedChanged
        nmPevnyKurz.Enabled = chkPevnyKurz.Checked
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Errors during saving are handled inside Ulozit, so the form still closes.
    ''' </summary>
    Private Sub frmSetBonus_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub
End Class
