' Shows a tree of users that starts at the signed-in user and goes down level by level through
' ID_Level, and loads the attendance detail control for whichever user is picked in it. Nacist_Zam
' fills one DataSet table per level, links each table to the one above by ID and ID_Parent, and
' binds the grid to the top table. Grd_InitializeLayout then hides the key columns of every band.
' Picking a row by mouse or key passes its ID to AX_DochazkaDetail1 and retitles the detail tab.
' The archive checkbox decides whether lower levels list every user or only those with an active
' employment row.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core
Imports Core.CurrentConnection
Imports Core.NETCore

Public Class FrmDochazkaPrehledDleZamestnance

    ''' <summary>
    ''' Unchecks the archive box before the first load so lower levels start with active employees
    ''' only, then points the detail control at the signed-in user.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        chk_ShowArchiveItem.Checked = False
        Nacist()

        ' Nacist_Zam has already selected the root row, which is this same user, so this repeats
        ' that ID; it still loads the detail if that load failed.
        AX_DochazkaDetail1.IDUzivatel = mdCurrent.User.ID
        AX_DochazkaDetail1.NAcist()
    End Sub

    Private Sub Nacist()
        Nacist_Zam()
    End Sub


    Public Sub Nacist_Zam()
        Try

            Dim Comm As String

            Dim DS As New DataSet()
            ' Uroven is the signed-in user's level and becomes the root band; GetUroven gives 1
            ' when the user is not found.
            Dim Uroven = GetUroven(mdCurrent.User.ID)
            ' The upper bound is the highest ID_Level value.
            For A = Uroven To GetPocetUrovni()
                ' The first pass loads only the signed-in user's own row into Tbl<Uroven>, and
                ' both archive branches run the same query here.
                If A = Uroven Then
                    Try
                        If chk_ShowArchiveItem.Checked = True Then
                            Comm = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level ,LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID=" & mdCurrent.User.ID
                        Else
                            Comm = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level ,LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID=" & mdCurrent.User.ID
                        End If
                        Dim DA As New SqlClient.SqlDataAdapter(Comm, NETCore.Database.Connection)
                        DA.Fill(DS, "Tbl" & Uroven)
                        Database.Close(DA)
                    Catch
                    End Try
                Else
                    ' A failure at one level is swallowed and the loop carries on with the next
                    ' level.
                    Try
                        If chk_ShowArchiveItem.Checked = True Then

                            ' With the archive flag, every user at level A is loaded, whether
                            ' employed or not.
                            Comm = "SELECT ID_Stredisko,ID_Parent,Expanded, ID, ID_Level, LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE where ID_Level=" & A
                            Dim DA As New SqlClient.SqlDataAdapter(Comm, NETCore.Database.Connection)
                            DA.Fill(DS, "Tbl" & A)
                            Database.Close(DA)
                            ' VB works out A - 1 before the &, so with Uroven 2 and A 3 this links
                            ' Tbl2.ID to Tbl3.ID_Parent as Relace3. False adds no constraints, so
                            ' rows whose ID_Parent has no match one level up stay in the table but
                            ' show under no parent row.
                            DS.Relations.Add("Relace" & A, DS.Tables("Tbl" & A - 1).Columns("ID"), DS.Tables("Tbl" & A).Columns("ID_Parent"), False)
                        Else

                            ' Without the archive flag, only users with an active employment row
                            ' are listed, each once, and users with no such row are left out.
                            Comm = "SELECT DISTINCT Uzivatele.ID_Stredisko,Uzivatele.ID_Parent,Uzivatele.Expanded, Uzivatele.ID, Uzivatele.ID_Level, LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno from UZIVATELE" +
                                   " INNER JOIN PERSONALISTIKA_PracovniPomer ON UZIVATELE.ID = PERSONALISTIKA_PracovniPomer.ID_Zamestnanec" +
                                   " WHERE " +
                                   "  UZIVATELE.ID_Level =" & A & " AND PERSONALISTIKA_PracovniPomer.Aktivni = 1"
                            Dim DA As New SqlClient.SqlDataAdapter(Comm, NETCore.Database.Connection)
                            DA.Fill(DS, "Tbl" & A)
                            Database.Close(DA)
                            DS.Relations.Add("Relace" & A, DS.Tables("Tbl" & A - 1).Columns("ID"), DS.Tables("Tbl" & A).Columns("ID_Parent"), False)
                        End If


                    Catch
                    End Try
                End If
            Next
            ' Only the root table is bound, and the lower tables appear as child bands through the
            ' Relace relations, so the grid shows the root user and their descendants.
            Grd.SetDataBinding(DS, "Tbl" & Uroven)
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
            Grd.Rows.ExpandAll(True)
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)

            ' Row 0 is the root table's single row, the signed-in user.
            Grd.Rows(0).Selected = True
            ' Calling the key handler directly loads the detail for the selected row; that handler
            ' does not use the sender or key passed in.
            Grd_KeyUp(New Object(), New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Back))
        Catch
            ' Any error in building or binding is shown as a translated message box.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            ' Row and cell borders take the grid's background colour, so they do not show against
            ' it.
            e.Layout.Override.RowAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.Override.CellAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
            e.Layout.Override.SelectTypeRow = SelectType.Single
            For A = 0 To e.Layout.Bands.Count - 1
                e.Layout.Bands(A).ColHeadersVisible = False
                e.Layout.Bands(A).HeaderVisible = False
                e.Layout.Bands(A).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                ' Columns 0 to 4 follow the SELECT order (ID_Stredisko, ID_Parent, Expanded, ID,
                ' ID_Level), which leaves Jmeno visible. Reordering the query's columns would
                ' change what is hidden.
                e.Layout.Bands(A).Columns(0).Hidden = True
                e.Layout.Bands(A).Columns(1).Hidden = True
                e.Layout.Bands(A).Columns(2).Hidden = True
                e.Layout.Bands(A).Columns(3).Hidden = True
                e.Layout.Bands(A).Columns(4).Hidden = True
                e.Layout.Bands(A).ColHeadersVisible = False
                e.Layout.Bands(A).Override.RowSpacingAfter = 0
                e.Layout.Bands(A).Override.RowSpacingBefore = 0
                e.Layout.Bands(A).Columns("Jmeno").Header.Caption = "Zaměstnanec"

                e.Layout.Bands(A).Columns("Jmeno").CellAppearance.Image = ImgUser.Image

            Next
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Returns the highest ID_Level in UZIVATELE, used as the last level the tree loads.
    ''' </summary>
    Private Function GetPocetUrovni() As Integer
        'Beru a pocet levelu ve sloupcich
        Dim rs As New ADODB.Recordset, Vysledek As Integer
        ' The highest level.
        rs.Open("SELECT max(ID_Level) as cid from UZIVATELE  ", mdCurrent.ADO, 2, 3)

        If rs.EOF = False Then
            ' Appending "" turns the field into text for Val, which gives 0 for text it cannot
            ' read.
            Vysledek = CInt(Val(rs.Fields("cid").Value & ""))
        Else
            Vysledek = 1
        End If

        rs.Close()
        rs = Nothing
        Return Vysledek
    End Function

    ''' <summary>
    ''' Returns the level of user ID, or 1 when no row has that ID.
    ''' </summary>
    Private Function GetUroven(ByVal ID As Integer) As Integer
        Dim rs As New ADODB.Recordset, Vysledek As Integer
        rs.Open("SELECT ID_Level from UZIVATELE where ID=" & ID, mdCurrent.ADO, 2, 3)

        If rs.EOF = False Then
            Vysledek = CInt(Val(rs.Fields("ID_Level").Value & ""))
        Else
            Vysledek = 1
        End If

        rs.Close()
        rs = Nothing
        Return Vysledek
    End Function

    ''' <summary>
    ''' Reads the first selected row. Any error, such as having no selection, is swallowed and the
    ''' detail stays as it was.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Try


            AX_DochazkaDetail1.IDUzivatel = Grd.Selected.Rows(0).Cells("ID").Value
            AX_DochazkaDetail1.NAcist()
            Me.UltraTabControl2.Tabs(0).Text = "Docházka - detail pro : " & NETCore.Users.User.JmenoUzivatele(Grd.Selected.Rows(0).Cells("ID").Value, "")

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same work as the mouse handler, so arrow keys move the detail along with the selection.
    ''' Nacist_Zam also calls it after a load.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Try
            AX_DochazkaDetail1.IDUzivatel = Grd.Selected.Rows(0).Cells("ID").Value
            AX_DochazkaDetail1.NAcist()
            Me.UltraTabControl2.Tabs(0).Text = "Docházka - detail pro : " & NETCore.Users.User.JmenoUzivatele(Grd.Selected.Rows(0).Cells("ID").Value, "")

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree so the current archive setting applies.
    ''' </summary>
    Private Sub chk_ShowArchiveItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist_Zam()
    End Sub
End Class
