''' <summary>
''' Edits one MAJETEK_Likvidace_Komise row in a dialog. The constructor stores the row ID and the
''' ID_Likvidace value, then loads the row into CboOsoba. The row must already exist, because saving
''' is an UPDATE by ID. On OK the form validates and updates the row, or refuses to close if the
''' name is empty. Any other close in add-new mode deletes the row, so a new row survives only
''' through a successful OK.
''' </summary>
Public Class FrmClenKomise
    Inherits Ixleza.Controls.IForm

    Private iIDClen As Integer = -1
    Private iIDLikvidace As Integer = -1
    ''' <summary>
    ''' True when the caller created the row before opening the form; this makes a cancel remove it.
    ''' </summary>
    Private AddNewMode As Boolean = False
 
    Public Sub New(ID As Integer, IDLikvidace As Integer, AddNewMode As Boolean)
        InitializeComponent()
        iIDLikvidace = IDLikvidace
        iIDClen = ID
        Me.AddNewMode = AddNewMode
        Me.Nacist()
    End Sub
 
    Public Sub Nacist()
        ' If no row matches, the combo is left unfilled and its text unchanged.
        Dim oCmd As New System.Data.SqlClient.SqlCommand("SELECT * from MAJETEK_Likvidace_Komise WHERE ID=" & iIDClen, Core.NETCore.Database.Connection())
        Dim oRead As System.Data.SqlClient.SqlDataReader
        oRead = oCmd.ExecuteReader()
        If oRead.Read Then
            ' A NULL ID_Osoba becomes "" and Val gives 0, which is passed as the preselected user.
            Core.NETCore.Users.UI.FillListOfUsers(Me.CboOsoba, CInt(Val(oRead("ID_Osoba") & "")), Core.NETCore.Users.Enums.UserTypes.All, False, False, False)
            Me.CboOsoba.Text = Trim(oRead("Osoba") & "")
        End If
        Core.NETCore.Database.Close(oRead, oCmd)
        Me.SetTlacitka()
    End Sub

    Private Sub Ulozit()
        ' ID_Osoba is written as NULL when nothing is selected, such as a typed name. The name
        ' text goes through CorrectSQLString with 80.
        Dim oCmd As New System.Data.SqlClient.SqlCommand( _
            "UPDATE MAJETEK_Likvidace_Komise SET ID_Likvidace=" & iIDLikvidace & ", " & _
            "Osoba='" & Core.NETCore.Database.CorrectSQLString(Me.CboOsoba.Text, 80) & "', " & _
            "ID_Osoba=" & If(Me.CboOsoba.SelectedItem Is Nothing, "NULL", Me.CboOsoba.SelectedItem.DataValue & "") & " WHERE ID=" & iIDClen, _
            Core.NETCore.Database.Connection())
        oCmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(oCmd)
    End Sub

    Private Function ValidateForm() As Boolean
        ' Appending "" turns a Nothing text into "", which also fails the check.
        If Trim(Me.CboOsoba.Text & "") = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Je nutné vyplnit jméno člena komise")
            Me.CboOsoba.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Me.ValidateForm Then
                    Me.Ulozit()
                Else
                    ' Resetting DialogResult and cancelling the close keeps the dialog open for
                    ' correction.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            ' Covers every result other than OK, including Cancel.
            Case Else
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim oCmd As New System.Data.SqlClient.SqlCommand("DELETE FROM MAJETEK_Likvidace_Komise WHERE ID=" & iIDClen, Core.NETCore.Database.Connection())
        oCmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(oCmd)
    End Sub
 
    Private Sub ChkVraceno_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Me.SetTlacitka()
    End Sub


    Private Sub SetTlacitka()
 
    End Sub

End Class
