' A Windows Forms dialog that edits one BI_YearPlan row: year, Stredisko, and three amounts shown
' in the current currency. The constructor stores the row ID and mode, then Nacist fills the
' controls from the row or with defaults. All saving and cleanup happens in FormClosing. There,
' ValidateForm gates Ulozit, and Ulozit reports a failure back by resetting DialogResult to None.
Imports Core

Public Class AddYearPlan

    ''' <summary>
    ''' The key for every query here; the constructor always replaces this -1.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Decides whether Nacist loads the row or sets defaults, and whether a non-OK close deletes
    ''' the row.
    ''' </summary>
    Private iNewMode As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)
        InitializeComponent()

        iID = ID
        iNewMode = NewMode

        lblMena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text

        ' Runs last because it reads iID and iNewMode, which are set just above.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmt As New SqlClient.SqlCommand
        Dim sdr As SqlClient.SqlDataReader

        Try
            If Not iNewMode Then
                ' If no row matches, Read returns False and the controls keep their designer
                ' values.
                cmt.CommandText = "SELECT * FROM BI_YearPlan WHERE ID=@ID"
                cmt.Parameters.AddWithValue("@ID", iID)
                cmt.Connection = NETCore.Database.Connection
                sdr = cmt.ExecuteReader()

                If sdr.Read Then
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                    ' null Stredisko, year or amount loads as 0.
                    NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, Val(sdr.Item("ID_Stredisko") & ""), True, "(všechny střediska)")
                    nmRok.Value = Val(sdr("Year") & "")
                    nmCastka.Value = Val(sdr("PlanValue") & "")
                    nmCastkaMarze.Value = Val(sdr("PlanProfit") & "")
                    nmObratSluzby.Value = Val(sdr("PlanServices") & "")
                End If
            Else
                ' In new mode the session's Stredisko is preselected and the year is the current
                ' year. The amount is set to 0 so ValidateForm forces an entry; margin and
                ' services keep their designer values.
                NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True, "(všechny střediska)")
                nmRok.Value = Now.Year
                nmCastka.Value = 0
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally : NETCore.Database.Close(sdr, cmt)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmt As New SqlClient.SqlCommand

        Try
            ' Each save overwrites CreationDate with the server time from GetDate() and
            ' CreationIDUser with the current user.
            cmt.CommandText = "UPDATE		BI_YearPlan SET				" & _
                                "Year=@Year, " & _
                            "					PlanValue=@PlanValue, " & _
                            "					PlanProfit=@PlanProfit, " & _
                            "					PlanServices=@PlanServices, " & _
                            "					CreationDate=GetDate(), " & _
                             "					CreationIDUser=@CreationIDUser, " & _
                            "					ID_Stredisko=@ID_Stredisko " & _
                            "WHERE		ID=@ID"
            cmt.Parameters.AddWithValue("@Year", nmRok.Value)
            cmt.Parameters.AddWithValue("@PlanValue", nmCastka.Value)
            cmt.Parameters.AddWithValue("@PlanProfit", nmCastkaMarze.Value)
            cmt.Parameters.AddWithValue("@PlanServices", nmObratSluzby.Value)
            cmt.Parameters.AddWithValue("@CreationIDUser", CurrentConnection.mdCurrent.User.ID)
            ' Assumes an item is selected in cboStredisko; otherwise the exception is handled
            ' below and the save fails.
            cmt.Parameters.AddWithValue("@ID_Stredisko", cboStredisko.SelectedItem.DataValue)
            cmt.Parameters.AddWithValue("@ID", iID)

            cmt.Connection = NETCore.Database.Connection
            cmt.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' FormClosing reads None as a failed save and cancels the close.
            DialogResult = Windows.Forms.DialogResult.None
        Finally : NETCore.Database.Close(cmt)
        End Try
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim cmt As New SqlClient.SqlCommand

        Try
            ' Called only from FormClosing, when a new-mode dialog closes without OK.
            cmt.CommandText = "DELETE BI_YearPlan WHERE ID=@ID"
            cmt.Parameters.AddWithValue("@ID", iID)
            cmt.Connection = NETCore.Database.Connection

            cmt.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally : NETCore.Database.Close(cmt)
        End Try
    End Sub

    Private Function ValidateForm() As Boolean
        ' A zero amount is rejected before any database access.
        If nmCastka.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částku je potřeba zadat.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Dim cmt As New SqlClient.SqlCommand
        cmt.Connection = NETCore.Database.Connection

        Try
            ' Looks for another plan with the same Stredisko and year, with this row excluded by
            ' its ID.
            cmt.CommandText = "SELECT ID FROM BI_YearPlan WHERE ID_Stredisko=@ID_Stredisko AND  Year=@Year  AND ID !=@ID"
            cmt.Parameters.AddWithValue("@ID_Stredisko", cboStredisko.SelectedItem.DataValue)
            cmt.Parameters.AddWithValue("@Year", nmRok.Value)
            cmt.Parameters.AddWithValue("@ID", iID)
            ' This holds the first matching ID, not a count. Nothing becomes "" and then 0, so an
            ' existing plan with ID 15 gives 15 and is rejected, while no match gives 0.
            Dim count As Integer = Val(cmt.ExecuteScalar & "")

            If count > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Plán pro zadané období již existuje.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' A database error also keeps the form open.
            Return False
        Finally : NETCore.Database.Close(cmt)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Ulozit only runs an UPDATE, so in new mode iID must already name a row. Closing with
    ''' anything but OK deletes that row, and a failed validation or save keeps the form open.
    ''' </summary>
    Private Sub AddMonthPlan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                ' Ulozit sets None only when it catches an error, so a failed save keeps the
                ' dialog open.
                If DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
            Else
                e.Cancel = True
                ' Clearing the OK result means a later close by any other route takes the non-OK
                ' branch, which deletes the row in new mode.
                DialogResult = Windows.Forms.DialogResult.None
            End If
        Else
            If iNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Close raises FormClosing, which does the actual validation and saving.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Leads FormClosing into its non-OK branch.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
