' Colours the grid by stock availability and release state, and enables or disables toolbar tools
' from the current grid selection. Grd_InitializeRow registers named appearances in the grid
' layout on its first run, then assigns them to each row's cells from AvailState, the available
' and released quantities, and the inter-branch flag. Set_Tlacitka first calls Test_JedenZakaznik
' and stores the result in iTestJedenZakaznik. It then derives tool states from the selection
' count, whether the first selected row is a data row, and that stored result. State shared with
' the rest of the form includes Grd, UltraToolbarsManager1, the panels and iIDPartner.
Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.DialogResult
Imports System.Drawing
Imports Core
Imports Core.Ciselniky
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.UI

Partial Public Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Runs for every row the grid initializes. The Exists checks mean the appearances are created
    ''' only on the first call, and every later row reuses the same Appearance objects, so editing
    ''' one restyles every cell that refers to it.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("IsReady") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsReady")
                iAppearance.ForeColor = System.Drawing.Color.DarkSeaGreen
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsPartialReady") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsPartialReady")
                iAppearance.ForeColor = System.Drawing.Color.DarkOrange
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsNotReady") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsNotReady")
                iAppearance.ForeColor = System.Drawing.Color.DarkRed
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsNotReadyRow") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsNotReadyRow")
                iAppearance.ForeColor = System.Drawing.Color.Gray
                iAppearance.BackColor = System.Drawing.Color.LightCyan
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsInterBranch") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsInterBranch")
                iAppearance.ForeColor = System.Drawing.Color.RoyalBlue
                iAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("IsReleased") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsReleased")
                iAppearance.Image = My.Resources.Resources.ok_16
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("IsNotReleased") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsNotReleased")
                iAppearance.Image = My.Resources.Resources.gray_up_arrow_16
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsNotReleasedReject") Then
                Dim iAppearance As New Infragistics.Win.Appearance("IsNotReleasedReject")
                iAppearance.Image = My.Resources.Resources.reject_16
                Grd.DisplayLayout.Appearances.Add(iAppearance)
            End If

            ' Appending "" turns a null cell into an empty string, which Val reads as 0; 0 matches
            ' no case, so the cells keep their default look. Case 4 styles the same two cells as 5
            ' and 6 and also greys the whole row.
            Select Case CInt(Val(e.Row.Cells("AvailState").Value & ""))
                Case 1
                    e.Row.Cells("AvailQty").Appearance = Grd.DisplayLayout.Appearances("IsReady")
                    e.Row.Cells("AvailStateText").Appearance = Grd.DisplayLayout.Appearances("IsReady")
                Case 2, 3
                    e.Row.Cells("AvailQty").Appearance = Grd.DisplayLayout.Appearances("IsPartialReady")
                    e.Row.Cells("AvailStateText").Appearance = Grd.DisplayLayout.Appearances("IsPartialReady")
                Case 5, 6
                    e.Row.Cells("AvailQty").Appearance = Grd.DisplayLayout.Appearances("IsNotReady")
                    e.Row.Cells("AvailStateText").Appearance = Grd.DisplayLayout.Appearances("IsNotReady")
                Case 4
                    e.Row.Cells("AvailQty").Appearance = Grd.DisplayLayout.Appearances("IsNotReady")
                    e.Row.Cells("AvailStateText").Appearance = Grd.DisplayLayout.Appearances("IsNotReady")
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("IsNotReadyRow")
            End Select

            ' Chooses the release icon. For example, AvailQty 5 and ReleasedQtyCurrent 5 gives the
            ' ok icon, 5 and 3 gives the gray arrow, and an AvailQty of 0 or below gives the
            ' reject icon whatever was released.
            If NETCore.Database.cSysnum(e.Row.Cells("AvailQty").Value & "") > 0 Then
                If NETCore.Database.cSysnum(e.Row.Cells("AvailQty").Value & "") = NETCore.Database.cSysnum(e.Row.Cells("ReleasedQtyCurrent").Value & "") Then
                    e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsReleased")
                Else
                    e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsNotReleased")
                End If
            Else
                e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsNotReleasedReject")
            End If

            ' This runs after the Select Case, so an inter-branch row gets the IsInterBranch row
            ' appearance even if case 4 had just set IsNotReadyRow.
            If Val(e.Row.Cells("Meziskladova").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("IsInterBranch")
            End If

        Catch ex As Exception
            ' Exceptions from any step are passed to ErrorHandler instead of leaving the grid
            ' event, and the styling of that row stops at the failing step.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Set_Tlacitka()
        Try
            ' Computed before any tool is touched, because the block at the end of this method
            ' reads it to decide Add and PrintZakaznik.
            Me.iTestJedenZakaznik = Test_JedenZakaznik()
            If Grd.Selected.Rows.Count > 0 Then
                Me.UltraToolbarsManager1.Tools("Expedice").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Zrusit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                ' Only the first selected row is tested. A selection that starts with a non-data
                ' row, such as a group-by row, disables the row-level tools even if data rows are
                ' also selected.
                If Me.Grd.Selected.Rows(0).IsDataRow Then
                    Me.UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("SKS").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("KPS").SharedProps.Enabled = True

                    ' ChangeSupplier and SearchReplacing work on a single order, so they are
                    ' enabled only when exactly one row is selected.
                    If Me.Grd.Selected.Rows.Count = 1 Then
                        Me.UltraToolbarsManager1.Tools("ChangeSupplier").SharedProps.Enabled = True
                    Else
                        Me.UltraToolbarsManager1.Tools("ChangeSupplier").SharedProps.Enabled = False
                    End If

                    If Me.Grd.Selected.Rows.Count = 1 Then
                        Me.UltraToolbarsManager1.Tools("SearchReplacing").SharedProps.Enabled = True
                    Else
                        Me.UltraToolbarsManager1.Tools("SearchReplacing").SharedProps.Enabled = False
                    End If

                Else
                    Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ChangeSupplier").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("SearchReplacing").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("SKS").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("KPS").SharedProps.Enabled = False

                End If
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Expedice").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Zrusit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("ChangeSupplier").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SearchReplacing").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SKS").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("KPS").SharedProps.Enabled = False

            End If

            ' This overrides the Add state set above. With several rows for different customers,
            ' Add ends up disabled even though the data-row branch enabled it.
            If Me.iTestJedenZakaznik Then
                Me.UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("PrintZakaznik").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("PrintZakaznik").SharedProps.Enabled = False
            End If

            ' Panel7 is shown only while the ViewAll state button is unchecked.
            If DirectCast(Me.UltraToolbarsManager1.Tools("ViewAll"), StateButtonTool).Checked Then Panel7.Visible = False Else Panel7.Visible = True
            ' With a partner set, Panel4 and the grouping tools are hidden. Nothing in this method
            ' shows them again, so they stay hidden for later calls.
            If Me.iIDPartner > 0 Then
                Panel4.Visible = False
                Me.UltraToolbarsManager1.Tools("GroupBy").SharedProps.Visible = False
                Me.UltraToolbarsManager1.Tools("ViewExpanded").SharedProps.Visible = False
            End If


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when every selected row has the same ID_Kontakt and ID_Prijemce. If the first
    ''' selected row is inter-branch, every selected row must also have the same ID_SkladZdroj. An
    ''' empty selection makes Rows(0) throw, so the result is False.
    ''' </summary>
    Public Function Test_JedenZakaznik() As Boolean
        Try
            Dim ID_Zakaznik As Integer
            ID_Zakaznik = Grd.Selected.Rows(0).Cells("ID_Kontakt").Value
            Dim ID_Prijemce As Integer
            ID_Prijemce = Grd.Selected.Rows(0).Cells("ID_Prijemce").Value

            Dim i As Integer
            For i = 0 To Grd.Selected.Rows.Count - 1
                ' The Object cell values are compared late-bound. Or evaluates both comparisons,
                ' and the first row that differs in customer or recipient ends the check with
                ' False.
                If Grd.Selected.Rows(i).Cells("ID_Kontakt").Value <> ID_Zakaznik _
                    Or Grd.Selected.Rows(i).Cells("ID_Prijemce").Value <> ID_Prijemce Then Return False
            Next
            ' Only the first row's Meziskladova flag decides whether the source warehouse is
            ' compared. ID_Zakaznik is reused to hold that row's ID_SkladZdroj as the reference
            ' value.
            If Val(Grd.Selected.Rows(0).Cells("Meziskladova").Value & "") = 1 Then
                ID_Zakaznik = Grd.Selected.Rows(0).Cells("ID_SkladZdroj").Value
                For i = 0 To Grd.Selected.Rows.Count - 1
                    If Grd.Selected.Rows(i).Cells("ID_SkladZdroj").Value <> ID_Zakaznik Then Return False
                Next
            End If

            Return True
        Catch
            ' Any exception gives False, including an empty selection or a null ID that cannot be
            ' converted to Integer, so the customer-only tools stay disabled.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Closes the form directly, with no confirmation or checks first.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
