' Writes the ID given to the constructor into IDOrigin of the SKLAD_Produkty row for the selected
' product group when the form is saved, and validation refuses a group ID below 1.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza.Controls

Public Class ConnectCopy

    ''' <summary>
    ''' Holds -1 until the constructor replaces it with the passed ID.
    ''' </summary>
    Private iID As Int32 = -1

    Sub New(ByVal ID As Int32)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID

    End Sub


    Private Sub ConnectCopy_OnSaveForm() Handles Me.OnSaveForm

        Dim oCMD As New SqlClient.SqlCommand
        oCMD.Connection = Core.NETCore.Database.Connection
        Try
            ' With iID 5 and IDSkupina 12 this runs "UPDATE SKLAD_Produkty SET IDOrigin=5 WHERE
            ' ID=12".
            oCMD.CommandText = "UPDATE SKLAD_Produkty SET IDOrigin=" & iID & " WHERE ID=" & CtlProductGroup1.IDSkupina
            oCMD.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether the update succeeds or fails.
            Core.NETCore.Database.Close(oCMD)
        End Try

    End Sub

    Private Sub ConnectCopy_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Any group ID of 0 or less counts as no group card chosen.
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadána karta skupiny.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
        Else
            Valid = True
        End If
    End Sub

End Class
