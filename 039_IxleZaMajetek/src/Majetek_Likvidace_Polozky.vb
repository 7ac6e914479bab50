' Lists the asset records attached to one liquidation in an Infragistics grid and lets the user
' add, detach, export, open or change the reason for them. A caller passes the liquidation ID
' through the public Nacist overload, which stores it and runs the private loader. Every later
' reload uses that stored ID: Refresh, and the reloads after Add, Delete and a reason edit.
' Toolbar buttons follow the number of selected rows, recomputed after each load and after key and
' mouse-up events on the grid. ReadOnlyList blocks Add and Delete with a message but leaves
' export, the card and reason editing available.
#Region " Imports "
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Core.NETCore
Imports Ixleza.Controls.UI

#End Region

Public Class Majetek_Likvidace_Polozky

#Region " Declarations "

    ''' <summary>
    ''' Stays -1 until Nacist(Integer) is called, so a load before that queries assets whose
    ''' ID_Likvidace is -1, the same value Delete writes when detaching an asset.
    ''' </summary>
    Private iIDLikvidace As Integer = -1
    ''' <summary>
    ''' Backing field of ReadOnlyList; only Add and Delete check it.
    ''' </summary>
    Private iReadOnly As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Public Interface "

    ''' <summary>
    ''' Stores the ID before loading so that Refresh and the reloads after edits query the same
    ''' liquidation.
    ''' </summary>
    Public Sub Nacist(ByVal IDLikvidace As Integer)
        iIDLikvidace = IDLikvidace
        Nacist()
    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Progress is cleared after the Try block, so it also ends when loading fails, because the
    ''' catch passes the error to the handler without rethrowing.
    ''' </summary>
    Private Sub Nacist()
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(2, 1, "Načítání...")
        Try

            ' Popis joins Nazvoslovi and Popis with nulls treated as empty, then trims the result,
            ' so NULL plus "Pump" gives "Pump" with no stray space. The LEFT JOIN keeps assets
            ' with no reason, leaving Duvod null. The first seven columns, ID through ID_Druh,
            ' must stay first because the grid hides them by index.
            Dim SQL As String = "SELECT " & _
                                "     MAJETEK.ID, " & _
                                "           MAJETEK.ID_Doklad, " & _
                                "            MAJETEK.ID_Kategorie, " & _
                                "            MAJETEK.ID_Umisteni, " & _
                                "            MAJETEK.ID_Stredisko, " & _
                                "            MAJETEK.ID_Typ, " & _
                                "            MAJETEK.ID_Druh, " & _
                                "            MAJETEK.Inv_Cislo, " & _
                                "            RTRIM(LTRIM(isnull(Majetek.Nazvoslovi,'') + ' ' + isnull(Majetek.Popis,'') )) as Popis, " & _
                                "            MAJETEK.Datum_Porizeni, " & _
                                "            MAJETEK.Cislo_Vyrobni, " & _
                                "           Val_1 as Duvod" & _
                                " FROM " & _
                                "      MAJETEK " &
                                "  LEFT JOIN " &
                                "  (SELECT * FROM A_CISELNIK WHERE CiselnikID = 334 ) DTBL ON MAJETEK.ID_DuvodVyrazeni = DTBL.ID" & _
                                " WHERE " & _
                                "     MAJETEK.ID_Likvidace=@IDLikvidace"

            ' Wrapping the query in a derived table applies the Inv_Cislo ordering to the whole
            ' result.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY Inv_Cislo "

            Dim Adapter As New SqlDataAdapter(SQL, Connection)
            Adapter.SelectCommand.Parameters.AddWithValue("@IDLikvidace", iIDLikvidace)

            Dim ds As New DataSet
            Dim DataView As New DataView
            Adapter.Fill(ds, "Tbl")

            ' Makes the acquisition date non-editable in the bound table, so the grid cannot
            ' change it.
            ds.Tables(0).Columns("Datum_Porizeni").ReadOnly = True


            DataView.Table = ds.Tables(0)
            ' Binding a new table rebuilds the grid and raises InitializeLayout, which hides and
            ' captions the columns again.
            Grd.DataSource = DataView.Table
            Close(Adapter)

            'Povolení tlačítek
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

#Region "Grid"
    ''' <summary>
    ''' Hiding by index depends on the SELECT column order in Nacist. If columns are added or
    ''' reordered there, other columns get hidden. Captions are two localized strings joined by CR
    ''' LF, which needs the two header lines set at the end.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            'Skrytí sloupců
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True


            'PŘEKLAD TITULKU SLOUPCŮ
            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").Header.Caption = Translator.LocalizedString(206) & Chr(13) & Chr(10) & Translator.LocalizedString(207)
            Grd.DisplayLayout.Bands(0).Columns("Popis").Header.Caption = Translator.LocalizedString(208) & Chr(13) & Chr(10) & Translator.LocalizedString(209)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").Header.Caption = Translator.LocalizedString(210) & Chr(13) & Chr(10) & Translator.LocalizedString(211)
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Vyrobni").Header.Caption = Translator.LocalizedString(212) & Chr(13) & Chr(10) & Translator.LocalizedString(213)
            Grd.DisplayLayout.Bands(0).Columns("Duvod").Header.Caption = Translator.LocalizedString(214)

            'Formát sloupců
            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Popis").Format = ""
            ' Shows the date as a two-digit day and month and a four-digit year, separated by
            ' dots.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").Format = "dd.MM.yyyy"

            'Zarovnání textu
            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Popis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Duvod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).ColHeaderLines = 2

        Catch ex As Exception
            ' Layout errors show a message and stop any further layout settings, but the grid
            ' stays bound.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' With no selection, all three row tools are off. With exactly one row, all are on. With
    ''' several rows, only Delete stays on, because Karta and EditDuvod act only on
    ''' Selected.Rows(0), while Delete loops over every selected row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("EditDuvod").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("EditDuvod").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("EditDuvod").SharedProps.Enabled = False
        End Select

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Tool keys not listed here do nothing; any exception from an action is shown as a translated
    ''' message box.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Delete" : Delete()
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Karta" : Edit()
                Case "Refresh" : Nacist()


                Case "EditDuvod"
                    ' The dialog gets the ID of the first selected asset; the list is reloaded
                    ' only when it closes with OK.
                    Dim F_E As New DuvodVyrazeni(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                    F_E.ShowDialog()
                    If F_E.DialogResult = Windows.Forms.DialogResult.OK Then Nacist()
            End Select
        Catch ex As Exception
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Edit()
        ' Opens the asset card for the first selected row through the form manager; the list is
        ' not reloaded afterwards, whatever the result.
        Dim F_E As FrmMajetek = New FrmMajetek(CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
        Core.NETCore.UserInterface.FormManager.Show(F_E, Me)
        If F_E.DialogResult = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub mn_Karta_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    ''' <summary>
    ''' Finds the grid row under the element last entered by the mouse, either directly or through
    ''' its ancestors, and returns when the double-click was not on a row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)

        Dim element As Infragistics.Win.UIElement = _
        grid.DisplayLayout.UIElement.LastElementEntered

        Dim row As RowUIElement

        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else
            row = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)

            If row Is Nothing Then
                Return
            End If
        End If

        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Add()

        ' In read-only mode a translated message is shown and nothing is opened.
        If iReadOnly Then MsgboxTranslated(Translator.LocalizedString(177), MsgBoxStyle.Information, Nothing, "") : Return

        ' The editor receives the current liquidation ID; the list is reloaded only on OK.
        Dim F_E As New EditorLikvidace(iIDLikvidace)
        If F_E.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Does not delete assets. Each selected asset is detached by setting ID_Likvidace to -1 and
    ''' clearing Is_Vyrazeno, and its movement records of one ID_DRUH kind are removed.
    ''' </summary>
    Private Sub Delete()

        If iReadOnly Then MsgboxTranslated(Translator.LocalizedString(177), MsgBoxStyle.Information, Nothing, "") : Return

        ' Nothing changes unless the user confirms with Yes.
        If MsgboxTranslated(Translator.LocalizedString(178), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim Comm As SqlCommand
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                ' Each asset runs two separate commands; if a later one fails, rows already
                ' updated stay changed, and the exception reaches the ToolClick handler.
                Comm = New SqlCommand("UPDATE MAJETEK SET ID_Likvidace=-1,Is_Vyrazeno=0 WHERE ID=@ID", Connection)
                Comm.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                Comm.ExecuteNonQuery()
                Close(Comm)

                'Smazat Pohyby Odvedeného majetku
                Comm = New SqlCommand("DELETE MAJETEK_POHYBY WHERE ID_DRUH=7 AND ID_Majetek=@ID", Connection)
                Comm.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                Comm.ExecuteNonQuery()
                Close(Comm)
            Next

            ' Reloads once after all selected rows are processed, which also recomputes the button
            ' states.
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' These menu handlers run the same actions as the matching toolbar keys.
    ''' </summary>
    Private Sub mn_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub mn_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    Private Sub mn_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Zda je list jen pro čtení
    ''' </summary>
    Public Property ReadOnlyList() As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Setting this does not reload the list or change button states; the value is read at
            ' the next Add or Delete.
            iReadOnly = value
        End Set
    End Property
#End Region

End Class
