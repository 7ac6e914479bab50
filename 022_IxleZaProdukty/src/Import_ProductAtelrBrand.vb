' A Windows form that goes through the rows of a data source and marks matching products with an
' alternative brand name. The user picks a supplier and maps three source columns. Each row's
' first two mapped values find a group, and that group plus the supplier finds a product. The
' third mapped value is then stored as the product's alternative brand name. Start validates the
' choices and runs the loop on the UI thread. The Started and Stopped flags are shared with the
' buttons, and the Stop click is only seen because SetProgress pumps messages.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Produkty
Imports Core.NETCore.Partneri
Imports Core.NETCore.Import
Imports Core.NETCore
Imports IxleZaData = Core.NETCore
Imports System.Data.SqlClient


Public Class Import_ProductAtelrBrand

    ''' <summary>
    ''' True while the import loop runs. SetTlacitka uses it to switch the buttons, and
    ''' BtnControl_Click uses it to ignore repeated starts.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked once per row. It is reset on every exit path, so the next
    ''' run starts clean.
    ''' </summary>
    Private Stopped As Boolean = False
    
   Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The supplier list is loaded first, because Start refuses to run without a selected
        ' supplier whose value is zero or more.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
       SetProgress()
        Me.SetTlacitka()
     

    End Sub
#Region "Eventy"
    ''' <summary>
    ''' Each column name reported by the data source becomes an item in all three mapping combos,
    ''' keyed and shown by name. StartTHR later reads cells by the selected DisplayText. If there
    ''' are no columns, the combos stay empty and Start stops at the group-column check.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
       cboPriplatekPopis1.Items.Clear()

        Dim Val As String = ""
        For Each Val In Cols
            cbo_CisloSkupiny.Items.Add(Val, Val)
            cbo_CisloSkupiny.SelectedIndex = 0


            cbo_Vyrobce.Items.Add(Val, Val)
            cbo_Vyrobce.SelectedIndex = 0

         
            cboPriplatekPopis1.Items.Add(Val, Val)
            cboPriplatekPopis1.SelectedIndex = 0

        Next

    End Sub

#End Region

#Region "Procedury"

    '''<exclude/>
    Private Sub Start()
        ' The checks run in order: supplier present, supplier value not negative, group column
        ' chosen, manufacturer column chosen. The first failure shows a message and nothing
        ' starts.
        If cboDodavatel.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboDodavatel.SelectedItem.DataValue < 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        ' Started is set before StartTHR so that SetTlacitka disables Start, Cancel and the data
        ' source, and enables Stop, for the whole run.
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    '''<exclude/>
    Private Sub StartTHR()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        ' ImportID stays -1 until the session exists, so the Catch block ends only a session that
        ' was really created.
        Dim ImportID As Integer = -1
        Try
            ImportID = Core.NETCore.Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", CtlDataSource1.File)
            Dim matcis As String = ""
            Dim SKUPINA As String = ""
            Dim result As String = ""
            Dim id As Integer = 0

            CtlDataSource1.Reopen()



            Do While CtlDataSource1.Data.Read
                ' The Stop click is only processed inside the DoEvents call in SetProgress, so a
                ' stop takes effect at the start of the next row.
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    GoTo Konec
                End If


                ' Appending an empty string turns a null cell into text before Trim runs.
                matcis = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                SKUPINA = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                result = Trim(CtlDataSource1.Data.Item(cboPriplatekPopis1.SelectedItem.DisplayText) & "")

                Dim intGroupId As Integer
                ' A row is written only when both the group ID and the product ID are positive.
                ' Rows that do not match are still counted in the progress.
                intGroupId = Core.NETCore.Produkty.Skupina.GetID(matcis, SKUPINA)

                If intGroupId > 0 Then
                    Dim intProductID As Integer
                    intProductID = Core.NETCore.Produkty.Produkt.GetID(intGroupId, CInt(cboDodavatel.SelectedItem.DataValue), True)

                    If intProductID > 0 Then

                        Core.NETCore.Produkty.Produkt.AlternativeBrandName(intProductID) = result
                        Core.NETCore.Produkty.Produkt.AlternativeBrandEnabled(intProductID) = True
                    End If
                End If
                ' The counter is shown after it is incremented, so with 100 rows the text runs
                ' from "1 z 100" to "100 z 100".
                id = id + 1

                ' The progress bar's maximum is the data source's row count, and the value is the
                ' number of rows processed so far.
                SetProgress(CtlDataSource1.DataRowsCount, id, "Probíhá import položky " & id & " z " & CtlDataSource1.DataRowsCount & "...")


            Loop
' This point is reached both at the end of the data and after a stop. DoEvents flushes pending UI
' messages before the buttons are enabled again.
Konec:
            CtlDataSource1.Close()
            Core.NETCore.Import.ImportSessions.EndSession(ImportID, "")
            Started = False
            Stopped = False
            Me.SetProgress()

            System.Windows.Forms.Application.DoEvents()

            Me.SetTlacitka()

        Catch exc As Exception
            ' Any error is reported, then the flags, progress display and data source are reset.
            ' The session is closed only if it was opened.
            Core.NETCore.UI.ErrorHandler.HandleErr(exc, System.Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            Me.SetProgress()
            Me.SetTlacitka()
            CtlDataSource1.Close()
            If ImportID > 0 Then Core.NETCore.Import.ImportSessions.EndSession(ImportID, "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    '''<exclude/>
    Private Sub SetProgress()
        ' The parameterless overload hides the progress display, and the three-argument overload
        ' shows and updates it.
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    '''<exclude/>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' Because the import runs on the UI thread, this keeps the form repainting and lets the
        ' Stop click be handled.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Started = False Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' The form has two button states: idle, where only Stop is disabled, and running, where only
    ''' Stop is enabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region
    Private Sub cboDodavatel_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            ' Find reloads the supplier list to select the supplier that was picked, but only if
            ' it has a positive ID. Refresh reloads the list and keeps the current selection. Edit
            ' opens the selected supplier.
            If e.Button.Key = "Find" Then
                Dim ID As Integer
                ID = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")

                If ID > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, CInt(cboDodavatel.SelectedItem.DataValue), True, True)
            ElseIf e.Button.Key = "Edit" Then
                Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Me.cboDodavatel.SelectedItem.DataValue))
            End If

        Catch ex As Exception
            ' Exceptions from any of the three buttons are passed to the shared error handler.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
