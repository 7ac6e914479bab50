' A dialog that edits one row of DOPRAVA_CIS_SeznamDoprav, picked by the numeric value of the
' form's Tag, so Tag must be set before Nacist or Ulozit runs. Nacist fills the name, description
' and group combo from that row and then hands the same ID to the automat control to load. Ulozit
' writes the three fields back. OK closes only after a successful save, while Storno in add-new
' mode deletes the row before cancelling.
Option Explicit On

Imports Core.NETCore
Imports Core.NETCore.Dopravy
Imports Core.NETCore.UI
Imports Ixleza

Public Class Add_Doprava
    ''' <summary>
    ''' When True, Storno deletes the record whose ID is in Tag rather than leaving it in the table.
    ''' </summary>
    Public AddNewMode As Boolean = False

    Public Sub Nacist()

        Dim CommandSQL As New SqlClient.SqlCommand
        CommandSQL.Connection = Database.Connection

        Dim DBSeznamDoprav As SqlClient.SqlDataReader = Nothing

        Try
            CommandSQL.CommandText = "SELECT * from DOPRAVA_CIS_SeznamDoprav WITH (NOLOCK) WHERE ID=@ID"
            ' Val turns the Tag into a number, and a non-numeric Tag yields 0.
            CommandSQL.Parameters.AddWithValue("@ID", Val(Tag))
            DBSeznamDoprav = CommandSQL.ExecuteReader
            If DBSeznamDoprav.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' columns show as blank text.
                TxtNazev.Text = Trim(DBSeznamDoprav("NazevDopravy") & "")
                TxtPopis.Text = Trim(DBSeznamDoprav("Popis") & "")
                Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(CboSkupina, CInt(Val(DBSeznamDoprav("SkupinaID") & "")), False, False, True, Core.NETCore.Payments.Enums.PaymentTypes.All, " ", False)

                ' The automat control is loaded only when the main row was found.
                Synaptic_Doprava_Automat1.i_ID_Doprava = CInt(Val(Tag))
                Synaptic_Doprava_Automat1.Nacist()

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and command whether or not the query threw.
            Database.Close(DBSeznamDoprav, CommandSQL)
        End Try

    End Sub

    Public Function Ulozit() As Boolean

        ' Aktualizovat
        Dim CommandSQL As New SqlClient.SqlCommand
        CommandSQL.Connection = Database.Connection

        Try
            'Update tabulky SeznamDoprav
            CommandSQL.CommandText = "UPDATE DOPRAVA_CIS_SeznamDoprav SET NazevDopravy=@NazevDopravy, " & _
                        "Popis=@Popis, " & _
                        "SkupinaID=@SkupinaID" & _
                        " WHERE ID=@ID"
            CommandSQL.Parameters.AddWithValue("@NazevDopravy", TxtNazev.Text)
            CommandSQL.Parameters.AddWithValue("@Popis", TxtPopis.Text)
            ' With no item selected this throws, the Catch handles it, and Ulozit returns False.
            CommandSQL.Parameters.AddWithValue("@SkupinaID", CboSkupina.SelectedItem.DataValue)
            CommandSQL.Parameters.AddWithValue("@ID", Val(Tag))
            ' True follows even if no row matched the ID.
            CommandSQL.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(CommandSQL)
        End Try
        ' Reached only after an exception was handled.
        Return False

    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit handles its own errors, so the dialog stays open when the save fails.
        If Not Ulozit() Then
            DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode Then
            'Smazani zaznamu
            Database.DeleteRecord("DOPRAVA_CIS_SeznamDoprav", CInt(Val(Tag)), False, "")
        End If
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
