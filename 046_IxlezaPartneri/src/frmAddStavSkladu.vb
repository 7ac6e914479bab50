''' <summary>
''' Dialog for editing one row of SYSTEM_Kontakty_Dodavatele_StavSkladu, picked by ID. The
''' constructor loads that row into the text boxes. Saving is done in FormClosing rather than in the
''' OK handler. OK validates and writes the fields back. If the write throws, DialogResult is reset
''' to None so the close is cancelled and the user can correct the input. In new mode, a close with
''' any result other than OK deletes the row with that ID.
''' </summary>
Public Class frmAddStavSkladu
    Inherits Controls.IForm

    ''' <summary>
    ''' Stays -1 unless the constructor sets it. It is written into ID_Partner on save and passed to
    ''' the product ID update.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' When True, a close whose DialogResult is not OK deletes the row, so an abandoned new record
    ''' does not remain.
    ''' </summary>
    Dim iNewMode As Boolean = False


    Public Sub New(ID As Integer, IDDodavatel As Integer, NewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        iIDDodavatel = IDDodavatel
        iNewMode = NewMode

        ' Nacist queries by Me.ID, so ID must be assigned before this call.
        Nacist()
    End Sub

    Private Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Dim rSet As SqlClient.SqlDataReader = Nothing

        Try


            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE ID=" & ID
            rSet = cmd.ExecuteReader

            If rSet.Read Then

                ' Appending "" turns a DBNull column into an empty string before Trim.
                TxtCiziKod.Text = Trim(rSet("Kod_Zbozi") & "")
                txtZnacka.Text = Trim(rSet("Znacka") & "")
                nmMnozstvi.Text = Core.NETCore.Database.cSysnum(rSet("MJ_Skladem") & "")
                txtPobocka.Text = Trim(rSet("Pobocka") & "")
                txtPrefix.Text = Trim(rSet("Prefix") & "")
                ' Val yields 0 for an empty or NULL value, so a missing IDPobocka is shown as 0.
                txtIDPobocka.Text = Val(rSet("IDPobocka") & "")

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Releases the reader and command whether or not the query or the reads failed.
            Core.NETCore.Database.Close(rSet, cmd)
        End Try

    End Sub


    Private Sub Ulozit()

        Dim cmd As New SqlClient.SqlCommand

        Try

            ' Code, brand and prefix go in as parameters, while the other values are concatenated
            ' into the SQL text. An empty IDPobocka box stores NULL, e.g. "" gives NULL and "12"
            ' gives 12. DatumAktualizace takes the server's current time.
            cmd.CommandText = "UPDATE         SYSTEM_Kontakty_Dodavatele_StavSkladu " & _
                            "SET                Kod_Zbozi=@Kod_Zbozi , " & _
                            "                       Znacka=@Znacka, " & _
                            "                       Prefix=@Prefix, " & _
                            "                       MJ_Skladem=" & Core.NETCore.Database.cSysnum(nmMnozstvi.Text) & ", " & _
                            "                       ID_Partner=" & iIDDodavatel & ", " & _
                            "                       Pobocka='" & Core.NETCore.Database.CorrectSQLString(txtPobocka.Text, 50) & "' , " & _
                            "                       IDPobocka=" & IIf(txtIDPobocka.TextLength > 0, Val(txtIDPobocka.Text), " NULL ") & " , " & _
                            "                       DatumAktualizace=GetDate() " & _
                            "WHERE           ID=" & ID

            cmd.Parameters.AddWithValue("@Kod_Zbozi", TxtCiziKod.Text)
            cmd.Parameters.AddWithValue("@Znacka", txtZnacka.Text)
            cmd.Parameters.AddWithValue("@Prefix", txtPrefix.Text)

            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()

            'Update ID produkty
            If Not Core.NETCore.Partneri.Dodavatel.StavySkladu.UpdateItems_ProduktID(iIDDodavatel, Me.ID) Then
                ' A failed product ID update only shows this message. The row update already ran,
                ' and the dialog still closes.
                Ixleza.Controls.UI.MsgboxTranslated("Minicross connection failed.", vbExclamation, Nothing, "")
            End If

        Catch ex As Exception
            ' FormClosing sees that the result is no longer OK and cancels the close.
            DialogResult = Windows.Forms.DialogResult.None
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        ' No saving happens here. The close triggers FormClosing, which validates and saves.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DeleteOnCancelNew()

        Dim cmd As New SqlClient.SqlCommand

        Try

            cmd.CommandText = "DELETE         SYSTEM_Kontakty_Dodavatele_StavSkladu " & _
                                "WHERE          ID=" & ID

            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Function ValidateForm() As Boolean

        ' The only validation is that the order code is not blank after trimming.
        If TxtCiziKod.Text.Trim.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nnení zadáno objednací číslo.", vbInformation, Nothing, "")
            Return False
        End If

        Return True

    End Function

    Private Sub frmAddStavSkladu_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If DialogResult = Windows.Forms.DialogResult.OK Then

            If ValidateForm() Then
                Ulozit()
                ' Ulozit sets None when it fails, so this keeps the form open after a failed save.
                If DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
            Else
                e.Cancel = True
            End If

        Else
            ' Runs for Cancel and for any other non-OK close, for example the window's close
            ' button.
            If iNewMode Then
                DeleteOnCancelNew()
            End If
        End If

    End Sub
End Class
