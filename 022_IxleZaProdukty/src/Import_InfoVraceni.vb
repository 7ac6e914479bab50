' Imports a file of return-goods notes onto product records for one chosen supplier. For each row
' it looks up a product group from the Skupina and Vyrobce columns, finds that group's product for
' the supplier, and writes the row's note column to PoznamkaKVraceniZbozi. Start validates the
' selections and then runs StartTHR on the UI thread. The loop checks the Stopped flag before each
' row; the flag can change mid-loop because SetProgress calls DoEvents, which lets the stop
' button's click run. Each run is wrapped in an import session that is ended on success and on
' error.
Imports Core.NETCore

Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors

Public Class Import_InfoVraceni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' True while the import loop runs; it blocks a second start and drives SetTlacitka.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the stop button and read once per row; the loop clears both flags when it stops.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New()

        InitializeComponent()

        SystemResources.ResourceManager.RegisterForm(Me)

        ' Passing -1 as the selection means no real supplier is chosen yet, and Start rejects any
        ' DataValue below zero.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)

        SetProgress()
        SetTlacitka()

    End Sub


    ''' <summary>
    ''' Every source column is offered in all three mapping combos, with the column name as both
    ''' value and display text. Setting SelectedIndex inside the loop leaves the first column
    ''' selected.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboPriplatekPopis1.Items.Clear()
        For Each buff As String In Cols
            cbo_CisloSkupiny.Items.Add(buff, buff)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(buff, buff)
            cbo_Vyrobce.SelectedIndex = 0
            cboPriplatekPopis1.Items.Add(buff, buff)
            cboPriplatekPopis1.SelectedIndex = 0
        Next

    End Sub

    ' START  IMPORT
    Private Sub Start()

        If cboDodavatel.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cboDodavatel.SelectedItem.DataValue < 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        ' Flags and buttons are set before the loop starts, so the mapping and data source can't
        ' be changed mid-run.
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()

        Dim SqlCommand As New SqlClient.SqlCommand
        SqlCommand.Connection = Core.NETCore.Database.Connection
        Try

            Dim ids As Integer = 0
            Try
                ' If CreateSession throws, ids stays 0 and the catch block skips EndSession.
                ids = Core.NETCore.Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", CtlDataSource1.File)


                Dim Skupina As String = ""
                Dim Vyrobce As String = ""
                Dim Vratit As String = ""

                Dim paskID, produktID As Integer

                Dim i As Integer = 0
                ' Reopen starts reading from the first row, so a repeated run covers the whole
                ' file again.
                CtlDataSource1.Reopen()
                While CtlDataSource1.Data.Read

                    ' Stopping exits the loop without handling the row just read, then falls
                    ' through to the normal close and EndSession.
                    If Stopped Then
                        Stopped = False
                        Started = False
                        Exit While
                    End If


                    ' Appending "" turns an empty field into a string before Trim.
                    Skupina = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                    Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                    Vratit = Trim(CtlDataSource1.Data(cboPriplatekPopis1.SelectedItem.DisplayText) & "")

                    ' A row whose lookup gives 0 or less is skipped but still counted in the
                    ' progress display.
                    paskID = Core.NETCore.Produkty.Skupina.GetID(Skupina, Vyrobce)

                    If paskID > 0 Then

                        produktID = Core.NETCore.Produkty.Produkt.GetID(paskID, CInt(cboDodavatel.SelectedItem.DataValue), True)

                        If produktID > 0 Then
                            ' The note is written only when the supplier has a product in that
                            ' group.
                            Core.NETCore.Produkty.Produkt.PoznamkaKVraceniZbozi(produktID) = Vratit
                        End If

                    End If

                    ' i is shown before it is incremented. With 10 rows, the label runs from 0 to
                    ' 9 of 10.
                    SetProgress(CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")
                    i += 1
                End While

                CtlDataSource1.Close()

                Core.NETCore.Import.ImportSessions.EndSession(ids, "")
                Started = False
                Stopped = False

                SetProgress()
                ' DoEvents lets the hidden progress controls repaint before the buttons are
                ' re-enabled.
                Application.DoEvents()
                SetTlacitka()

            Catch ex As Exception
                ' The error path resets the flags and the UI, closes the source, and ends the
                ' session if one was opened.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Started = False
                Stopped = False
                SetProgress()
                SetTlacitka()
                CtlDataSource1.Close()
                If ids > 0 Then
                    Core.NETCore.Import.ImportSessions.EndSession(ids, "")
                End If
            End Try

        Finally
            ' Runs on both the success path and the error path.
            Core.NETCore.Database.Close(SqlCommand)
        End Try

    End Sub

    ' PROGRESS
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' Because the import runs on the UI thread, this call is what lets button clicks and
        ' repaints happen during the loop.
        Application.DoEvents()
    End Sub



    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Ignores clicks while an import is running.
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub


    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Find" Then
                ' The list is reloaded with the new supplier selected only when the search returns
                ' a positive ID.
                Dim FirmaNew As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If FirmaNew > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, FirmaNew, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                ' Refresh reloads the list and keeps the current selection.
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)
            ElseIf e.Button.Key = "Edit" Then
                Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
