' Reads rows from a data source control and writes a simplified storage position for each one,
' either onto the warehouse card of the product for a chosen supplier or onto a whole product
' group, in the current session's warehouse. When the data source reports its columns, the user
' maps three of them to group number, manufacturer and position. Start runs the import loop
' synchronously inside the click handler, and Application.DoEvents lets a Stop click set a flag
' that the loop checks after each row. The Started flag decides which controls SetTlacitka
' enables.
Imports System.Reflection

Public Class Import_Position
    Inherits Ixleza.Controls.IForm

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' True only while the import loop runs; SetTlacitka reads it to lock the form.
    ''' </summary>
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False
    ''' <summary>
    ''' Row count at which a stopped run paused; StartTHR resumes its progress counter from it, and
    ''' new columns reset it to zero.
    ''' </summary>
    Dim ImportedRows As Integer = 0

    Public Sub New()
        InitializeComponent()
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, -1, True, True)
        Loaded = True
        ' Hides the progress UI and puts the buttons into their idle state.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Every column name goes into all three mapping combos and index 0 is selected, so each
    ''' mapping defaults to the first column.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        ImportedRows = 0
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_Pozice.Items.Clear()
        Dim pColumnName As String
        For Each pColumnName In Cols
            cbo_CisloSkupiny.Items.Add(pColumnName, pColumnName)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(pColumnName, pColumnName)
            cbo_Vyrobce.SelectedIndex = 0
            cbo_Pozice.Items.Add(pColumnName, pColumnName)
            cbo_Pozice.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()
        Try
            ' A resumed run continues the count: after stopping at 40 rows, the next row is
            ' reported as 40.
            Dim i As Integer = ImportedRows
            ImportedRows = 0
            Dim CisloSkupiny As String = ""
            Dim Vyrobce As String = ""
            Dim Pozice As String = ""

            Dim IDSkupina As Double = 0
            Dim IDProdukt As Double = 0

            Dim k As Integer
            With CtlDataSource1
                Do While .Data.Read
                    ' The value is looked up by the mapped column's display text; concatenating ""
                    ' turns a null field into an empty string before Trim.
                    CisloSkupiny = Trim(.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                    Vyrobce = Trim(.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                    Pozice = Trim(.Data(cbo_Pozice.SelectedItem.DisplayText) & "")

                    ' Rows whose group number and manufacturer match no group (ID ≤ 0) are skipped
                    ' but still counted in the progress.
                    IDSkupina = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, Vyrobce)
                    If IDSkupina > 0 Then
                        If optDodavatel.Checked Then
                            Dim IDProduktTMP As Integer
                            ' The position is written only when both the supplier's product for
                            ' this group and its card in the session warehouse exist.
                            IDProduktTMP = Core.NETCore.Produkty.Produkt.GetID(IDSkupina, cboDodavatel.SelectedItem.DataValue, False)
                            If IDProduktTMP > 0 Then
                                Dim IDSkladoveKartaTMP As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktTMP, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
                                If IDSkladoveKartaTMP > 0 Then
                                    Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(IDSkladoveKartaTMP) = Pozice
                                End If
                            End If

                        ElseIf OptSkupina.Checked Then
                            ' In group mode the position is set for the whole group in the session
                            ' warehouse rather than on one card.
                            Core.NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Pozice
                        End If
                    End If

                    ' The label shows the zero-based count before the increment, out of
                    ' DataRowsCount.
                    SetProgress(.DataRowsCount, i, "Probíhá import položky " & i & " z " & .DataRowsCount & "...")
                    i = i + 1
                    ' Stop is checked once the current row is imported, so no row read is lost. The
                    ' position is kept so the next Start continues the count from the same row.
                    If Stopped Then
                        ImportedRows = i
                        Stopped = False
                        Started = False
                        Exit Do

                    End If
                Loop
            End With

            ' Reached on normal end or stop: flags are cleared and the form returns to idle.
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            ' After an error the flags are still cleared so the form does not stay locked.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub

    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        ' Pumping messages here keeps the form repainting and lets a Stop click be handled
        ' mid-loop.
        Application.DoEvents()
    End Sub



    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Ignores a click while a run is in progress.
        If Not Started Then
            Call Start()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop stops after finishing its current row.
        Stopped = True
    End Sub

    Private Sub SetTlacitka()
        ' While running, only Stop stays enabled; the supplier combo follows the supplier option
        ' either way.
        If Started Then

            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If

        If optDodavatel.Checked Then
            cboDodavatel.Enabled = True
        Else
            cboDodavatel.Enabled = False
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Refresh" Then
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, -1, True, True)
            End If
            If e.Button.Key = "Open" Then
                ' Opens the selected supplier, passing module and method name as the caller
                ' identifier.
                Core.NETCore.Partneri.Partner.GetNew.Open(Me.cboDodavatel.SelectedItem.DataValue, MethodInfo.GetCurrentMethod.Module.Name.ToString & "_" & MethodInfo.GetCurrentMethod.Name.ToString)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub optDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDodavatel.CheckedChanged
        ' Keeps the supplier combo's enabled state in step with the chosen mode.
        Call SetTlacitka()
    End Sub

    Private Sub OptSkupina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSkupina.CheckedChanged
        Call SetTlacitka()
    End Sub
End Class
