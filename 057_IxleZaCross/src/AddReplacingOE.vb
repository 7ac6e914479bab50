' Mirrors the product-side form for the opposite direction. The group ID arrives fixed from the
' constructor into ID_Produkt, and the user picks an OE item in Polozka_Cross1, whose IDCross goes
' into ID_Oem. Closing runs the same logic: OK validates and updates the row, a failed check keeps
' the form open, and any other close deletes the row with the constructor's ID.
Imports Infragistics.Win
Imports Core.NETCore.WinForms.Validation
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Core.NETCore
Imports Core.NETCore.WinForms
Imports Core.NETCore.SkupinaP
Imports Ixleza.Controls
Imports Core.NETCore.Tracking
Public Class AddReplacingOE
    Inherits IForm

    ''' <summary>
    ''' Key of the CROSS_Connection row that is updated on OK and deleted on any other close.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' Group ID written unchanged into ID_Produkt.
    ''' </summary>
    Dim iIDSkupina As Integer

    Public Sub New(ID As Integer, IDSkupina As Integer)
        InitializeComponent()
        iID = ID
        iIDSkupina = IDSkupina
        Polozka_Cross1.txt_KodZbozi.Focus()

        Nacist()
    End Sub

    Private Sub Nacist()
    End Sub
    Private Sub Ulozit()
        ' Takes ID_Oem from the OE item currently selected, which ValidateForm has already checked
        ' is not -1.
        Dim sql As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE    CROSS_Connection SET       ID_Oem=" & Polozka_Cross1.IDCross & "" &
                                           ",            ID_Produkt=" & iIDSkupina & "" &
                                           "WHERE     ID=" & iID, Database.Connection)
        sql.ExecuteNonQuery()
        Database.Close(sql)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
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
        ' A value of -1 means no OE item is selected, and returning False leads the Closing
        ' handler to cancel the close.
        If Polozka_Cross1.IDCross = -1 Then
            UI.MsgboxTranslated("OE číslo je povinné.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Validates and saves the form.
    ''' </summary>
    Private Sub AddReplacing_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Every close passes through here, so a Storno click or the title-bar close both reach the
        ' delete branch.
        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then 'provedu ulozeni
                    Ulozit()
                Else
                    ' Leaves the dialog open so an OE item can still be chosen, without saving or
                    ' deleting the row.
                    e.Cancel = True
                End If
            Case Else
                DeleteOnCancelNew()
        End Select
    End Sub

End Class
