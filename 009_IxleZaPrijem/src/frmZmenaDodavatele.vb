' Lets the user assign one contact, picked in AX_Zakaznik1, to every document whose ID the caller
' passes in. OK sets the dialog result and closes; the closing handler then either keeps the form
' open when no contact is picked or saves the contact to each document.
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmZmenaDodavatele

    Dim iIDs As List(Of Integer)

    Public Sub New(ByVal IDs As List(Of Integer))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDs = IDs
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Only an OK result saves; any other close leaves the documents unchanged.
    ''' </summary>
    Private Sub frmZmenaDodavatele_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If AX_Zakaznik1.IDKontakt = -1 Then
                ' An IDKontakt of -1 means no contact is picked, so the dialog stays open.
                e.Cancel = True
            Else
                Ulozit()
            End If
        End If
    End Sub

    Private Sub Ulozit()
        Dim sqlcom As New SqlClient.SqlCommand
        sqlcom.Connection = Database.Connection
        Try
            For Each iID As Integer In iIDs
                ' The same contact goes into both ID_Kontakt and ID_Objednatel. The parameters are
                ' cleared on each pass so that every update carries only the current ID.
                sqlcom.CommandText = "UPDATE DOKLADY SET ID_Kontakt=@IDKontakt, ID_Objednatel = @IDKontakt   WHERE ID=@ID"
                sqlcom.Parameters.Clear()
                sqlcom.Parameters.AddWithValue("@IDKontakt", AX_Zakaznik1.IDKontakt)
                sqlcom.Parameters.AddWithValue("@ID", iID)
                sqlcom.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' An exception ends the loop, so documents updated before it keep the new contact.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(sqlcom)
        End Try
    End Sub
    Private Function UpdateItems(ByVal IDDoklad As Integer)


    End Function
End Class
