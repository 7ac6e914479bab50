' Edits one MAJETEK_Likvidace row chosen by ID: it fills the labels and note box, then passes the
' ID to two child list controls and to a lock control. Closing with OK saves the note. In add-new
' mode, saving also stamps the date, the final series number and the current user. Closing any
' other way while still in add-new mode deletes the row and its committee rows, and releases the
' MAJETEK rows linked to it. The lock control's events switch the print button and the lists'
' read-only state.
Imports Core

Partial Public Class FrmLikvidace
    Inherits Ixleza.Controls.IForm

#Region " Windows Form Designer generated code "

    Private iIDLikvidace As Integer = -1
    ''' <summary>
    ''' When True, the row already exists but is treated as a draft: cancelling deletes it, and the
    ''' first save turns this back to False.
    ''' </summary>
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' ID and mode must be set before Nacist runs, because Nacist reads both.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        iIDLikvidace = ID
        Me.AddNewMode = AddNewMode

        'Add any initialization after the InitializeComponent() call
        Nacist()
    End Sub

#End Region

    Sub Nacist()
        Dim Cmd As New SqlClient.SqlCommand("SELECT * from MAJETEK_Likvidace WHERE ID=" & iIDLikvidace, Core.NETCore.Database.Connection)
        Dim reader As SqlClient.SqlDataReader = Cmd.ExecuteReader

        ' If no row matches, the labels keep their designer values, but the child controls and the
        ' lock still load.
        If reader.Read Then
            If AddNewMode Then
                ' In add-new mode only a temporary number is shown; the final number from the same
                ' series code is taken only when Ulozit runs.
                Me.LblDatum.Text = CStr(Core.DateTime.ServerDateTime.ServerDate)
                Me.LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(CurrentConnection.GetCurrentSessionInfo, 9900010)
                Me.LblUzivatel.Text = Core.CurrentConnection.User.UserName
            Else
                Me.LblDatum.Text = reader.Item("Datum") & ""
                Me.LblCislo.Text = reader.Item("Cislo") & ""
                ' A null user ID becomes an empty string, and Val turns that into 0.
                Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(reader.Item("ID_Uzivatel") & "")), "")
            End If

            TxtPoznamka.Text = Trim(reader.Item("Poznamka") & "")
        End If

        ' The reader is closed before the child controls load from the same shared connection.
        Core.NETCore.Database.Close(reader, Cmd)

        Me.Majetek_Likvidace_Komise1.Nacist(iIDLikvidace)
        Me.Majetek_Likvidace_Polozky1.Nacist(iIDLikvidace)

        Me.AX_Zamek1.Init(iIDLikvidace, Core.DBTables.MAJETEK_Likvidace, Core.DBFields.MAJETEK_Likvidace)
    End Sub

    Private Sub Ulozit()
        Select Case AddNewMode
            Case False
                Dim Cmd As New SqlClient.SqlCommand("UPDATE MAJETEK_Likvidace SET Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 450) & "' WHERE ID=" & iIDLikvidace, Core.NETCore.Database.Connection)
                Cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(Cmd)

            Case True
                ' The final series number is fetched here, at save time, so a cancelled draft
                ' never uses one up.
                Dim Cmd As New SqlClient.SqlCommand("UPDATE MAJETEK_Likvidace SET Datum=getdate(), Cislo='" & Core.NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.GetCurrentSessionInfo, 9900010).Number & "', ID_Uzivatel=" & CurrentConnection.User.ID & ", Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 450) & "' WHERE ID=" & iIDLikvidace, Core.NETCore.Database.Connection)
                Cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(Cmd)

                ' After this, closing with Cancel no longer deletes the record, and later saves
                ' update only the note.
                AddNewMode = False
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

#Region "OK,Storno,Exit"

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel and any non-OK close take the Else branch. A failed validation resets DialogResult
    ''' and cancels the close, so the form stays open.
    ''' </summary>
    Private Sub Frm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If

            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Linked MAJETEK rows get ID_Likvidace set to -1 and Is_Vyrazeno set to 0 first, then the
    ''' committee rows are deleted, and the header row is deleted last.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim Cmd As New SqlClient.SqlCommand("UPDATE MAJETEK SET ID_Likvidace=-1,Is_Vyrazeno=0 WHERE ID_Likvidace=" & iIDLikvidace, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)

        Cmd = New SqlClient.SqlCommand("DELETE MAJETEK_Likvidace_Komise WHERE ID_Likvidace=" & iIDLikvidace, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)

        Cmd = New SqlClient.SqlCommand("DELETE MAJETEK_Likvidace WHERE ID=" & iIDLikvidace, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)
    End Sub

#End Region

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Saving first means the print form reads current data; in add-new mode this also clears
        ' AddNewMode, so a later Cancel keeps the record.
        Ulozit()

        Dim fTisk As New Tisk_LP
        ' Tag is how the ID reaches the print form before its Nacist is called.
        fTisk.Tag = iIDLikvidace
        fTisk.Nacist()
        fTisk.ShowDialog()
    End Sub

    Private Sub FrmLikvidace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' While the lock control has controls disabled, only printing stays available and both lists
    ''' are read-only; the handler below reverses this.
    ''' </summary>
    Private Sub AX_Zamek1_OnDisableControls() Handles AX_Zamek1.OnDisableControls
        Me.BtnPrint.Enabled = True
        Me.Majetek_Likvidace_Polozky1.ReadOnlyList = True
        Me.Majetek_Likvidace_Komise1.ReadOnlyList = True
    End Sub

    Private Sub AX_Zamek1_OnEnableControlst() Handles AX_Zamek1.OnEnableControlst
        Me.BtnPrint.Enabled = False
        Me.Majetek_Likvidace_Polozky1.ReadOnlyList = False
        Me.Majetek_Likvidace_Komise1.ReadOnlyList = False
    End Sub
End Class
