' Edits one existing CROSS_Connection row, identified by the ID passed to the constructor, by
' setting ID_Oem to the fixed OEM ID and ID_Produkt to the group chosen in AxProdukt1. The buttons
' only set DialogResult and close the form, and the Closing handler decides the outcome. After OK,
' the group is validated and the row is updated, or the close is cancelled if validation fails.
' Any other close deletes the row with that ID.
Imports Infragistics.Win
Imports Core.NETCore.WinForms.Validation
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Core.NETCore
Imports Core.NETCore.WinForms
Imports Core.NETCore.SkupinaP
Imports Ixleza.Controls
Imports Core.NETCore.Tracking
Public Class AddReplacingGR
    Inherits IForm

    ''' <summary>
    ''' Key of the CROSS_Connection row that is updated on OK and deleted on any other close.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Written unchanged into ID_Oem, because the user picks only the product side here.
    ''' </summary>
    Dim iIDOem As Integer = -1

    Public Sub New(ID As Integer, IDOem As Integer)
        InitializeComponent()
        iID = ID
        iIDOem = IDOem
        Nacist()
    End Sub

    Private Sub Nacist()
    End Sub
    Private Sub Ulozit()
        ' Writes row iID, taking ID_Produkt from the control's current selection, which
        ' ValidateForm has already checked is not -1.
        Dim sql As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE    CROSS_Connection SET       ID_Oem=" & iIDOem & "" &
                                           ",           ID_Produkt=" & AxProdukt1.IDSkupina & "" &
                                           "WHERE     ID=" & iID, Database.Connection)
        sql.ExecuteNonQuery()
        Database.Close(sql)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Setting OK before Close is what sends the Closing handler down the save branch.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim sql As New SqlClient.SqlCommand("DELETE CROSS_Connection where ID=" & iID, Database.Connection)
        sql.ExecuteNonQuery()
        Database.Close(sql)
    End Sub

    ''' <summary>
    ''' Validates form fields.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' A value of -1 means no group is selected, and returning False makes the Closing handler
        ' cancel the close.
        If AxProdukt1.IDSkupina = -1 Then
            UI.MsgboxTranslated("Skupina je povinná.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Validates and saves the form.
    ''' </summary>
    Private Sub AddReplacing_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Runs for every close, including the title-bar close, where DialogResult is not OK and so
        ' reaches the delete branch.
        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then 'provedu ulozeni
                    Ulozit()
                Else
                    ' Keeps the form open after the message so the user can pick a group, and the
                    ' row is neither saved nor deleted.
                    e.Cancel = True
                End If
            Case Else
                DeleteOnCancelNew()
        End Select
    End Sub

    Private Sub AddReplacingGR_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        AxProdukt1.txt_KodZbozi.Focus()
    End Sub

End Class
