' Edits one SYSTEM_Kontakty_CIS_Bonita row, chosen by the ID given to the constructor. The
' constructor loads Nazev and Popis into the text boxes. After that, the base form's events drive
' validation, saving by UPDATE, and deleting the row on OnDeleteNewCanceled. All three queries use
' the iid field, and nothing here inserts a row, so the row is expected to exist already.
Imports System.Data.SqlClient
Imports Core.Ares.AresUI
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.Ciselniky

Imports Ixleza.Controls.BasicDBForm
Public Class addBonita
    ''' <summary>
    ''' Stays -1 until the constructor sets it, and every query filters on this ID.
    ''' </summary>
    Private iid As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal mode As Controls.Enums.OpenModeList)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iid = ID
        Me.OpenMode = mode
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT  Nazev, Popis FROM SYSTEM_Kontakty_CIS_Bonita WHERE ID=" & iid
            dr = cmd.ExecuteReader
            ' If no row matches, the text boxes keep their designer values.
            If dr.Read Then
                ' Appending "" turns a DBNull into an empty string before Trim.
                txtNazev.Text = Trim(dr("Nazev") & "")
                txtPopis.Text = Trim(dr("Popis") & "")
            End If
            dr.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try
    End Sub

    Private Sub addBonita_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' Runs on the base form's OnDeleteNewCanceled event and removes the row with this ID.
            cmd.CommandText = "DELETE SYSTEM_Kontakty_CIS_Bonita WHERE ID=" & iid
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub addBonita_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            ' Both text values go in as parameters, and only the integer ID is concatenated.
            cmd.CommandText = "UPDATE	SYSTEM_Kontakty_CIS_Bonita SET Nazev=@Nazev, Popis=@Popis WHERE ID=" & iid
            cmd.Parameters.AddWithValue("@Nazev", txtNazev.Text)
            cmd.Parameters.AddWithValue("@Popis", txtPopis.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub addBonita_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Only an empty Nazev fails, so a name of spaces passes.
        If txtNazev.Text.Length = 0 Then
            UI.MsgboxTranslated("Zadejte název", MsgBoxStyle.Information)
            ' Valid is only ever set to False here, so the caller's starting value decides the
            ' passing case.
            Valid = False
        End If
    End Sub

End Class
