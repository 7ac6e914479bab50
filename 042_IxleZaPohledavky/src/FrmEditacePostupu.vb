' Edits one row of DOKLADY_Pohledavky_Automat, whose ID the caller puts in Tag, and fills the
' fields from that row, so Tag and AddNewMode must be set before calling Nacist. Nacist loads the
' row and lets Nacist_Reseni fill and select the resolution combo. In add mode, GetPosledniIndex
' supplies the next sort index. Closing the form with OK writes the fields back through Ulozit.
' Any other close in add mode deletes the row, so in that mode the row already exists while the
' form is open.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore


Public Class FrmEditacePostupu
    Public AddNewMode As Boolean = False
    Public Sub Nacist()
        Dim SQL As New SqlCommand("SELECT * from DOKLADY_Pohledavky_Automat where ID=@ID", Database.Connection)
        SQL.Parameters.AddWithValue("@ID", Val(Me.Tag))
        Dim rd As SqlDataReader = SQL.ExecuteReader
        If rd.Read Then
            Try
                ' Appending & "" turns a DBNull column into "", which Val reads as 0; the same
                ' pattern recurs below.
                Nacist_Reseni(Val(rd("ID_Reseni") & ""))

                If AddNewMode Then
                    nm_Poradi.Value = GetPosledniIndex()
                Else
                    nm_Poradi.Value = Val(rd("SortIndex") & "")
                End If

                nmDny.Value = Val(rd("DobaCekani") & "")

                ' Only 1 and 2 check an option; any other value, including 0 from NULL, leaves
                ' both options as they are.
                Dim typ As Double = Val(rd("TypCekani") & "")

                If typ = 1 Then
                    OptVytvoreniBaliku.Checked = True
                ElseIf typ = 2 Then
                    OptPosledniAkce.Checked = True
                End If


            Catch
                MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        End If
        Database.Close(rd, SQL)
    End Sub

    ''' <summary>
    ''' Returns one more than the highest stored SortIndex, so a maximum of 7 gives 8; an empty
    ''' table gives 1.
    ''' </summary>
    Private Function GetPosledniIndex() As Integer

        Dim SQL As New SqlCommand("SELECT TOP 1 * from DOKLADY_Pohledavky_Automat order by sortindex Desc ", Database.Connection)
        Dim rd As SqlDataReader = SQL.ExecuteReader
        If rd.Read Then
            GetPosledniIndex = Val(rd("SortIndex") & "") + 1
        Else
            GetPosledniIndex = 1
        End If
        Database.Close(rd, SQL)
    End Function


    ''' <summary>
    ''' Reloads the combo from the resolution catalog, with a first entry whose value is -1, then
    ''' selects the entry whose DataValue equals ID.
    ''' </summary>
    Public Sub Nacist_Reseni(ID As Integer)
        CboPostup.Items.Clear()
        Dim SQL As New SqlCommand("SELECT ID,Nazev from  DOKLADY_Pohledavky_CIS_Reseni ", Database.Connection)
        Dim I As Integer
        Dim rd As SqlDataReader = SQL.ExecuteReader
        CboPostup.Items.Add(-1, "<---<není určen>--->")
        While rd.Read
            CboPostup.Items.Add(rd("ID"), Trim(rd("Nazev") & ""))
        End While
        Database.Close(rd, SQL)

        For I = 0 To CboPostup.Items.Count - 1
            If CboPostup.Items(I).DataValue = ID Then
                CboPostup.SelectedIndex = I
                Exit Sub
            End If
        Next

        If CboPostup.Items.Count > 0 Then
            CboPostup.SelectedIndex = 0
        End If

    End Sub
    Public Sub Ulozit()
        Dim SQL As SqlCommand
        Dim TypCekani As Integer

        ' If neither option is checked, TypCekani keeps its default 0 and 0 is saved.
        If OptVytvoreniBaliku.Checked Then
            TypCekani = 1
        ElseIf OptPosledniAkce.Checked Then
            TypCekani = 2
        End If

        SQL = New SqlCommand("UPDATE DOKLADY_Pohledavky_Automat SET " _
                & "ID_Reseni=@ID_Reseni, " _
                & "SortIndex=@SortIndex, " _
                & "DobaCekani=@DobaCekani, " _
                & "TypCekani=@TypCekani" & _
                " where ID=@ID", Database.Connection)
        SQL.Parameters.AddWithValue("@ID_Reseni", CboPostup.SelectedItem.DataValue)
        SQL.Parameters.AddWithValue("@SortIndex", nm_Poradi.Value)
        SQL.Parameters.AddWithValue("@DobaCekani", nmDny.Value)
        SQL.Parameters.AddWithValue("@TypCekani", TypCekani)
        SQL.Parameters.AddWithValue("@ID", Val(Me.Tag))
        SQL.ExecuteNonQuery()
        Database.Close(SQL)

    End Sub
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Removes the row that exists for a new entry, so a cancelled add leaves nothing behind.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim SQL As New SqlCommand("DELETE DOKLADY_Pohledavky_Automat where ID=@ID", Database.Connection)
        SQL.Parameters.AddWithValue("@ID", Val(Me.Tag))
        SQL.ExecuteNonQuery()
        Database.Close(SQL)
    End Sub
   
    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing with the window's close button leaves DialogResult as None and takes the Case
        ' Else branch, like Storno.
        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Cancelling the event keeps the form open, and nothing is saved.
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

   

    ''' <summary>
    ''' Opens the resolution catalog and, after OK with a Tag other than -1, reloads the combo and
    ''' selects the returned ID, so new resolutions appear without reopening this form.
    ''' </summary>
    Private Sub BtnCISReseni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCISReseni.Click
        Dim frm As New FrmReseniPohledavky
        frm.Nacist()
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Val(frm.Tag) <> -1 Then Nacist_Reseni(frm.Tag)
        End If
    End Sub

   
End Class
