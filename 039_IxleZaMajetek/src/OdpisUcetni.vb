' Shows the accounting depreciation entries of one asset in a grid and lets the user add, edit and
' delete them. Nacist stores the asset ID, loads that asset's entries of the accounting
' depreciation type with the user name joined in, and binds them to grd. A successful add or edit,
' each delete run that finishes without error, and Refresh all call Nacist again, so the grid
' always shows a fresh query. Toolbar keys and a double-click lead into add, Edit and Delete,
' which use the asset ID kept from the last Nacist call. The layout handler hides the key columns,
' orders and formats the rest, and adds a sum of the amounts in the footer.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.Enums

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Microsoft.VisualBasic.MsgBoxResult
Public Class OdpisUcetni
    ''' <summary>
    ''' Stays -1 until Nacist is first called, so add, Edit and Refresh used before that work with
    ''' -1 as the asset ID.
    ''' </summary>
    Dim iIDMajetek As Integer = -1

    Public Sub Nacist(ByVal IDMajetek As Integer)
        Try
            iIDMajetek = IDMajetek
            ' The asset ID is passed as a parameter, while the depreciation type is joined into
            ' the SQL text as the enum's numeric value. The LEFT JOIN keeps entries that have no
            ' matching user row; their user cell is empty.
            Dim sSQL As String = "SELECT          MAJETEK_Odpisy.ID," & _
                                "                MAJETEK_Odpisy.ID_Majetek," & _
                                "                 MAJETEK_Odpisy.Datum," & _
                                "                 MAJETEK_Odpisy.Castka," & _
                                "                 std_Uzivatele.Uzivatel," & _
                                "                 MAJETEK_Odpisy.Poznamka " & _
                                "                " & _
                                " FROM  MAJETEK_Odpisy" & _
                                "                LEFT JOIN STD_Uzivatele ON MAJETEK_Odpisy.ID_Uzivatel = std_uzivatele.ID" & _
                                " WHERE          MAJETEK_Odpisy.ID_Majetek=@IDMajetek AND MAJETEK_Odpisy.ID_TypOdpisu=" & Enums.TypOdepisu.UcetniOdpis

            Dim sqlAdapter As SqlDataAdapter = New SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            sqlAdapter.SelectCommand.Parameters.AddWithValue("@IDMajetek", iIDMajetek)
            Dim dsData As DataSet = New DataSet
            sqlAdapter.Fill(dsData, "Tbl")
            ' Marking the date column read-only in the bound table stops it from being edited
            ' directly in the grid.
            dsData.Tables(0).Columns("Datum").ReadOnly = True
            grd.SetDataBinding(dsData, "Tbl")
            Core.NETCore.Database.Close(sqlAdapter)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub add()
        ' A new ID for MAJETEK_Odpisy is obtained before the dialog opens, and True tells the
        ' dialog it is creating an entry. The grid reloads only when the dialog returns OK.
        Dim AddOdpis As New AddUcetniOdpis(Database.NewID("MAJETEK_Odpisy"), iIDMajetek, True)
        AddOdpis.ShowDialog()
        If AddOdpis.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Nacist(iIDMajetek)
        End If
    End Sub
    Private Sub Edit()
        ' Runs only when exactly one row is selected, so zero or several selected rows do nothing.
        ' The ID comes from the hidden ID column.
        If grd.Selected.Rows.Count = 1 Then
            Dim AddOdpis As New AddUcetniOdpis(CInt(grd.Selected.Rows(0).Cells("ID").Value), iIDMajetek, False)
            AddOdpis.ShowDialog()
            If AddOdpis.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Nacist(iIDMajetek)
            End If
        End If
    End Sub
    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(170), MsgBoxStyle.YesNo) = Yes Then
            Dim sqlcomm As SqlCommand
            Try
                ' Each selected row is deleted with its own parameterised command, which is closed
                ' in Finally even when the delete throws. An exception ends the loop: rows already
                ' deleted stay deleted, the error goes to the handler, and the grid is not
                ' reloaded.
                For i As Integer = 0 To grd.Selected.Rows.Count - 1
                    sqlcomm = New SqlCommand("DELETE MAJETEK_Odpisy WHERE ID=@ID", Database.Connection)
                    Try
                        sqlcomm.Parameters.AddWithValue("@ID", grd.Selected.Rows(i).Cells("ID").Value)
                        sqlcomm.ExecuteNonQuery()
                    Finally
                        Database.Close(sqlcomm)
                    End Try
                Next
                Nacist(iIDMajetek)
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            End Try
        End If
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys are compared exactly, and any other key is ignored.
        Select Case e.Tool.Key
            Case "Add"
                add()
            Case "Delete"
                Delete()
            Case "Edit"
                Edit()
            Case "Refresh"
                Me.Nacist(iIDMajetek)
        End Select
    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Edit()
    End Sub
    
   Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' Clicking a cell selects the whole row, which Edit and Delete need because they read
        ' grd.Selected.Rows.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 1

        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("ID_Majetek").Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(184)
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(185)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(186)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(187)

        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Left
        ' The spaces in the pattern are literal group separators, so 1234567.5 shows as 1 234 567
        ' and then 50 after the culture's decimal separator.
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 1

        e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 2

        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 3

        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 4

        ' The handler can run again each time Nacist rebinds the grid. Clearing first keeps
        ' exactly one sum, so Item(0) is the summary just added.
        grd.DisplayLayout.Bands(0).Summaries.Clear()
        Dim summary As SummarySettings = grd.DisplayLayout.Bands(0).Summaries.Add("Celkem", SummaryType.Sum, grd.DisplayLayout.Bands(0).Columns("Castka"), SummaryPosition.Right)
        grd.DisplayLayout.Bands(0).Summaries.Item(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        grd.DisplayLayout.Bands(0).Summaries.Item(0).DisplayFormat = "{0:# ### ##0.00}"

        ' An empty caption leaves only the sum visible in the footer.
        grd.DisplayLayout.Bands(0).SummaryFooterCaption = ""
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
