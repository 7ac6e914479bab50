' Edits one condition row of SKLAD_Produkty_Akce_SPEC_Podminky, identified by the ID passed to the
' constructor. The constructor stores the IDs and loads the row's product group and quantity into
' the controls. The base form's events then drive the rest: validation checks the inputs, saving
' writes them back with an UPDATE, and cancelling a new record deletes the row.
Option Strict Off
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls
Imports Ixleza.Controls.Enums

Public Class addPPPodminka
    Inherits Ixleza.Controls.NForm
    Dim iID As Integer = -1
    Dim iIDPolozka As Integer = -1
    Dim iIDAkce As Integer = -1

    ''' <summary>
    ''' The fields are set before Nacist runs, because its query reads iID.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDPolozka As Integer, ByVal IDAkce As Integer, ByVal OpenMode As OpenModeList)
        Call MyBase.New()
        InitializeComponent()

        iID = ID
        iIDPolozka = IDPolozka
        iIDAkce = IDAkce
        MyBase.OpenMode = OpenMode
        Call Nacist()

    End Sub

    Private Sub Nacist()
        Dim SQL As New SqlCommand
        Dim DR As SqlDataReader = Nothing
        SQL.Connection = NETCore.Database.Connection()
        Try
            SQL.CommandText = "SELECT * FROM  SKLAD_Produkty_Akce_SPEC_Podminky WHERE ID=" & iID
            DR = SQL.ExecuteReader
            ' If no row matches, Read returns False and the controls keep their designer defaults.
            If DR.Read Then
                ' Appending "" turns a DBNull column into an empty string, which Val maps to 0, so
                ' a missing group loads as 0.
                Me.CtlProductGroup1.IDSkupina = Val(DR("IDSkupina") & "")
                Me.nmMnozstvi.Value = NETCore.Database.cSysnum(DR("Mnozstvi") & "")
            End If
            DR.Close()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Call Database.Close(DR, SQL)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row by iID when the base form reports that a new record was cancelled.
    ''' </summary>
    Private Sub addPPPolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim SQL As New SqlCommand
        SQL.Connection = NETCore.Database.Connection()
        Try
            SQL.CommandText = "DELETE	SKLAD_Produkty_Akce_SPEC_Podminky " & _
                  "WHERE ID=" & iID

            SQL.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Call Database.Close(SQL)
        End Try
    End Sub

    Private Sub addPPPolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim SQL As New SqlCommand
        SQL.Connection = NETCore.Database.Connection()
        Try
            ' ID_Typ is always written as 0. The statement only updates, so a row with iID must
            ' already exist or nothing is saved.
            SQL.CommandText = "UPDATE		SKLAD_Produkty_Akce_SPEC_Podminky SET				" & _
                              "ID_Akce=" & iIDAkce & " , 					" & _
                              "ID_Spec=" & iIDPolozka & ", 					" & _
                              "ID_Typ=" & 0 & ", 					" & _
                              "IDSkupina=" & CtlProductGroup1.IDSkupina & ", 					" & _
                              "Mnozstvi=" & NETCore.Database.cSQLnum(Me.nmMnozstvi.Value) & " " & _
                              "WHERE		ID=" & iID
            SQL.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Call Database.Close(SQL)
        End Try
    End Sub

    Private Sub addPPPolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Group IDs below 1, including the 0 loaded from an empty column, count as not chosen.
        ' Each failed check sets Valid to False and stops after the first message.
        If CtlProductGroup1.IDSkupina < 1 Then
            UI.MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Valid = False : Exit Sub
        End If

        If Me.nmMnozstvi.Value <= 0 Then
            UI.MsgboxTranslated("Není zadáno množství.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Valid = False : Exit Sub
        End If

    End Sub

End Class
