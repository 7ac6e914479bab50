' Shared entry points for DOPRAVA_NakladoveListy records. Add and Open both show the
' Add_NakladovyList form modally with a record ID and a flag that is True only for a new record.
' Delete removes a row by ID over the shared NETCore.Database connection.
Option Explicit On

Imports System.Reflection
Imports Core

Public Class PCL
#Region "Nakladovy list"

    Public Shared Function Add() As Integer
        ' The ID is reserved before the dialog opens so the form can use it; on cancel the caller
        ' gets -1 instead of this ID.
        Dim NewID As Integer = NETCore.Database.NewID("DOPRAVA_NakladoveListy")
        Using frm As New Add_NakladovyList(NewID, True)
            If frm.ShowDialog = DialogResult.OK Then
                Return NewID
            Else
                Return -1
            End If
        End Using
    End Function

    Public Shared Function Open(ByVal ID As Integer) As Boolean
        Using frm As New Add_NakladovyList(ID, False)
            If frm.ShowDialog = DialogResult.OK Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE DOPRAVA_NakladoveListy WHERE ID=" & ID
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' Errors are reported here rather than thrown, so callers only see False.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' Runs on success and failure alike, so the command is always handed back for closing.
            NETCore.Database.Close(cmd)
        End Try
    End Function

    Public Shared Function List() As Integer
        Return List(-1)
    End Function

    Public Shared Function List(ByVal IDKontakt As Integer) As Integer

    End Function

#End Region
End Class
