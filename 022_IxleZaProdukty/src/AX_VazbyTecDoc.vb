' Shows, adds and deletes the link rows stored in SKLAD_Produkty_VazbyTecDoc for one group ID.
' Nacist must run first: it stores the group ID and the TecDoc setting, fills the grid from the
' table and updates the toolbar. Add and Delete are reached from toolbar clicks, and each reloads
' through Nacist after changing data, so the grid and button state follow the database.
' SetTlacitka gates the grid and toolbar on the TecDoc setting and enables Delete only while rows
' are selected.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza
Imports Ixleza.Controls


Public Class AX_VazbyTecDoc
    ''' <summary>
    ''' Set by Nacist and reused by Add, Delete and Refresh; it is 0 until Nacist has run.
    ''' </summary>
    Dim IDSkupina As Integer
    Dim UseTecDoc As Boolean
    Public isInitialized As Boolean = False

#Region "Alokace objektu"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    Public Sub Nacist(ByVal IDSkupina As Integer)
        Me.IDSkupina = IDSkupina
        ' Read again on every load, so a changed setting takes effect at the next reload.
        Me.UseTecDoc = Core.Setting.SettingForTecDoc.UseTecDocInsideInformationSystem
        ' The integer ID is concatenated straight into the SQL, and the tabs only separate words.
        Dim sqlQuery As String = _
            "SELECT" & vbTab & vbTab & _
            "ID, " & vbTab & vbTab & vbTab & "Typ, " & vbTab & vbTab & vbTab & "Vyrobce, " & vbTab & vbTab & vbTab & "Model, " & vbTab & vbTab & vbTab & "Motorizace, " & vbTab & vbTab & vbTab & "Sortiment FROM" & vbTab & vbTab & _
            "SKLAD_Produkty_VazbyTecDoc WHERE" & vbTab & vbTab & _
            "ID_Skupina=" & Me.IDSkupina
        Try
            Dim ds As DataSet
            Dim da As SqlDataAdapter
            ds = New DataSet
            da = New SqlDataAdapter(sqlQuery, Core.NETCore.Database.Connection)
            da.Fill(ds, "Vazby")
            grd.SetDataBinding(ds, "Vazby")
            ' If filling or binding throws, the error handler reports it and isInitialized is not
            ' set by this call.
            Core.NETCore.Database.Close(da)
            SetTlacitka()
            isInitialized = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add()
        Dim f As New Add_VazbaTecDoc(IDSkupina)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The grid reloads only when the dialog returns OK; a cancelled dialog leaves it
            ' unchanged.
            Nacist(Me.IDSkupina)
        End If
    End Sub

    Private Sub Delete()
        If UI.MsgboxTranslated(Translator.LocalizedString(869), MsgBoxStyle.YesNo) = vbYes Then
            Dim cmd As SqlCommand
            Dim i As Integer = 0
            For i = 0 To grd.Selected.Rows.Count() - 1
                ' Each selected row gets its own DELETE. Appending "" before Val turns a null or
                ' empty ID cell into 0.
                cmd = New SqlCommand("DELETE SKLAD_Produkty_VazbyTecDoc where ID=" & Val(grd.Selected.Rows(i).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Next i
            ' One reload after all the deletes refreshes the rows and recomputes the Delete
            ' button.
            Nacist(Me.IDSkupina)
        End If
    End Sub

    Private Sub SetTlacitka()
        ' With TecDoc off, the grid and toolbar are disabled whatever is selected.
        If Me.UseTecDoc = True Then
            grd.Enabled = True
            UltraToolbarsManager1.Enabled = True

            If grd.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If

        Else
            grd.Enabled = False
            UltraToolbarsManager1.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Delete"
                Delete()
            Case "Refresh"
                Nacist(IDSkupina)
        End Select
    End Sub


    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub


    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.CellSelect
        ' Extended row selection lets several rows be removed by a single Delete.
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        ' ID is only hidden, not removed, because Delete reads it from the selected rows.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Typ").Header.Caption = Translator.LocalizedString(501)
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = Translator.LocalizedString(502)
        e.Layout.Bands(0).Columns("Model").Header.Caption = Translator.LocalizedString(503)
        e.Layout.Bands(0).Columns("Motorizace").Header.Caption = Translator.LocalizedString(504)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(505)

    End Sub

End Class
