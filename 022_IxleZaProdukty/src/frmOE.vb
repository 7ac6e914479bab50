' Edits the OE text of one SKLAD_Produkty_OE row: the constructor stores the row ID, group ID and
' open mode, then loads the current OE into the text box. Saving and discarding both happen while
' the form closes: OK checks the input and runs an UPDATE, while Cancel in Add mode deletes the
' row by ID. A failed save resets DialogResult to None, and the closing handler then cancels the
' close.
Imports Core.NETCore
Imports Ixleza.Controls.Enums

Public Class frmOE
    ''' <summary>
    ''' Stays -1 until the constructor copies IDSkupina; Ulozit writes it to the IDSkupina column.
    ''' </summary>
    Dim iIDSkupina As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal Mode As OpenModeList)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.ID = ID
        iIDSkupina = IDSkupina
        Me.OpenMode = Mode

        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New Core.IxlezaSQLCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            ' A NULL OE becomes an empty string; if no row matches, the box is left empty.
            cmd.CommandText = "SELECT ISNULL(OE,'') as OE FROM SKLAD_Produkty_OE WITH (NOLOCK) WHERE ID= " & ID
            dr = cmd.ExecuteReader()
            If dr.Read Then
                txtBarCode.Text = Trim(dr("OE") & "")
            Else
                txtBarCode.Text = ""
            End If
            txtBarCode.Focus()
        Catch ex As Exception
            Call UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs on success and on failure.
            Database.Close(dr, cmd)
        End Try
    End Sub

    Private Function Verify() As Boolean
        ' Whitespace-only input counts as empty, so "  " trims to length 0 and shows message 968.
        If Trim(txtBarCode.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(968, MsgBoxStyle.Information)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub Ulozit()
        Dim cmd As New Core.IxlezaSQLCommand
        Try
            ' Single quotes are doubled, so O'1 is stored as O'1.
            cmd.CommandText = "UPDATE SKLAD_Produkty_OE SET IDSkupina=" & CType(iIDSkupina, String) & ",OE ='" & Replace(Trim(txtBarCode.Text), "'", "''") & "' WHERE ID=" & ID
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Call UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' None tells the FormClosing handler that the save failed.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub Add_SkupinaEAN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling in any other mode leaves the row untouched.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And OpenMode = OpenModeList.Add Then
            Dim cmd As New Core.IxlezaSQLCommand
            Try
                cmd.CommandText = "DELETE FROM SKLAD_Produkty_OE WHERE ID=" & ID
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Call UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(cmd)
            End Try
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Verify() Then
                Ulozit()
                If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
            Else
                e.Cancel = True
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Close raises FormClosing, which checks and saves because the result is OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
