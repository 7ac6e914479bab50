' Shows the signed-in user and everyone below them in a tree grid, and loads the selected person's
' data into AX_Odmeny1 for the chosen month and year (the tab caption labels it as rewards and
' penalties). Nacist_Zam builds one DataTable per hierarchy level, starting at the user's own
' level, and links each level to the one above by ID → ID_Parent. The grid is bound with the
' user's own table as the root band. Releasing a key or mouse button in the grid re-initialises
' AX_Odmeny1 with the selected person and their active employment. Changing the month or year only
' pushes the new period and reloads, and toggling the archive checkbox rebuilds the whole tree.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.Control
Imports Core.Control.Util
Imports System.Data.SqlClient
Public Class FrmOdmenySeznam

#Region "pohledy"

#End Region

#Region "Handllery"
    Public Sub New()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeComponent()

        ' Set before the first load, so the initial tree lists only users who have an active
        ' PERSONALISTIKA_PracovniPomer row.
        chk_ShowArchiveItem.Checked = False

        ' The tree is loaded before the month and year combos get their current-date values.
        Nacist()
        Yearbook.Months_FillCombo(cboMonth, Now.Month)
        cboYear.Value = Now.Year

    End Sub

#End Region


#Region "grid"


    Private Sub Nacist()

        Nacist_Zam()

    End Sub
  
    Public Sub Nacist_Zam()

        Try
            Dim sSqlSelect As String
            Dim DTBL As New DataSet
            Dim ar As SqlDataAdapter
            Dim i As Integer
            Dim iUser As Integer

            ' The signed-in user's ID_Level is where the tree starts; a user with no UZIVATELE row
            ' counts as level 1.
            iUser = GetUroven(CurrentConnection.mdCurrent.User.ID)

            ' Example: the user is at level 2 and the highest level is 4. This builds Tbl2 (just
            ' the user), Tbl3 and Tbl4, linked by relations Relace3 (Tbl2.ID → Tbl3.ID_Parent) and
            ' Relace4 (Tbl3.ID → Tbl4.ID_Parent).
            For i = iUser To GetPocetUrovni()
                If i = iUser Then
                    ' Each level has its own Try, so a level whose query or relation fails is
                    ' dropped silently and the loop moves on.
                    Try
                        ' Both branches run the same query, so the archive option never changes
                        ' the root row, which is always the user themself.
                        If chk_ShowArchiveItem.Checked = True Then
                            sSqlSelect = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level ,LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID=@ID"
                            ar = New SqlDataAdapter(sSqlSelect, Database.Connection)
                            ar.SelectCommand.Parameters.AddWithValue("@ID", CurrentConnection.mdCurrent.User.ID)
                            ' Tables are named by level so that the next iteration can find its
                            ' parent table as "Tbl" & (i - 1).
                            ar.Fill(DTBL, "Tbl" & iUser)
                            Database.Close(ar)
                        Else
                            sSqlSelect = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level ,LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID=@ID"
                            ar = New SqlDataAdapter(sSqlSelect, Database.Connection)
                            ar.SelectCommand.Parameters.AddWithValue("@ID", CurrentConnection.mdCurrent.User.ID)
                            ar.Fill(DTBL, "Tbl" & iUser)
                            Database.Close(ar)
                        End If

                    Catch
                    End Try
                Else
                    Try
                        If chk_ShowArchiveItem.Checked = True Then
                            sSqlSelect = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level, LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID_Level=@Level"
                            ar = New SqlDataAdapter(sSqlSelect, Database.Connection)
                            ar.SelectCommand.Parameters.AddWithValue("@Level", i)
                            ar.Fill(DTBL, "Tbl" & i)
                            Database.Close(ar)
                            ' Passing False means no constraints are created, so a row whose
                            ' ID_Parent is not in the level above does not throw. Such a row has
                            ' no parent row and therefore never shows up under the root band.
                            DTBL.Relations.Add("Relace" & i, _
                            DTBL.Tables("Tbl" & i - 1).Columns("ID"), _
                            DTBL.Tables("Tbl" & i).Columns("ID_Parent"), False)
                        Else
                            ' Without the archive option, only users with a
                            ' PERSONALISTIKA_PracovniPomer row where Aktivni = 1 are listed. A
                            ' user with several such rows comes back once.
                            sSqlSelect = "SELECT Uzivatele.ID_Stredisko,Uzivatele.ID_Parent,Uzivatele.Expanded, Uzivatele.ID, Uzivatele.ID_Level, LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE WHERE   UZIVATELE.ID_Level =@Level AND EXISTS (SELECT 1 FROM PERSONALISTIKA_PracovniPomer WHERE UZIVATELE.ID = PERSONALISTIKA_PracovniPomer.ID_Zamestnanec AND PERSONALISTIKA_PracovniPomer.Aktivni = 1)"
                            ar = New SqlDataAdapter(sSqlSelect, Database.Connection)
                            ar.SelectCommand.Parameters.AddWithValue("@Level", i)
                            ar.Fill(DTBL, "Tbl" & i)
                            Database.Close(ar)
                            DTBL.Relations.Add("Relace" & i, _
                            DTBL.Tables("Tbl" & i - 1).Columns("ID"), _
                            DTBL.Tables("Tbl" & i).Columns("ID_Parent"), False)
                        End If

                    Catch
                    End Try

                End If

            Next


            ' Only the user's own table is the root band; deeper levels appear only through the
            ' relations, so the grid shows just that user's subtree.
            Grd.SetDataBinding(DTBL, "Tbl" & iUser)
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            Grd.Rows.ExpandAll(True)
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExpandAll)
            ' Row 0 is the signed-in user. The Grd_KeyUp call below then loads that row's data
            ' just as a key press would.
            Grd.Rows(0).Selected = True

            Grd_KeyUp(New Object, New KeyEventArgs(Keys.Back)) 'vedu ke kodu
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking a cell selects the whole row. Together with single-row selection, this
            ' keeps Selected.Rows(0) as the row the handlers read.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            ' Borders take the background colour, so the grid lines disappear and the grid looks
            ' like a plain tree.
            e.Layout.Override.RowAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.Override.CellAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            ' Every band's table has the same column order, so hiding indexes 0–4 (ID_Stredisko
            ' through ID_Level) leaves only Jmeno visible in each band.
            For i As Integer = 0 To e.Layout.Bands.Count - 1
                e.Layout.Bands(i).ColHeadersVisible = False
                e.Layout.Bands(i).HeaderVisible = False
                e.Layout.Bands(i).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                e.Layout.Bands(i).Columns(0).Hidden = True
                e.Layout.Bands(i).Columns(1).Hidden = True
                e.Layout.Bands(i).Columns(2).Hidden = True
                e.Layout.Bands(i).Columns(3).Hidden = True
                e.Layout.Bands(i).Columns(4).Hidden = True
                e.Layout.Bands(i).ColHeadersVisible = False
                e.Layout.Bands(i).Override.RowSpacingAfter = 0
                e.Layout.Bands(i).Override.RowSpacingBefore = 0
                e.Layout.Bands(i).Columns("Jmeno").Header.Caption = "Zaměstnanec"
                e.Layout.Bands(i).Columns("Jmeno").CellAppearance.Image = ImgUser.Image
            Next i
        Catch
        End Try
    End Sub

    Private Function GetPocetUrovni() As Integer

        ' This is the highest ID_Level value.
        Dim SQL As String = "SELECT max(ID_Level) as cid from UZIVATELE  "
        Dim cmd As New SqlCommand(SQL, Database.Connection)
        Dim rs As SqlDataReader

        rs = cmd.ExecuteReader()

        If rs.Read Then
            ' MAX always returns one row, even on an empty table. Its NULL concatenated with ""
            ' gives "", and Val("") gives 0.
            GetPocetUrovni = Val(rs("cid") & "")
        Else
            GetPocetUrovni = 1
        End If

        Database.Close(rs, cmd)

    End Function

    Private Function GetUroven(ByVal ID As Integer) As Integer

        Dim cmd As New SqlCommand("SELECT ID_Level from UZIVATELE where ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID", ID)
        Dim rs As SqlDataReader
        rs = cmd.ExecuteReader()

        If rs.Read Then
            ' An unknown ID gives no row and falls back to 1. A NULL ID_Level comes out as 0
            ' through Val.
            GetUroven = Val(rs("ID_Level") & "")
        Else
            GetUroven = 1
        End If

        Database.Close(rs, cmd)

    End Function
#End Region

#Region "nakup"
  
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Try
            ' With no row selected, Selected.Rows(0) throws, and the empty Catch leaves AX_Odmeny1
            ' as it was.
            Dim iPP As Integer = Core.NETCore.Employees.Employee.IDAktivniPracovniPomer(Grd.Selected.Rows(0).Cells("ID").Value)
            ' Band 0 is the root band, which holds only the signed-in user's own row. The last
            ' argument to Init is True only for that row.
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                AX_Odmeny1.Init(Grd.Selected.Rows(0).Cells("ID").Value, iPP, CurrentConnection.mdCurrent.User.IsSupervisor, True)
            Else
                AX_Odmeny1.Init(Grd.Selected.Rows(0).Cells("ID").Value, iPP, CurrentConnection.mdCurrent.User.IsSupervisor, False)
            End If
     
            ' The year and month come from the combos at the moment of selection, so the selected
            ' person is loaded for whatever period is currently shown.
            AX_Odmeny1.Nacist(Grd.Selected.Rows(0).Cells("ID").Value, iPP, cboYear.Value, cboMonth.SelectedItem.DataValue, True)
            UltraTabControl2.Tabs(0).Text = "Odměny a pokuty pro : " & Core.NETCore.Users.User.JmenoUzivatele(Grd.Selected.Rows(0).Cells("ID").Value)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Does the same work as Grd_KeyUp, triggered by a mouse release. It runs on every release,
    ''' even when the selection has not changed.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Try
            Dim iPP As Integer = Core.NETCore.Employees.Employee.IDAktivniPracovniPomer(Grd.Selected.Rows(0).Cells("ID").Value)
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                AX_Odmeny1.Init(Grd.Selected.Rows(0).Cells("ID").Value, iPP, CurrentConnection.mdCurrent.User.IsSupervisor, True)
            Else
                AX_Odmeny1.Init(Grd.Selected.Rows(0).Cells("ID").Value, iPP, CurrentConnection.mdCurrent.User.IsSupervisor, False)
            End If
     
            AX_Odmeny1.Nacist(Grd.Selected.Rows(0).Cells("ID").Value, iPP, cboYear.Value, cboMonth.SelectedItem.DataValue, True)
            UltraTabControl2.Tabs(0).Text = "Odměny a pokuty pro : " & Core.NETCore.Users.User.JmenoUzivatele(Grd.Selected.Rows(0).Cells("ID").Value)


        Catch
        End Try
    End Sub

    Private Sub cboMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonth.ValueChanged
        ' Only the month is pushed before the parameterless Nacist. No employee is passed, so
        ' which person is loaded depends on AX_Odmeny1's own state.
        AX_Odmeny1.Mesic_ = cboMonth.SelectedItem.DataValue
        AX_Odmeny1.Nacist()

    End Sub

    Private Sub cboYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.ValueChanged
        ' Like the month handler, this pushes only the year and reloads.
        AX_Odmeny1.Rok_ = cboYear.Value
        AX_Odmeny1.Nacist()

    End Sub

#End Region

    
    Private Sub chk_ShowArchiveItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ShowArchiveItem.CheckedChanged

        ' Nacist_Zam builds a fresh DataSet, so the tree is rebuilt from scratch and selection
        ' returns to the user's own row.
        Nacist_Zam()

    End Sub
End Class
