' Runs one of two database jobs on a background worker: deleting journal operations for a chosen
' year, or running the year-end procedure for it. The start button locks the inputs and starts the
' worker, and the completion handler unlocks them and reports success or failure. While the worker
' is busy, both closing and validating the form are refused. The two year inputs are kept exactly
' one year apart.
Imports Ixleza.Controls
Public Class frmPrevodZustatku
    Public Sub New(ByVal Rok As Integer)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.nmRok.Value = Rok
    End Sub
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker

    Private Sub PrmPrevodZustatku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled while the job runs, so the worker is only disposed once it is idle.
        If bg.IsBusy Then
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "msg1", "Probíhá převod zůstatků účtů. Vyčkejte na dokončení této úlohy."), MsgBoxStyle.OkOnly, Nothing, "")
            e.Cancel = True
        Else
            bg.Dispose()
        End If
    End Sub

    Private Sub btnSpustit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpustit.Click
        Me.nmRok.Enabled = False
        Me.nmRokDo.Enabled = False
        ' These inputs stay locked until the completed handler re-enables them, so the year cannot
        ' change mid-run.
        Me.AcceptButtonEnabled = False
        Me.btnSpustit.Enabled = False
        Me.UA1.Visible = True
        Me.UA1.Start(True)
        bg.RunWorkerAsync()
    End Sub

    Private Sub PrmPrevodZustatku_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If bg.IsBusy Then
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "msg1", "Probíhá převod zůstatků účtů. Vyčkejte na dokončení této úlohy."), MsgBoxStyle.OkOnly, Nothing, "")
            Valid = False
        End If
    End Sub

    ''' <summary>
    ''' Reads form controls from the worker thread and reports 1 for success or 0 for failure
    ''' through e.Result.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim cmd As New System.Data.SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' CommandTimeout is in seconds.
            cmd.CommandTimeout = 600000
            If Me.chkDeleteOnly.Checked Then
                'mazani operaci z rady kde datum se zacatkem roku po rok zadany o jeden
                cmd.Parameters.AddWithValue("@RokZadany", CInt(Me.nmRok.Value))
                ' For Rok = N, this deletes types 1 and 2 dated in year N and types 3 to 5 dated
                ' in year N + 1.
                cmd.CommandText = "DECLARE @Rok int ; SET @Rok=@RokZadany "
                cmd.CommandText &= "DELETE UCTO_Denik WHERE ID_TypOperace=1 and Year(datum)=@Rok "
                cmd.CommandText &= "DELETE UCTO_Denik WHERE ID_TypOperace=2 and Year(datum)=@Rok  "
                cmd.CommandText &= "DELETE UCTO_Denik WHERE ID_TypOperace=3 and Year(datum)=@Rok + 1 "
                cmd.CommandText &= "DELETE UCTO_Denik WHERE ID_TypOperace=4 and Year(datum)=@Rok + 1 "
                cmd.CommandText &= "DELETE UCTO_Denik WHERE ID_TypOperace=5 and Year(datum)=@Rok + 1 "
                cmd.CommandText &= ""
                cmd.ExecuteNonQuery()
            Else
                cmd.Parameters.AddWithValue("@Rok", CInt(Me.nmRok.Value))
                cmd.CommandText = "EXEC sp_UCTO_Uzaverka @Rok"
                cmd.ExecuteNonQuery()
            End If
            e.Result = 1
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            e.Result = 0
        Finally
            ' Runs on both success and failure, after the error has been logged.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Me.UA1.Visible = False
        Me.UA1.Stop()
        Me.nmRok.Enabled = True
        Me.nmRokDo.Enabled = True
        Me.AcceptButtonEnabled = True
        Me.btnSpustit.Enabled = True
        ' Appending "" turns a Nothing result into an empty string, which Val reads as 0, so it is
        ' reported as a failure.
        Dim vysl As Double = Val(e.Result & "")
        If vysl = 1 Then
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "msg3", "Převod je dokončen."), MsgBoxStyle.Information, Nothing, "")
        Else
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "msg2", "Při převodu zůstatků došlo k chybě."), MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

    Private Sub nmRok_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmRok.ValueChanged
        ' Together with the next handler, this keeps nmRokDo at nmRok + 1. Each write-back stores
        ' the value the other control already holds.
        Me.nmRokDo.Value = Me.nmRok.Value + 1
    End Sub

    Private Sub nmRokDo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmRokDo.ValueChanged
        Me.nmRok.Value = Me.nmRokDo.Value - 1
    End Sub
End Class
