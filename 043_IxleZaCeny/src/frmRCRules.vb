' Shows the price rules stored in SKLAD_Produkty_Cena_RCRules in a list view and lets the user
' add, edit, delete or reload them from toolbar tools. Nacist fills the list when the form is
' constructed, after a rule dialog closes with OK, after a delete and on the reload tool. Add and
' Edit open frmRCRule with a rule ID and a flag that is True only for a new rule. SetButtonLayout
' runs after each load and each selection change, so Edit and Delete are enabled only while an
' item is selected.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmRCRules
    Inherits Ixleza.Controls.IForm

    Private Sub frmRCRules_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub
    Public Sub New()
        InitializeComponent()
        Nacist()
    End Sub


    ''' <summary>
    ''' Clears and rebuilds the list from every rule, ordered by RuleName. Each item's key is the ID
    ''' as text and its value is the name. The first sub-item gets one label when RuleMode is 1 and
    ''' the other label for any other value, including null, because Val("") is 0.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlCommand, rd As SqlDataReader
        Try
            lstDodavatele.Items.Clear()
            lstDodavatele.BeginUpdate()

            cmd.CommandText = "SELECT * FROM SKLAD_Produkty_Cena_RCRules Order by RuleName "
            cmd.Connection = Database.Connection
            rd = cmd.ExecuteReader
            While rd.Read
                Dim li As New UltraListViewItem(CStr(rd("ID")))
                lstDodavatele.Items.Add(li)
                li.Appearance.Image = My.Resources.function_161
                ' Appending "" turns a database null into an empty string instead of failing.
                li.Value = rd("RuleName") & ""
                li.SubItems(0).Value = IIf(Val(rd("RuleMode") & "") = 1, "První cena", "Průměrná cena")

            End While
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The Finally block runs even when the query throws, so the reader and command are
            ' closed and the list update is always ended. The buttons are re-evaluated because
            ' clearing the list dropped the selection.
            Database.Close(rd, cmd)
            lstDodavatele.EndUpdate()
            SetButtonLayout()
        End Try
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The new ID is reserved before the dialog opens, and the list reloads only on OK.
                Dim frm As New frmRCRule(Database.NewID("SKLAD_Produkty_Cena_RCRules"), True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
            Case "Edit"
                ' This relies on the Edit tool being disabled when nothing is selected. The item
                ' key carries the rule ID, which Val converts back to a number.
                Dim frm As New frmRCRule(Val(lstDodavatele.SelectedItems(0).Key & ""), False)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
            Case "Delete" : If Ixleza.Controls.UI.MsgboxTranslated("Opravdu ostranit vybrané pravidlo?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmd As New SqlCommand
                    Try
                        ' A single batch deletes the rule and sets IDRCRule or ID_RCRule to -1 on
                        ' every sortiment, product group and product that used it, so no row keeps
                        ' the removed ID.
                        cmd.CommandText = "DELETE SKLAD_Produkty_Cena_RCRules WHERE ID=@ID  UPDATE SKLAD_CIS_Sortimenty SET IDRCRule=-1 WHERE IDRCRule=@ID  UPDATE SKLAD_CIS_ProduktoveSkupiny SET IDRCRule=-1 WHERE IDRCRule=@ID  UPDATE SKLAD_Produkty SET ID_RCRule=-1 WHERE ID_RCRule=@ID"
                        cmd.Parameters.AddWithValue("@ID", Val(lstDodavatele.SelectedItems(0).Key & ""))
                        cmd.Connection = Database.Connection
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        Database.Close(cmd)
                    End Try
                    ' The list reloads whether or not the delete succeeded.
                    Nacist()
                End If
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lstDodavatele_ItemActivated(sender As Object, e As ItemActivatedEventArgs) Handles lstDodavatele.ItemActivated

    End Sub

    Private Sub lstDodavatele_ItemDoubleClick(sender As Object, e As ItemDoubleClickEventArgs) Handles lstDodavatele.ItemDoubleClick
        Try
            ' The Try catches the error raised when no item is selected.
            Dim frm As New frmRCRule(Val(lstDodavatele.SelectedItems(0).Key & ""), False)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub lstDodavatele_ItemSelectionChanged(sender As Object, e As ItemSelectionChangedEventArgs) Handles lstDodavatele.ItemSelectionChanged
        SetButtonLayout()
    End Sub
    Private Sub SetButtonLayout()
        If lstDodavatele.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub
End Class
