' Edits a single BI_MonthPlan row, identified by the ID given to the constructor, by loading it
' into the form controls and writing it back with an UPDATE when the dialog closes with OK. The
' constructor stores the ID and mode, then calls Nacist to fill the controls. In new mode the row
' must already exist, because saving only updates it and cancelling deletes it. On closing,
' FormClosing runs ValidateForm and then Ulozit, and keeps the form open if either fails by
' setting DialogResult back to None.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Public Class AddMonthPlan
    ''' <summary>
    ''' Row key used by every query here; the -1 default is always replaced in the constructor.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' True when the caller created the row just for this dialog, so that a cancelled dialog
    ''' removes it again.
    ''' </summary>
    Private iNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)
        InitializeComponent()

        Me.iID = ID
        Me.iNewMode = NewMode
        ' The same currency abbreviation is shown beside all three amount fields.
        Me.lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Me.lblMena2.Text = Me.lblMena1.Text
        Me.lblMena3.Text = Me.lblMena1.Text
        ' Runs after InitializeComponent because it writes to the controls it creates.
        Call Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            ' Edit mode reads the stored row. If Read finds no row, the controls keep their
            ' designer defaults and the combo is not filled.
            If iNewMode = False Then
                cmd.CommandText = "SELECT * FROM BI_MonthPlan WHERE ID=@ID"
                cmd.Parameters.AddWithValue("@ID", Me.iID)
                cmd.Connection = Core.NETCore.Database.Connection
                dr = cmd.ExecuteReader()
                If dr.Read Then
                    ' Appending "" turns a DBNull column into an empty string, and Val gives 0 for
                    ' it, so a NULL centre selects 0.
                    Call Core.NETCore.Strediska.UI.FillListOfStrediska(Me.cboStredisko, CInt(Val(dr("ID_Stredisko") & "")), True, "(všechny střediska)")
                    Me.nmRok.Value = Val(dr("Year") & "")
                    Me.nmMesic.Value = Val(dr("Month") & "")
                    Me.nmCastka.Value = Val(dr("PlanValue") & "")
                    Me.nmCastkaMarze.Value = Val(dr("PlanProfit") & "")
                    Me.nmObratSluzby.Value = Val(dr("PlanServices") & "")
                End If
            Else
                ' New mode preselects the current session's centre and the current year and month.
                ' The amount starts at 0, so ValidateForm forces the user to enter one.
                Call Core.NETCore.Strediska.UI.FillListOfStrediska(Me.cboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True, "(všechny střediska)")
                Me.nmRok.Value = Now.Year
                Me.nmMesic.Value = Now.Month
                Me.nmCastka.Value = 0
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and the command are closed on both the success path and the error path.
            Core.NETCore.Database.Close(dr, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand

        Try
            ' The tabs are only whitespace inside the SQL. CreationDate and CreationIDUser are
            ' overwritten on every save with the server time and the current user.
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "BI_MonthPlan SET" & vbTab & vbTab & vbTab & vbTab & "Year=@Year, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "Month=@Month, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "PlanValue=@PlanValue, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "PlanProfit=@PlanProfit, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "PlanServices=@PlanServices, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "CreationDate=GetDate(), " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "CreationIDUser=@CreationIDUser, " & _
                                vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Stredisko=@ID_Stredisko " & _
                                "WHERE" & vbTab & vbTab & "ID=@ID"
            cmd.Parameters.AddWithValue("@Year", nmRok.Value)
            cmd.Parameters.AddWithValue("@Month", nmMesic.Value)
            cmd.Parameters.AddWithValue("@PlanValue", nmCastka.Value)
            cmd.Parameters.AddWithValue("@PlanProfit", nmCastkaMarze.Value)
            cmd.Parameters.AddWithValue("@PlanServices", nmObratSluzby.Value)
            cmd.Parameters.AddWithValue("@CreationIDUser", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@ID_Stredisko", Me.cboStredisko.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@ID", Me.iID)

            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' A DialogResult of None tells FormClosing that the save failed, so the close is
            ' cancelled.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Used only when a new-mode dialog closes without OK, to undo the row the caller inserted.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.CommandText = "DELETE BI_MonthPlan WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", Me.iID)
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Function ValidateForm() As Boolean
        Dim value As Integer

        ' Only the plan amount is required; the margin and services fields may stay 0.
        If Me.nmCastka.Value = 0 Then
            UI.MsgboxTranslated("Částku je potřeba zadat.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Looks for another row with the same centre, year and month, excluding this row
            ' through ID != @ID. For example, if row 7 holds the same period while row 5 is being
            ' edited, the query returns 7, value is greater than 0, and the save is refused.
            cmd.CommandText = "SELECT ID FROM BI_MonthPlan WHERE ID_Stredisko=@ID_Stredisko AND  Year=@Year AND Month=@Month AND ID !=@ID"
            cmd.Parameters.AddWithValue("@ID_Stredisko", Me.cboStredisko.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@Year", Me.nmRok.Value)
            cmd.Parameters.AddWithValue("@Month", Me.nmMesic.Value)
            cmd.Parameters.AddWithValue("@ID", Me.iID)
            ' When no row matches, ExecuteScalar returns Nothing, which becomes "" and then 0.
            value = Val(cmd.ExecuteScalar() & "")
            If value > 0 Then
                UI.MsgboxTranslated("Plán pro zadané období již existuje.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' A failing duplicate check also blocks the save.
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

        Return True
    End Function

    Private Sub AddMonthPlan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK result saves. Any other result, such as Cancel from BtnStorno, deletes the
        ' row in new mode.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Call Ulozit()
                If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
            Else
                e.Cancel = True
                ' Resetting the result keeps the dialog open so the user can correct the input.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        Else
            If iNewMode = True Then
                Call DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting the result before Close sends FormClosing down the validate-and-save branch.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
