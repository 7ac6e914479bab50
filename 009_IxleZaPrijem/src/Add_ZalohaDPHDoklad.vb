' A dialog edits one row of DOKLADY_Zalohy_DPHDoklady, chosen by the ID passed to the constructor.
' The constructor fills the date, number and amount controls from that row. When the dialog closes
' with OK, it validates and then writes every field back. A failed save keeps the dialog open. Any
' other close in add-new mode deletes the row.
Imports Core

Public Class Add_ZalohaDPHDoklad
    Private iID As Integer = -1
    Private iIDZaloha As Integer = -1
    ''' <summary>
    ''' When True, any close without OK deletes the row with iID.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set only after the UPDATE runs without throwing. FormClosing reads it to decide whether to
    ''' cancel the close.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDZaloha As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()

        iID = ID
        iIDZaloha = IDZaloha

        Me.AddNewMode = AddNewMode

        ' Called after InitializeComponent because it writes into the designer's controls.
        Nacist()
    End Sub

    Private Sub Nacist()


        Dim Gcmd As New SqlClient.SqlCommand
        Gcmd.Connection = NETCore.Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            Gcmd.CommandText = "SELECT * FROM DOKLADY_Zalohy_DPHDoklady WITH (NOLOCK) WHERE ID=" & iID
            dr = Gcmd.ExecuteReader()
            ' If no row has this ID, the controls keep their designer defaults.
            If dr.Read Then

                Me.DDZaloha_Datum.Value = dr("Datum")
                Me.DDZaloha_Cislo.Text = Trim(dr("Cislo") & "")


                ' The amounts come in three column groups by prefix, O_, S_ and Z_. Each value
                ' passes through cSysnum before it reaches a control.
                Me.DDZaloha_Zaklad_Osvobozena.Value = NETCore.Database.cSysnum(dr("O_Castka_Zaklad"))

                Me.DDZaloha_Zaklad_Snizena.Value = NETCore.Database.cSysnum(dr("S_Castka_Zaklad"))
                Me.DDZaloha_DPH_Snizena.Value = NETCore.Database.cSysnum(dr("S_Castka_DPH"))
                Me.DDZaloha_Celkem_Snizena.Value = NETCore.Database.cSysnum(dr("S_Castka_Celkem"))

                Me.DDZaloha_Zaklad_Zakladni.Value = NETCore.Database.cSysnum(dr("Z_Castka_Zaklad"))
                Me.DDZaloha_DPH_Zakladni.Value = NETCore.Database.cSysnum(dr("Z_Castka_DPH"))
                Me.DDZaloha_Celkem_Zakladni.Value = NETCore.Database.cSysnum(dr("Z_Castka_Celkem"))
            End If

        Catch ex As Exception
            ' The error is reported but not rethrown, so the dialog still opens.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(dr, Gcmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim Gcmd As New SqlClient.SqlCommand
        Gcmd.Connection = NETCore.Database.Connection

        Try
            ' ID_Zaloha is overwritten with the constructor's IDZaloha on every save. Cislo is
            ' escaped with CorrectSQLString, and the date and numbers are formatted by the
            ' Database helpers.
            Gcmd.CommandText = "UPDATE DOKLADY_Zalohy_DPHDoklady SET ID_Zaloha=" & iIDZaloha & ", Datum=" & NETCore.Database.cSQLDat(Me.DDZaloha_Datum.Value) & ", Cislo='" & NETCore.Database.CorrectSQLString(Me.DDZaloha_Cislo.Text) & "', " &
                    "O_Castka_Zaklad=" & NETCore.Database.cSQLnum(Me.DDZaloha_Zaklad_Osvobozena.Value) & ", " &
                    "S_Castka_Zaklad=" & NETCore.Database.cSQLnum(Me.DDZaloha_Zaklad_Snizena.Value) & ", " &
                    "S_Castka_DPH=" & NETCore.Database.cSQLnum(Me.DDZaloha_DPH_Snizena.Value) & ", " &
                    "S_Castka_Celkem=" & NETCore.Database.cSQLnum(Me.DDZaloha_Celkem_Snizena.Value) & ", " &
                    "Z_Castka_Zaklad=" & NETCore.Database.cSQLnum(Me.DDZaloha_Zaklad_Zakladni.Value) & ", " &
                    "Z_Castka_DPH=" & NETCore.Database.cSQLnum(Me.DDZaloha_DPH_Zakladni.Value) & ", " &
                    "Z_Castka_Celkem=" & NETCore.Database.cSQLnum(Me.DDZaloha_Celkem_Zakladni.Value) & " " &
                    "WHERE ID=" & iID
            Gcmd.ExecuteNonQuery()
            ' An exception skips this line, so bUlozeno stays False and the close is cancelled.
            bUlozeno = True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(Gcmd)
        End Try
    End Sub

    Private Sub Add_ZalohaDPHDoklad_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    ' Cancelling the close lets the user retry after the error message.
                    If Not bUlozeno Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Covers Cancel and any other non-OK result.
                If AddNewMode Then DeleteOnCancelNew()
        End Select

    End Sub

    Private Function ValidateForm() As Boolean
        ' Returns True for every input, so on OK only a failed save keeps the dialog open.
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Dim Gcmd As New SqlClient.SqlCommand
        Gcmd.Connection = NETCore.Database.Connection

        Try
            Gcmd.CommandText = "DELETE DOKLADY_Zalohy_DPHDoklady WHERE ID=" & iID
            Gcmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(Gcmd)
        End Try
    End Sub

End Class
