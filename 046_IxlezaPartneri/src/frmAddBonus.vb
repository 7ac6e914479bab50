' A dialog for entering a partner's starting bonus points and their date. The constructor stores
' the partner ID and loads any existing row with ID_Document -2 for that partner. OK and Cancel
' only set the dialog result and close. The FormClosing handler then validates and saves, but only
' when the result is OK, and it keeps the form open if validation fails.
Imports Core.NETCore.BonusSystem
Imports Core.NETCore
''' <summary>
'''  Formulář počátečního stavu bonusových bodů pro evidenci startu
''' </summary>
Public Class frmAddBonus

    Private iIDPartner As Integer

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Public Sub New(IDPartner As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        Nacist()
    End Sub

    ''' <summary>
    ''' Načte počáteční stav
    ''' </summary>
    ''' <history>
    ''' 07.05.2013  Created
    ''' </history>
    Private Sub Nacist()
        Try
            ' The partner ID is passed as a parameter rather than concatenated into the SQL.
            Dim command As New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty_BonusPoints WHERE ID_Document=-2 AND ID_Partner=@IDPartner", Database.Connection)
            command.Parameters.AddWithValue("@IDPartner", iIDPartner)
            Dim dt As SqlClient.SqlDataReader = command.ExecuteReader()
            Try
                If dt.Read() Then
                    ' Appending an empty string turns a DBNull value into text before conversion.
                    ' When a row exists, only the points are loaded and the date keeps its
                    ' designer value.
                    nmPoints.Value = Database.cSysnum(dt("Points") & "")
                Else
                    dtFirstDate.Value = Now
                End If
            Finally
                ' Runs even if reading throws, so the reader and command are always released.
                Database.Close(dt, command)
            End Try
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Uloží počáteční stav
    ''' </summary>
    ''' <history>
    ''' 07.05.2013  Created
    ''' </history>
    Private Sub Ulozit()
        ' CInt rounds a fractional value from the numeric control to the nearest integer.
        BonusPoints.AddStartPoints(iIDPartner, CInt(nmPoints.Value), CDate(dtFirstDate.Value))
    End Sub

    ''' <summary>
    ''' Validuje před uložením
    ''' </summary>
    ''' <remarks>
    '''  01.10.2014  Created
    ''' </remarks>
    Private Function ValidateForm() As Boolean
        ' Only zero is rejected, so negative values pass.
        If nmPoints.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nejsou zadány body.", MsgBoxStyle.Information, Nothing, "")
            nmPoints.Focus()
            nmPoints.SelectAll()
            Return False
        End If
        Return True
    End Function

    Private Sub frmAddBonusUsing_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving here means Cancel or any other close result skips both validation and saving.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                ' Cancelling the close keeps the dialog open so the user can correct the points.
                e.Cancel = True
            End If
        End If
    End Sub

End Class
