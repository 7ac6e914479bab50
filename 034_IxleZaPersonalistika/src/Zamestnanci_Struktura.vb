' Builds a browsable tree of PROVOZOVNY rows, their PROVOZOVNY_CIS_Strediska rows and the
' UZIVATELE rows under them, and reports which node the user picks. Nacist reads each table into
' one DataSet and links them with DataRelations; binding to tb_Provoz makes the grid show each
' relation as a nested band, with band 0 for PROVOZOVNY, band 1 for centres and band 2 onward for
' one UZIVATELE level each. Grd_InitializeLayout styles the bands by these indexes, and the key
' and mouse handlers turn the selected row's band into a TypVyberu in SelectionChange. The
' collapse and expand handlers write each row's Expanded flag back, and InitializeRow reads it on
' the next load, so the open or closed state of nodes survives reloads.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.Languages.Translator
Imports Core

Public Class Zamestnanci_Struktura
    ''' <summary>
    ''' Kind of node reported by SelectionChange; neni with ID -1 is raised when no row can be read
    ''' from the selection.
    ''' </summary>
    Public Enum TypVyberu
        Provozovna = 1
        Stredisko = 2
        Osoba = 3
        neni = -1
    End Enum

#Region "Konstruktor"
    ''' <summary>
    ''' Nacist is not called here. Setting Checked to False fires CheckedChanged, and so loads data,
    ''' only if the designer left the box checked; otherwise the host must call Nacist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        chk_ShowArchiveItem.Checked = False
    End Sub
#End Region

#Region "Metody"
    ''' <summary>
    ''' A new DataSet is built on every call, so table and relation names such as Tbl1 or Relace1
    ''' never collide with an earlier load. The grid is rebound only if everything up to
    ''' SetDataBinding succeeds.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim Ds As New DataSet
            ' Nazev is composed for display, e.g. Cislo "12" and Nazev "Brno" give "(12) - Brno";
            ' the grid shows only this column.
            Dim Provoz As String = "SELECT     ID,Expanded, " &
                           "           ('(' + Cislo + ') - ' + Nazev) as Nazev " &
                           "FROM       PROVOZOVNY " &
                           "ORDER BY   Cislo "

            ' ID_Provozovna is selected so TopRelation can hang each centre under its PROVOZOVNY
            ' row.
            Dim Stred As String = "SELECT      ID,Expanded, " &
                                  "           ID_Provozovna, " &
                                  "           ('(' + number + ') - ' + Nazev) as Nazev " &
                                  "FROM       PROVOZOVNY_CIS_Strediska " &
                                  "ORDER BY   number "

            Dim Adp_Provoz As New SqlDataAdapter(Provoz, Database.Connection)
            Dim Adp_Stredisko As New SqlDataAdapter(Stred, Database.Connection)

            ' These table names are what the relations below and the final SetDataBinding refer
            ' to.
            Adp_Provoz.Fill(Ds, "tb_Provoz")
            Adp_Stredisko.Fill(Ds, "tb_Stredisko")

            Database.Close(Adp_Provoz)
            Database.Close(Adp_Stredisko)

            ' This overload creates constraints, so a centre whose ID_Provozovna matches no
            ' PROVOZOVNY ID makes Add throw; the outer Catch then shows the message and the grid
            ' is not rebound.
            Ds.Relations.Add("TopRelation", Ds.Tables("tb_Provoz").Columns("ID"), Ds.Tables("tb_Stredisko").Columns("ID_Provozovna"))

            ' Nyní zjistíme maximálni savorbu, zanoření adresáře
            Dim SQLCommand As String
            ' The bound is the count of distinct ID_Level values from GetPocetUrovni, so with
            ' levels 1, 2 and 3 present the loop fills Tbl1, Tbl2 and Tbl3 in that order, and each
            ' level links to the table built in the step before.
            For i As Integer = 1 To GetPocetUrovni()
                ' Level 1 users hang under centres through ID_Stredisko; deeper levels hang under
                ' the previous level through ID_Parent.
                If i = 1 Then
                    ' Each level has its own Try, so a failing query or relation skips only that
                    ' level and the loop goes on with the next one.
                    Try
                        SQLCommand = "SELECT ID_Stredisko" & "," & "ID_Parent" & "," & "Expanded" & ", " & "ID" & ", ID_Level " & "," & "LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno" & " " &
                        "from " & "UZIVATELE" & " " &
                        "where ID_Level=" & i

                        ' With archived items shown, the plain query keeps every user of this
                        ' level, with or without an active employment row.
                        If chk_ShowArchiveItem.Checked = True Then
                            SQLCommand = SQLCommand
                        Else
                            ' Without archived items, only employees with an active employment row
                            ' are kept. DISTINCT keeps one row per employee even when they have
                            ' several active employment rows.
                            SQLCommand = "SELECT DISTINCT Uzivatele.ID_Stredisko" & "," & "Uzivatele.ID_Parent" & "," & "Uzivatele.Expanded" & ", " & "Uzivatele.ID" & ", Uzivatele.ID_Level " & "," & "LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno" & " " &
                        "from " & "UZIVATELE" & " " &
                        "INNER JOIN PERSONALISTIKA_PracovniPomer ON UZIVATELE.ID = PERSONALISTIKA_PracovniPomer.ID_Zamestnanec" & " " &
                        "WHERE   UZIVATELE.ID_Level =" & i & " " &
                        "AND PERSONALISTIKA_PracovniPomer.Aktivni = 1"
                        End If

                        ' The table is named Tbl plus the level, e.g. Tbl2 for i = 2, which is how
                        ' the next iteration finds its parent table.
                        Dim Adp_Uziv = New SqlDataAdapter(SQLCommand, Database.Connection)
                        Adp_Uziv.Fill(Ds, "Tbl" & i) 'naplníme dataset hodnotami
                        Database.Close(Adp_Uziv)
                        ' Constraints are off, so users whose ID_Stredisko matches no centre do
                        ' not raise an error; they are loaded but have no parent row to appear
                        ' under.
                        Ds.Relations.Add("Relace" & i, Ds.Tables("tb_Stredisko").Columns("ID"), Ds.Tables("Tbl" & i).Columns("ID_Stredisko"), False)
                    Catch
                    End Try
                Else
                    Try
                        ' Same column order as the level 1 query, so every Tbl table has
                        ' ID_Stredisko, ID_Parent, Expanded, ID, ID_Level, Jmeno, which the layout
                        ' relies on when it hides columns 0 to 4.
                        SQLCommand = "SELECT ID_Stredisko" & "," & "ID_Parent" & "," & "Expanded" & ", " & "ID" & ", " & "ID_Level" & ", " & "LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno" & " " &
                        "from " & "UZIVATELE" & " " &
                        "where ID_Level=" & i

                        If chk_ShowArchiveItem.Checked = True Then
                            SQLCommand = SQLCommand
                        Else
                            SQLCommand = "SELECT DISTINCT Uzivatele.ID_Stredisko" & "," & "Uzivatele.ID_Parent" & "," & "Uzivatele.Expanded" & ", " & "Uzivatele.ID" & ", Uzivatele.ID_Level " & "," & "LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) as Jmeno" & " " &
                        "from " & "UZIVATELE" & " " &
                        "INNER JOIN PERSONALISTIKA_PracovniPomer ON UZIVATELE.ID = PERSONALISTIKA_PracovniPomer.ID_Zamestnanec" & " " &
                        "WHERE   UZIVATELE.ID_Level =" & i & " " &
                        "AND PERSONALISTIKA_PracovniPomer.Aktivni = 1"
                        End If

                        Dim Adp_Uziv = New SqlDataAdapter(SQLCommand, Database.Connection)
                        Adp_Uziv.Fill(Ds, "Tbl" & i) 'naplníme dataset hodnotami
                        Database.Close(Adp_Uziv)
                        ' Arithmetic binds tighter than &, so "Tbl" & i - 1 is "Tbl" & (i - 1);
                        ' for i = 3 this links Tbl2.ID to Tbl3.ID_Parent.
                        Ds.Relations.Add("Relace" & i, Ds.Tables("Tbl" & i - 1).Columns("ID"), Ds.Tables("Tbl" & i).Columns("ID_Parent"), False)
                    Catch
                    End Try

                End If
            Next
            ' tb_Provoz is the root band; the relations, added in order, become bands 1, 2, 3 and
            ' so on, matching the indexes used by the layout and the selection handlers.
            Grd.SetDataBinding(Ds, "tb_Provoz")
            ' The count is queried again on every load and is independent of the archive checkbox.
            UltraToolbarsManager1.Tools("pocet").SharedProps.Caption = "Počet aktivních zaměstnanců : " & GetPocetZamestnancu()
        Catch
            ' Any error in the load ends up here and is only shown to the user; the grid keeps
            ' whatever it was bound to before.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Bands are styled by index, so the order of relations built in Nacist must stay the same for
    ''' the images, captions and hidden columns to land on the right level.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            e.Layout.Override.RowAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.Override.CellAppearance.BorderColor = e.Layout.Appearance.BackColor
            e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(0).HeaderVisible = True
            e.Layout.Bands(0).Columns("Nazev").CellAppearance.Image = ImgProvoz.Image

            e.Layout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
            e.Layout.Bands(0).Header.Appearance.BackColor = Color.White
            e.Layout.Bands(0).Header.Appearance.BackColor2 = Color.White
            e.Layout.Bands(0).Header.Appearance.ForeColor = Color.DimGray
            e.Layout.Bands(0).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.RaisedSoft
            e.Layout.Bands(0).Header.Caption = LocalizedString(141)
            ' Columns 0 and 1 of tb_Provoz are ID and Expanded, leaving only Nazev visible.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True

            e.Layout.Bands(1).ColHeadersVisible = False
            e.Layout.Bands(1).HeaderVisible = True
            e.Layout.Bands(1).Columns("Nazev").CellAppearance.Image = ImgStredisko.Image

            e.Layout.Bands(1).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(1).Header.Appearance.BackColor = Color.White
            e.Layout.Bands(1).Header.Appearance.BackColor2 = Color.White
            e.Layout.Bands(1).Header.Appearance.ForeColor = Color.DimGray
            e.Layout.Bands(1).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(1).Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.RaisedSoft
            e.Layout.Bands(1).Header.Caption = LocalizedString(142)

            ' Hides ID, Expanded and ID_Provozovna of the centre band.
            e.Layout.Bands(1).Columns(0).Hidden = True
            e.Layout.Bands(1).Columns(1).Hidden = True
            e.Layout.Bands(1).Columns(2).Hidden = True
            ' Every band from 2 on is a UZIVATELE level; hiding columns 0 to 4 leaves only Jmeno.
            For i As Integer = 2 To e.Layout.Bands.Count - 1
                'Zaměstnanci
                e.Layout.Bands(i).ColHeadersVisible = False
                e.Layout.Bands(i).HeaderVisible = False
                e.Layout.Bands(i).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
                e.Layout.Bands(i).Columns(0).Hidden = True
                e.Layout.Bands(i).Columns(1).Hidden = True
                e.Layout.Bands(i).Columns(2).Hidden = True
                e.Layout.Bands(i).Columns(3).Hidden = True
                e.Layout.Bands(i).Columns(4).Hidden = True

                e.Layout.Bands(i).ColHeadersVisible = False
                e.Layout.Bands(i).Override.RowSpacingAfter = 0
                e.Layout.Bands(i).Override.RowSpacingBefore = 0

                e.Layout.Bands(i).Columns("Jmeno").Header.Caption = LocalizedString(143)

                e.Layout.Bands(i).Columns("Jmeno").CellAppearance.Image = ImgUser.Image
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of distinct ID_Level values in all of UZIVATELE, with no archive filter.
    ''' Val on the value joined to "" turns a DBNull into 0.
    ''' </summary>
    Private Function GetPocetUrovni() As Integer
        Dim Vrat As Integer
        Dim Adp_Uziv As New SqlClient.SqlCommand("SELECT count(ID_Level) as cid from (SELECT ID_Level from UZIVATELE GROUP BY ID_Level) DTBLX  ", Database.Connection)
        Dim dbReader As SqlDataReader

        dbReader = Adp_Uziv.ExecuteReader()
        If dbReader.Read Then
            Vrat = CInt(Val(dbReader("cid") & ""))
        Else
            Vrat = 1
        End If
        Database.Close(dbReader, Adp_Uziv)
        Return Vrat
    End Function

    ''' <summary>
    ''' Counts rows in PERSONALISTIKA_PracovniPomer with Aktivni = 1, so an employee with two active
    ''' rows counts twice. With no active row the GROUP BY yields no group, Read returns False and
    ''' the result stays 0.
    ''' </summary>
    Private Function GetPocetZamestnancu() As Integer
        Dim Vracet As Integer
        Dim Adp_Uziv As New SqlClient.SqlCommand("SELECT  COUNT(Aktivni) as pocet " &
                                                 "FROM PERSONALISTIKA_PracovniPomer " &
                                                 "WHERE Aktivni = 1 " &
                                                 "GROUP BY Aktivni",
                                                 Database.Connection)
        Dim dbReader As SqlDataReader

        dbReader = Adp_Uziv.ExecuteReader()
        If dbReader.Read Then
            Vracet = CInt(Val(dbReader("pocet") & ""))
        End If
        Database.Close(dbReader, Adp_Uziv)
        Return Vracet
    End Function

#End Region

#Region "Events"
    ''' <summary>
    ''' Level is 0 for PROVOZOVNY and centre rows; for a user row it is the band index minus 1, e.g.
    ''' band 2 (Tbl1) gives 1, matching that table's ID_Level.
    ''' </summary>
    Public Event SelectionChange(ID As Integer, Typ As TypVyberu, Level As Integer)

    ''' <summary>
    ''' Reads the first selected row; when nothing is selected, Rows(0) throws and the Catch reports
    ''' neni with ID -1. SelectTypeRow is Single, so there is at most one row.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Try
            Select Case Grd.Selected.Rows(0).Band.Index
                Case 0
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Provozovna, 0)
                Case 1
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Stredisko, 0)
                Case Else
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Osoba, Grd.Selected.Rows(0).Band.Index - 1)
            End Select
        Catch
            RaiseEvent SelectionChange(-1, TypVyberu.neni, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Same mapping as Grd_KeyUp, so a mouse click and a key press report a selection in the same
    ''' way.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Try
            Select Case Grd.Selected.Rows(0).Band.Index
                Case 0
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Provozovna, 0)
                Case 1
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Stredisko, 0)
                Case Else
                    RaiseEvent SelectionChange(CInt(Grd.Selected.Rows(0).Cells("ID").Value), TypVyberu.Osoba, Grd.Selected.Rows(0).Band.Index - 1)
            End Select
        Catch
            RaiseEvent SelectionChange(-1, TypVyberu.neni, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the saved open state: only a value of 1 expands, and NULL becomes Val("") = 0, so
    ''' the row stays collapsed.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("Expanded").Value & "") = 1 Then
                e.Row.Expanded = True
            Else
                e.Row.Expanded = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The band index picks the table to update; every band from 2 on writes to UZIVATELE. Errors
    ''' are ignored, so the stored flag may not change.
    ''' </summary>
    Private Sub Grd_AfterRowCollapsed(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Grd.AfterRowCollapsed
        Try
            Select Case e.Row.Band.Index
                Case 0
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE PROVOZOVNY SET Expanded=0 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
                Case 1
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE PROVOZOVNY_CIS_Strediska SET Expanded=0 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
                Case Else
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE UZIVATELE SET Expanded=0 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
            End Select
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Mirror of Grd_AfterRowCollapsed, storing 1 so that Grd_InitializeRow expands this row on the
    ''' next load.
    ''' </summary>
    Private Sub Grd_AfterRowExpanded(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Grd.AfterRowExpanded
        Try
            Select Case e.Row.Band.Index
                Case 0
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE PROVOZOVNY SET Expanded=1 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
                Case 1
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE PROVOZOVNY_CIS_Strediska SET Expanded=1 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
                Case Else
                    Dim SQLCommand As New SqlClient.SqlCommand("UPDATE UZIVATELE SET Expanded=1 where ID=@ID", Database.Connection)
                    SQLCommand.Parameters.AddWithValue("@ID", e.Row.Cells("ID").Value)
                    SQLCommand.ExecuteNonQuery()
                    Database.Close(SQLCommand)
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole tree so the level queries switch between including all users and keeping
    ''' only those with an active employment row.
    ''' </summary>
    Private Sub chk_ShowArchiveItem_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ShowArchiveItem.CheckedChanged
        Nacist()
    End Sub

#End Region

End Class
