' Edits one item of a configurable code list: a form showing up to eight value fields whose
' captions and visibility come from the list's definition row. The constructor stores the item and
' list IDs and calls Nacist, which reads the definition and then the item row. When the dialog
' closes with OK, the Closing handler calls Ulozit, which updates the existing row and keeps the
' dialog open if saving failed. In add mode, any other close deletes the row, so the caller must
' insert it before opening the form.
Imports Core.NETCore
Imports System.Windows.Forms

Public Class Add_Polozka

    ''' <summary>
    ''' Key of the a_Ciselnik row being edited; Ulozit updates this row and DeleteOnCancelNew
    ''' deletes it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Key of the a_Ciselnik_Seznam_Ciselniku row that supplies the field captions; Ulozit also
    ''' writes it back as CiselnikID.
    ''' </summary>
    Private iIDCiselnik As Integer = -1

    ''' <summary>
    ''' True when the row was created just for this dialog, so cancelling has to remove it again.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set by Ulozit and read by the Closing handler straight after the call, to decide whether
    ''' closing goes ahead.
    ''' </summary>
    Private bUlozeniSelhalo As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDCiselnik As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDCiselnik = IDCiselnik
        Me.AddNewMode = AddNewMode

        ' Runs after InitializeComponent so the labels, panels and text boxes exist before they
        ' are filled.
        Nacist()
    End Sub

    Public Sub Nacist()
        Dim oCmd As New SqlClient.SqlCommand
        Dim rst As SqlClient.SqlDataReader = Nothing

        ' Uses the shared connection as given; nothing here opens it.
        oCmd.Connection = database.Connection
        Try
            oCmd.CommandText = "SELECT * from a_Ciselnik_Seznam_Ciselniku with (nolock) where ID=@IDCiselnik"
            oCmd.Parameters.AddWithValue("@IDCiselnik", iIDCiselnik)
            rst = oCmd.ExecuteReader
            ' With no matching definition row, the captions, panel visibility and height keep
            ' their designer values.
            If rst.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim, so null and
                ' blank captions are treated alike.
                IFormMainBar1.Description = Trim(rst("Nazev") & "")

                LblPolozka_1.Text = Trim(rst("Pole_1") & "")
                LblPolozka_2.Text = Trim(rst("Pole_2") & "")
                LblPolozka_3.Text = Trim(rst("Pole_3") & "")
                LblPolozka_4.Text = Trim(rst("Pole_4") & "")
                LblPolozka_5.Text = Trim(rst("Pole_5") & "")
                LblPolozka_6.Text = Trim(rst("Pole_6") & "")
                LblPolozka_7.Text = Trim(rst("Pole_7") & "")
                LblPolozka_8.Text = Trim(rst("Pole_8") & "")

                ' A blank caption hides its panel. IIf returns 1 or 0, and VB converts these to
                ' True or False for Visible.
                pn_1.Visible = IIf(Trim(rst("Pole_1") & "").Length > 0, 1, 0)
                pn_2.Visible = IIf(Trim(rst("Pole_2") & "").Length > 0, 1, 0)
                pn_3.Visible = IIf(Trim(rst("Pole_3") & "").Length > 0, 1, 0)
                pn_4.Visible = IIf(Trim(rst("Pole_4") & "").Length > 0, 1, 0)
                pn_5.Visible = IIf(Trim(rst("Pole_5") & "").Length > 0, 1, 0)
                pn_6.Visible = IIf(Trim(rst("Pole_6") & "").Length > 0, 1, 0)
                pn_7.Visible = IIf(Trim(rst("Pole_7") & "").Length > 0, 1, 0)
                pn_8.Visible = IIf(Trim(rst("Pole_8") & "").Length > 0, 1, 0)

                Dim heightCount As Integer = 0

                heightCount = heightCount + IIf(Trim(rst("Pole_1") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_2") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_3") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_4") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_5") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_6") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_7") & "").Length > 0, 1, 0)
                heightCount = heightCount + IIf(Trim(rst("Pole_8") & "").Length > 0, 1, 0)

                ' The height comes from the number of non-blank captions counted above. Example: 3
                ' visible fields give 150 + 3 * 26 = 228. No visible fields leave 150.
                Me.Height = 150 + heightCount * pn_1.Height
            End If
            rst.Close()

            ' The same command is reused. Its parameter list still holds @IDCiselnik, which this
            ' query does not reference.
            oCmd.CommandText = "SELECT * from a_Ciselnik with (nolock) where ID=@ID"
            oCmd.Parameters.AddWithValue("@ID", iID)
            rst = oCmd.ExecuteReader
            ' With no matching item row, all eight text boxes keep their designer contents.
            If rst.Read Then
                TxtVal_1.Text = Trim(rst("Val_1") & "")
                TxtVal_2.Text = Trim(rst("Val_2") & "")
                TxtVal_3.Text = Trim(rst("Val_3") & "")
                TxtVal_4.Text = Trim(rst("Val_4") & "")
                TxtVal_5.Text = Trim(rst("Val_5") & "")
                TxtVal_6.Text = Trim(rst("Val_6") & "")
                TxtVal_7.Text = Trim(rst("Val_7") & "")
                TxtVal_8.Text = Trim(rst("Val_8") & "")
            End If
            rst.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even when a query throws, after the error has been reported, so the reader and
            ' command are released on every path.
            database.Close(rst, oCmd)
        End Try
    End Sub
    Public Sub Ulozit()
        ' Reset first so that an earlier failure cannot cancel this close.
        bUlozeniSelhalo = False
        Dim oCmd As New SqlClient.SqlCommand
        oCmd.Connection = database.Connection
        Try
            oCmd.CommandText = "UPDATE" & _
                            "		a_Ciselnik SET" & _
                            "				CiselnikID=@CiselnikID, " & _
                            "					Val_1=@Val_1, " & _
                            "					Val_2=@Val_2, " & _
                            "					Val_3=@Val_3, " & _
                            "					Val_4=@Val_4, " & _
                            "					Val_5=@Val_5, " & _
                            "					Val_6=@Val_6, " & _
                            "					Val_7=@Val_7, " & _
                            "					Val_8=@Val_8 WHERE" & _
                            "		ID=@ID"
            oCmd.Parameters.AddWithValue("@CiselnikID", iIDCiselnik)
            ' If substitutes "" when Text is Nothing, so each parameter always carries a value.
            ' Hidden fields are saved as well, usually as empty strings.
            oCmd.Parameters.AddWithValue("@Val_1", If(TxtVal_1.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_2", If(TxtVal_2.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_3", If(TxtVal_3.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_4", If(TxtVal_4.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_5", If(TxtVal_5.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_6", If(TxtVal_6.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_7", If(TxtVal_7.Text, ""))
            oCmd.Parameters.AddWithValue("@Val_8", If(TxtVal_8.Text, ""))
            oCmd.Parameters.AddWithValue("@ID", iID)

            ' Only an existing row is changed; if no row has this ID, nothing is written and no
            ' error is raised.
            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are reported here and not rethrown; a failed update is recorded so the
            ' dialog stays open.
            bUlozeniSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(oCmd)
        End Try
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The save itself happens in the Closing handler, not here, so a failed save can still
        ' veto the close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Function ValidateForm() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Also runs when the window is closed by other means. DialogResult then is not OK, so that
    ''' path is handled like Storno.
    ''' </summary>
    Private Sub Add_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' ValidateForm returns True, so an OK close always attempts the save.
                If (ValidateForm()) Then
                    Ulozit()
                    ' Cancelling the close keeps the user's edits on screen after the error
                    ' message.
                    If bUlozeniSelhalo Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' A normal edit that is cancelled leaves the row untouched; only a newly added row
                ' is removed.
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub
    Private Sub DeleteOnCancelNew()
        Dim oCmd As New SqlClient.SqlCommand
        oCmd.Connection = Database.Connection
        Try
            ' A failed delete is only reported; the close is not cancelled, so the row may remain.
            oCmd.CommandText = "DELETE a_Ciselnik WHERE ID=@ID"
            oCmd.Parameters.AddWithValue("@ID", iID)

            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            database.Close(oCmd)
        End Try
    End Sub
End Class
