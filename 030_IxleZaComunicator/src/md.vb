' Holds the module's single ShowLastMessage instance. Calling InitKomunikator creates it, which
' starts the event-driven alerts, and any error during construction is reported to ErrorHandler.
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Core.NETCore.Events.UI
Imports Core.NETCore.Database
Imports Core

Public Module md

    Private LastMessageShowClass As ShowLastMessage

    Public Sub InitKomunikator()
        Try
            LastMessageShowClass = New ShowLastMessage()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Module
