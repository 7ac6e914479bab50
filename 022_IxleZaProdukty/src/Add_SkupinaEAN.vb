' Dialog for editing one barcode row in SKLAD_Produkty_EAN, identified by the form's ID. The
' constructor stores the group and mode, then loads the current barcode into the text box. OK
' checks that the barcode isn't blank, then writes both the group and the barcode back. The dialog
' closes only if that write succeeds. In add-new mode, closing with Cancel deletes the row, so a
' cancelled new entry leaves nothing behind.
Imports Ixleza.Controls.UI


Public Class Add_SkupinaEAN
    Inherits Ixleza.Controls.IForm
    Private iIDSkupina As Integer = -1
    Private iAddNewMode As Boolean = False
    ''' <summary>
    ''' Set to True only after the UPDATE runs without an exception, and BtnOK_Click reads it to
    ''' decide whether to close.
    ''' </summary>
    Private iUlozeno As Boolean = False

    Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        iIDSkupina = IDSkupina
        iAddNewMode = AddNewMode

        Nacist()

    End Sub

   

    Private Sub Nacist()
        Dim cmd As New Core.IxlezaSQLCommand
        Dim odr As SqlClient.SqlDataReader = Nothing
        Try
            ' If no row matches the ID, the text box is cleared. A NULL barcode also ends up as an
            ' empty string.
            cmd.CommandText = "SELECT ISNULL(BarCode,'') as BarCode FROM SKLAD_Produkty_EAN WITH (NOLOCK) WHERE ID= " & Me.ID
            odr = cmd.ExecuteReader
            If odr.Read Then
                txtBarCode.Text = Trim(odr("BarCode") & "")
            Else
                txtBarCode.Text = ""
            End If
            txtBarCode.Focus()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        Finally
            Core.NETCore.Database.Close(odr, cmd)
        End Try
    End Sub

    Private Function Verify() As Boolean
        If Trim(txtBarCode.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(968), MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    Private Sub Ulozit()
        Dim cmd As New Core.IxlezaSQLCommand
        iUlozeno = False
        Try
            ' Single quotes are doubled so the value stays inside the SQL literal; for example,
            ' 12'3 is stored through '12''3'. The group always overwrites ID_Skupina, even when
            ' editing.
            cmd.CommandText = "UPDATE SKLAD_Produkty_EAN SET ID_Skupina=" & iIDSkupina & ",BarCode ='" & Replace(Trim(txtBarCode.Text), "'", "''") & "' WHERE ID=" & ID
            cmd.ExecuteNonQuery()
            iUlozeno = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Verify() Then
            Ulozit()
            ' When saving fails, the error has already been shown, and the dialog stays open so
            ' the user can retry or cancel.
            If Not iUlozeno Then Exit Sub

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


    Private Sub Add_SkupinaEAN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, but the delete happens only when the result is Cancel and the
        ' dialog was opened in add-new mode.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And iAddNewMode = True Then
            Dim cmd As New Core.IxlezaSQLCommand
            Try
                cmd.CommandText = "DELETE FROM SKLAD_Produkty_EAN WHERE ID=" & ID
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End If
    End Sub
End Class
