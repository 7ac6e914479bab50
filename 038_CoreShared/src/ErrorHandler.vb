' Sends a caught exception to up to three places chosen by shared flags: a message box, the forms
' logger and the web logger. InitHandler sets all three flags at once and should run first,
' because by default only the message box is shown.
Imports Core.[Shared].Logging

Public Class ErrorHandler
    Public Shared Property IsUiEnabled As Boolean = True
    Public Shared Property IsFormsLogEnabled As Boolean = False
    Public Shared Property IsWebLogEnabled As Boolean = False

    Public Shared Sub InitHandler(ui As Boolean, forms As Boolean, web As Boolean)
        IsUiEnabled = ui
        IsFormsLogEnabled = forms
        IsWebLogEnabled = web
    End Sub

    Public Shared Sub HandleErr(Ex As Exception, Method As System.Reflection.MethodBase)
        If IsUiEnabled = True Then
            ' Database.isSQLErr checks the exception text; a match shows the SQL error as text
            ' instead of the method name and raw exception.
            If Database.isSQLErr(Ex.ToString) Then
                MsgBox(Database.SQLErrToText(Ex.ToString), MsgBoxStyle.Exclamation)
            Else
                MsgBox("Error in: " + Method.ToString + " " + Ex.ToString, MsgBoxStyle.Exclamation)
            End If
        End If

        If IsFormsLogEnabled Then
            Logger.FormsLogger.LogException(Method.ToString, Ex)
        End If

        If IsWebLogEnabled Then
            Logger.WebLogger.LogException(Method.ToString, Ex)
        End If
    End Sub
End Class
