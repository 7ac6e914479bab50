' Form for an IP blacklist entry, keyed by ID: construction loads the row's IP address, and
' cancelling a newly added entry deletes that row again.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Core
Imports Core.SQLControl

Public Class frmAllowIP
    Inherits Ixleza.Controls.NForm


    Private iAddNewMode As Boolean = False 'znaci, jestli se prave upravuje zaznam nebo vklada novy
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        InitializeComponent()

        ' ID must be set before Nacist runs, because the query parameter reads it.
        iAddNewMode = AddNewMode
        Me.ID = ID
        Me.Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As SqlCommand
        Dim sIP As String = "0.0.0.0"
        cmd = New SqlCommand("SELECT IPAdresa FROM SHOP_BlackList where ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", ID)
        Try
            sIP = Trim(cmd.ExecuteScalar() & "")
        Finally
            NETCore.Database.Close(cmd)
        End Try
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Ulozit()
    End Sub


    ''' <summary>
    ''' Runs when a new entry is cancelled; database errors go to the shared handler rather than
    ''' propagating.
    ''' </summary>
    Private Sub frmAllowIP_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        Dim cmd As New SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE SHOP_BlackList WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

End Class
