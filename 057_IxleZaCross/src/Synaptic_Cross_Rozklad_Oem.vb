' Shows the OEM breakdown rows for one card in the grid Grd2 and lets the user add, edit, delete
' or open them. The caller sets p_TypCisla and p_KartaID and then calls Nacist, which queries
' CROSS_Rozklady joined to CROSS_Oem, binds the result and refreshes the toolbar. Set_Tlacitka
' runs after loading, after every grid click, key or row change, and after each toolbar command.
' It enables the row-bound tools from the current selection and then raises SelectIDs with the
' selected ID_Dil values. The Add, Edit and double-click paths all open an Add_RozkladOem dialog
' and reload the grid when it returns OK.
Imports Core
Imports Core.Ciselniky
Imports Ixleza.Controls

Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar

Public Class Synaptic_Cross_Rozklad_Oem

#Region " PRIVATE okno VARIABLES "
    Private iTypKarty As crs_TypKarty = crs_TypKarty.crs_Vlastni
    ''' <summary>
    ''' The value -1 means no card is set; Nacist then disables the whole control but still runs the
    ''' query.
    ''' </summary>
    Private iKartaID As Integer = -1

    Public Enum crs_TypKarty
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum

    ''' <summary>
    ''' Reloads Grd2 from the database using the current p_TypCisla and p_KartaID, so call it again
    ''' after changing either property.
    ''' </summary>
    Public Sub Nacist()
        ' nacteni do grid 2
        Dim ds As DataSet = New DataSet
        Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter()

        Try
            If p_KartaID = -1 Then
                Me.Enabled = False
            Else
                Me.Enabled = True
            End If

            Dim sSQLTextBASE As String
            ' The inner join to CROSS_Oem drops breakdown rows whose ID_Dil has no OEM record. The
            ' outer joins keep rows without a name or attribute, and those show '---'. Only rows
            ' with ID_Typ_Dil = 2 for this card and card type are listed.
            sSQLTextBASE = "SELECT      dbo.CROSS_Rozklady.ID, " & _
                  "            dbo.CROSS_Rozklady.ID_Celek, " & _
                  "            dbo.CROSS_Rozklady.ID_Dil, " & _
                  "            dbo.CROSS_Rozklady.ID_Typ_Celek," & _
                  "            dbo.CROSS_Rozklady.ID_Typ_Dil, " & _
                  "            dbo.CROSS_Oem.ID_Vyrobce_Typ, " & _
                  "            dbo.CROSS_Oem.OEM_Cislo, " & _
                  "            dbo.CROSS_Vyrobci.Nazev AS Vyrobce, " & _
                  "            isnull(dbo.SKLAD_CIS_Nazvy.Nazev,'---') as Nazev ," & _
                  "            isnull(dbo.SKLAD_CIS_Nazvy_Privlastky.Privlastek,'---') as Privlastek " & _
                  "FROM       dbo.SKLAD_CIS_Nazvy RIGHT OUTER JOIN" & _
                  "            dbo.CROSS_Vyrobci RIGHT OUTER JOIN" & _
                  "            dbo.SKLAD_CIS_Nazvy_Privlastky RIGHT OUTER JOIN" & _
                  "            dbo.CROSS_Rozklady INNER JOIN" & _
                  "            dbo.CROSS_Oem ON dbo.CROSS_Rozklady.ID_Dil = dbo.CROSS_Oem.ID ON " & _
                  "            dbo.SKLAD_CIS_Nazvy_Privlastky.ID = dbo.CROSS_Rozklady.ID_Privlastek ON dbo.CROSS_Vyrobci.ID = dbo.CROSS_Oem.ID_Vyrobce ON " & _
                  "            dbo.SKLAD_CIS_Nazvy.ID = dbo.CROSS_Oem.ID_Nazev " & _
                  "WHERE      dbo.CROSS_Rozklady.ID_Typ_Celek = " & p_TypCisla & " AND" & _
                  "            dbo.CROSS_Rozklady.ID_Typ_Dil = 2 AND" & _
                  "            dbo.CROSS_Rozklady.ID_Celek = " & p_KartaID

            da.SelectCommand = New SqlClient.SqlCommand(sSQLTextBASE, NETCore.Database.Connection)
            ds.Clear()
            da.Fill(ds, "Rozklad_2")
            ' The columns are renamed to their display captions before binding, so the grid
            ' headers show the new names.
            ds.Tables(0).Columns("OEM_Cislo").ColumnName = "Číslo pol."
            ds.Tables(0).Columns("Vyrobce").ColumnName = "Výrobce"
            ds.Tables(0).Columns("Nazev").ColumnName = "Název"
            ds.Tables(0).Columns("Privlastek").ColumnName = "Přívlastek"
            Grd2.SetDataBinding(ds, "Rozklad_2")

            ' The columns are hidden by position, which depends on the SELECT order: ID, ID_Celek,
            ' ID_Dil, ID_Typ_Celek, ID_Typ_Dil, ID_Vyrobce_Typ. Reordering the query would hide
            ' the wrong columns.
            Grd2.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd2.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd2.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd2.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd2.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd2.DisplayLayout.Bands(0).Columns(5).Hidden = True

        Catch ex As Exception
            ' Errors are shown to the user. The Finally block then closes the adapter, and the
            ' button refresh below still runs.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            NETCore.Database.Close(da)
        End Try

        Set_Tlacitka()

    End Sub

    Private Sub Grd2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd2.InitializeLayout
        ' Clicking any cell selects the whole row, and extended selection allows several rows at
        ' once. Delete, Edit and OpenCK still act only on the first selected row.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = RowSizing.AutoFixed
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
    End Sub

    Private Sub Grd2_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd2.InitializeRow
        ' Cell 5 is ID_Vyrobce_Typ by query position. A value of 1 colours the row royal blue and
        ' 2 sea green. Anything else, including an empty cell (Val gives 0), leaves it black.
        If Val(e.Row.Cells(5).Text) = 1 Then
            e.Row.Appearance.ForeColor = Color.RoyalBlue
        ElseIf Val(e.Row.Cells(5).Text) = 2 Then
            e.Row.Appearance.ForeColor = Color.LightSeaGreen
        Else
            e.Row.Appearance.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Edit, Delete and OpenCK are enabled exactly when at least one row is selected; Add is never
    ''' changed here.
    ''' </summary>
    Public Sub Set_Tlacitka()
        Try

            If Grd2.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenCK").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("OpenCK").SharedProps.Enabled = True
            End If
        Catch ex As Exception
            ' chyba, asi je chyba ze se ID columns zrovna meni
        End Try
        ' This runs outside the Try, so listeners get the selection even if the toolbar update
        ' threw.
        PopulateIDs()
    End Sub

    ''' <summary>
    ''' Key, mouse, activation and click events all re-sync the buttons, so selection changes by
    ''' keyboard or mouse are both caught.
    ''' </summary>
    Private Sub Grd2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd2.KeyUp

        Set_Tlacitka()

    End Sub

    Private Sub Grd2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd2.MouseUp

        Set_Tlacitka()

    End Sub


    Private Sub Grd2_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd2.AfterRowActivate
        ' kurzor se posunul dal

        Set_Tlacitka()

    End Sub

    Private Sub Grd2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd2.Click

        Set_Tlacitka()

    End Sub

#End Region

#Region " PUBLIC  okno VARIABLES  "

#End Region

#Region " PUBLIC  okno PROPERTIES "

    ''' <summary>
    ''' Setting this property does not reload the grid by itself. Its value is put directly into the
    ''' WHERE clause and stored in ID_Typ_Celek of new rows.
    ''' </summary>
    Public Property p_TypCisla() As crs_TypKarty
        Get
            Return iTypKarty
        End Get
        Set(ByVal value As crs_TypKarty)
            iTypKarty = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this property does not reload the grid. Nacist must be called afterwards.
    ''' </summary>
    Public Property p_KartaID() As Integer
        Get
            Return iKartaID
        End Get
        Set(ByVal value As Integer)
            iKartaID = value
        End Set
    End Property

#End Region

#Region "Obsluha událostí v karte"

    ''' <summary>
    ''' Carries the ID_Dil values of the selected rows so a listener can follow the user's
    ''' selection.
    ''' </summary>
    Public Event SelectIDs(ByVal IDs As Generic.List(Of Integer))
    Private Sub PopulateIDs()
        RaiseEvent SelectIDs(Grd2.SelectedIDs("ID_Dil"))
    End Sub

#End Region

    ''' <summary>
    ''' Opens the first selected row, found by its ID column, in the editor. With no selection the
    ''' indexing throws and the empty Catch makes the double-click do nothing.
    ''' </summary>
    Private Sub Grd2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd2.DoubleClick
        Try
            Using ObjektTemp As Add_RozkladOem = New Add_RozkladOem
                ObjektTemp.Tag = Val(Grd2.Selected.Rows(0).Cells("ID").Value)
                ObjektTemp.Nacist()
                If ObjektTemp.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key
                Case Is = "Add"
                    Using ObjektTemp As Add_RozkladOem = New Add_RozkladOem
                        ' The new row's ID comes from NewID for CROSS_Rozklady. The recordset
                        ' below fills in that row only if it can already be found by this ID.
                        ObjektTemp.Tag = NETCore.Database.NewID("CROSS_Rozklady")

                        ' pridani do databaze pokud to neni novy zaznam
                        Dim rs As ADODB.Recordset
                        rs = New ADODB.Recordset
                        Try
                            rs.Open("SELECT * from CROSS_Rozklady where ID=" & Val(ObjektTemp.Tag), mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If Not rs.EOF Then
                                ' The row is tied to this card and card type with ID_Typ_Dil 2,
                                ' matching the filter in Nacist. ID_Dil stays -1 until the dialog
                                ' sets it.
                                rs.Fields("ID_Typ_Celek").Value = Me.p_TypCisla
                                rs.Fields("ID_Typ_Dil").Value = 2
                                rs.Fields("ID_Celek").Value = Val(Me.p_KartaID)
                                rs.Fields("ID_Dil").Value = -1
                                rs.Update()
                            End If
                        Finally
                            ' Any pending edit is cancelled before closing, so a failed Update
                            ' leaves nothing half-written in the recordset.
                            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then
                                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                                rs.Close()
                            End If
                        End Try
                        rs = Nothing

                        ' AddNewMode is set before Nacist, so the dialog loads in its add mode for
                        ' the prepared row.
                        ObjektTemp.AddNewMode = True
                        ObjektTemp.Nacist()
                        If ObjektTemp.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Nacist()
                        End If
                    End Using

                Case Is = "Edit"
                    Using ObjektTemp As Add_RozkladOem = New Add_RozkladOem
                        ' Edit reads the ID from cell 0 by position; double-click reads the same
                        ' value by the column name "ID".
                        ObjektTemp.Tag = Val(Grd2.Selected.Rows(0).Cells(0).Text)
                        ObjektTemp.Nacist()
                        If ObjektTemp.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Nacist()
                        End If
                    End Using
                Case Is = "Delete"
                    ' If the user answers anything but Yes, the method exits before the final
                    ' Set_Tlacitka call.
                    If UI.MsgboxTranslated("Opravdu odstranit vybranou položku rozkladu ?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    Dim rsTemp As ADODB.Recordset = New ADODB.Recordset
                    ' The DELETE is run through Recordset.Open on the shared ADO connection. Only
                    ' the first selected row is removed.
                    rsTemp.Open("DELETE CROSS_Rozklady where ID=" & Val(Grd2.Selected.Rows(0).Cells(0).Text), mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rsTemp = Nothing
                    Nacist()
                Case Is = "Karta"

                Case Is = "OpenCK"
                    ' Opens the cross card of the first selected row's ID_Dil.
                    NETCore.Prevodniky.Cross.GetNew.Open(CInt(Grd2.Selected.Rows(0).Cells("ID_Dil").Value))

            End Select
            ' After any command, including one that did nothing, the button states and the
            ' selection event are refreshed.
            Set_Tlacitka()

        Catch ex As Exception
            ' After an error the grid is reloaded, so it matches the database again after a partly
            ' finished command.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Nacist()
        End Try

    End Sub
End Class
