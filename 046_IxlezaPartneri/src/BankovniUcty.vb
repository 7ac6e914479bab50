' Manages one partner's bank accounts in a grid. The public Nacist(IDPartner) stores the partner
' id and loads the rows, and the other methods reuse that stored id. Toolbar clicks and the grid's
' edit event lead to add, edit, delete and refresh. Each of these first passes a permission check
' and reloads the grid after a confirmed dialog or a successful deletion. The Edit and Delete
' tools are enabled only while a row is selected, and this is rechecked after mouse and key input
' and when asynchronous loading ends.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Database

Public Class BankovniUcty
    ''' <summary>
    ''' Partner whose accounts are shown; it stays -1 until the public Nacist is called, so earlier
    ''' loads and new accounts use -1.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Remembers the partner so that later refreshes, adds and edits use the same id.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()
    End Sub

    Private Sub Nacist()
        ' Loads the partner's accounts with the main account first; isnull turns a missing
        ' Je_Hlavni into 0, so those rows sort with the non-main ones. ID is the first column,
        ' which Delete_BankUcet relies on.
        Dim cSQL As String = "SELECT " & _
                          "     ID, " & _
                          "     Je_Hlavni, " & _
                          "     Je_Overeny, " & _
                          "     Je_Podepsany, " & _
                          "     ID_Kontakt, " & _
                          "     Banka as Banka, " & _
                          "     Hlavni as Hlavni , " & _
                          "     Overeny as Overeny , " & _
                          "     Podepsany as Podepsany , " & _
                          "     Ucet, " & _
                          "     Mena as Mena , " & _
                          "   v_KONTAKTY_Bankucet.Poznamka " & _
                          "FROM " & _
                          "     v_KONTAKTY_Bankucet with (nolock) " & _
                          "Where " & _
                          "     ID_Kontakt=" & iIDPartner & _
                          " ORDER BY isnull(Je_Hlavni,0) DESC"
        Grd.LoadData(cSQL, True)
    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Single row selection fits Edit and Delete, which act only on the first selected row.
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = True
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    Private Sub grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit and Delete both read Grd.Selected.Rows(0), so their tools stay disabled while nothing
    ''' is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add_BankUcet()
    End Sub

    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit_BankUcet()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete_BankUcet()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit_BankUcet()
    End Sub

    ''' <summary>
    ''' Opens the editor for a new account under a freshly allocated id from
    ''' SYSTEM_Kontakty_CislaUctu. The optional flag presets the foreign-account option, and the
    ''' grid reloads only on OK.
    ''' </summary>
    Public Sub Add_BankUcet(Optional ByVal cZahranicni As Boolean = False)
        'overeni opravneni
        If Not AccessRightManager.OveritOpravneni(72) Then Exit Sub

        'novy bankovni ucet
        Dim pBucet As New BankovniUcty_edit(NewID("SYSTEM_Kontakty_CislaUctu"), iIDPartner, True)

        If cZahranicni Then pBucet.OptZahrUcet.Checked = True

        If pBucet.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub


    ''' <summary>
    ''' Prefills the new-account dialog with the given prefix, number, bank code and IBAN for any
    ''' contact id, not the stored partner. Returns True only on OK, and a failed permission check
    ''' exits with the default False. The grid is not reloaded.
    ''' </summary>
    Public Function Add_BankUcet(ByVal IDKontakt As Integer, ByVal Ucet_Predcisli As String, ByVal Ucet_Cislo As String, ByVal Ucet_KodBanky As String, Optional ByVal cZahranicni As Boolean = False, Optional ByVal IBAN As String = "") As Boolean
        'overeni opravneni
        If Not AccessRightManager.OveritOpravneni(72) Then Exit Function

        'novy bankovni ucet
        Dim pBucet As New Ixleza.Partneri.BankovniUcty_edit(NewID("SYSTEM_Kontakty_CislaUctu"), IDKontakt, True)

        pBucet.TxtKodBanky.Text = Ucet_KodBanky
        pBucet.TxtPredcisli.Text = Ucet_Predcisli
        pBucet.TxtUcet.Text = Ucet_Cislo
        pBucet.TxtIban.Text = IBAN

        If cZahranicni Then pBucet.OptZahrUcet.Checked = True


        If pBucet.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub Edit_BankUcet()
        'overeni opravneni
        If Not AccessRightManager.OveritOpravneni(72) Then Exit Sub

        Dim IDBucet As Integer
        ' Needs a selected row, and its ID cell must convert with CInt.
        IDBucet = CInt(Grd.Selected.Rows(0).Cells("ID").Value)

        'upravit bankovni ucet
        Dim pBucet As New Ixleza.Partneri.BankovniUcty_edit(IDBucet, iIDPartner, False)
        ' The selection is restored by ID after the reload, because the row order can change.
        If pBucet.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
            ' Exit For stops at the first matching ID; if the account is no longer listed, nothing
            ' is selected.
            For Each r As UltraGridRow In Grd.Rows
                If CInt(r.Cells("ID").Value) = IDBucet Then
                    r.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub Delete_BankUcet()
        'overeni opravneni
        If Not AccessRightManager.OveritOpravneni(72) Then Exit Sub

        'smazani zaznamu
        If DeleteRecord("SYSTEM_Kontakty_CislaUctu", Val(Grd.Selected.Rows(0).Cells(0).Text), True, "") Then
            Nacist()
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Tool keys with no matching case do nothing, and exceptions from any action go to the
            ' shared error handler instead of leaving the event.
            Select Case e.Tool.Key
                Case "Add"
                    Add_BankUcet()

                Case "Edit"
                    Edit_BankUcet()

                Case "Delete"
                    Delete_BankUcet()

                Case "Aktualizovat"
                    Nacist()

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' An asynchronous load replaces the rows and the selection, so the tool state is recomputed
    ''' when it finishes.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Set_Tlacitka()
    End Sub

End Class
