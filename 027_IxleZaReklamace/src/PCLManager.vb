' Two classes serve complaint records (table REKLAMACE) and return records (table VRACENKY)
' through the same steps. Add gets a contact ID from Partner.GetNew.List. If that ID is positive,
' it reserves a new row with Database.NewID, writes the contact ID into that row, and opens the
' record's form. Open shows the same form for an ID that already exists. Both methods choose
' between modal and modeless display based on the form that is active when they are called.
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.Brands
Imports Core.NETCore.Reklamace
Imports Core.NETCore.UI
Imports Core.NETCore.ZpetneListy
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Data.SqlClient

Public Class PCLReklamace
    Implements IxlezaInterface_Reklamace

    ''' <summary>
    ''' Each read returns a new instance, so callers share no state between uses.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface() As PCLReklamace
        Get
            Return New PCLReklamace
        End Get
    End Property

    Public Function Add() As Integer Implements IxlezaInterface_Reklamace.Add
        ' A value of zero or less means no contact was chosen. No row is created, and the function
        ' ends without a Return, so it yields Integer's default of 0.
        Dim ID_Kontakt As Integer = Core.NETCore.Partneri.Partner.GetNew.List
        If ID_Kontakt > 0 Then
            ' The row is reserved before the UPDATE, so the form opens on a row that already holds
            ' its contact.
            Dim ID As Integer = Database.NewID("REKLAMACE")
            Dim cmd As New SqlClient.SqlCommand
            Try
                cmd.CommandText = "UPDATE REKLAMACE SET ID_Kontakt=@ID_Kontakt WHERE ID=@ID"
                cmd.Parameters.AddWithValue("@ID_Kontakt", ID_Kontakt)
                cmd.Parameters.AddWithValue("@ID", ID)
                cmd.Connection = Database.Connection
                cmd.ExecuteNonQuery()

                With New Add_Reklamace(ID, True)
                    ' A modal active form blocks input to other windows, so the new form must also
                    ' be modal and owned by it. Otherwise the new form is shown modeless with that
                    ' owner, or as an unowned dialog when no form is active.
                    If Form.ActiveForm IsNot Nothing Then
                        If Form.ActiveForm.Modal Then
                            .ShowDialog(Form.ActiveForm)
                        Else
                            .Show(Form.ActiveForm)
                        End If
                    Else
                        .ShowDialog()
                    End If
                End With
            Catch ex As Exception
                ' Exceptions are handled here and execution continues, so the reserved ID is still
                ' returned even if the update or the form failed.
                ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Finally
                Database.Close(cmd)
            End Try
            Return ID
        End If
    End Function

    Public Sub Open(ID As Integer) Implements IxlezaInterface_Reklamace.Open
        With New Add_Reklamace(ID, False)
            If Form.ActiveForm IsNot Nothing Then
                If Form.ActiveForm.Modal Then
                    .ShowDialog(Form.ActiveForm)
                Else
                    .Show(Form.ActiveForm)
                End If
            Else
                .ShowDialog()
            End If
        End With
    End Sub
End Class

''' <summary>
''' Follows the same steps as PCLReklamace, but uses the VRACENKY table and the Add_Vracenka form.
''' </summary>
Public Class PCLZpetneListy
    Implements IxlezaInterface_ZpetnyList

    Public Shared ReadOnly Property GetInterface() As PCLZpetneListy
        Get
            Return New PCLZpetneListy
        End Get
    End Property

    Public Function Add() As Integer Implements IxlezaInterface_ZpetnyList.Add
        Dim ID_Kontakt As Integer = Core.NETCore.Partneri.Partner.GetNew.List
        If ID_Kontakt > 0 Then
            Dim ID As Integer = Database.NewID("VRACENKY")
            Dim cmd As New SqlClient.SqlCommand
            Try
                cmd.CommandText = "UPDATE VRACENKY SET ID_Kontakt=@ID_Kontakt WHERE ID=@ID"
                cmd.Parameters.AddWithValue("@ID_Kontakt", ID_Kontakt)
                cmd.Parameters.AddWithValue("@ID", ID)
                cmd.Connection = Database.Connection
                cmd.ExecuteNonQuery()

                With New Add_Vracenka(ID, True)
                    If Form.ActiveForm IsNot Nothing Then
                        If Form.ActiveForm.Modal Then
                            .ShowDialog(Form.ActiveForm)
                        Else
                            .Show(Form.ActiveForm)
                        End If
                    Else
                        .ShowDialog()
                    End If
                End With
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Finally
                Database.Close(cmd)
            End Try
            Return ID
        End If
    End Function

    Public Sub Open(ID As Integer) Implements IxlezaInterface_ZpetnyList.Open
        ' False is passed here, whereas Add passes True for a newly created row.
        With New Add_Vracenka(ID, False)
            If Form.ActiveForm IsNot Nothing Then
                If Form.ActiveForm.Modal Then
                    .ShowDialog(Form.ActiveForm)
                Else
                    .Show(Form.ActiveForm)
                End If
            Else
                .ShowDialog()
            End If
        End With
    End Sub
End Class
