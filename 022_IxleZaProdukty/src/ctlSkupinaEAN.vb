' Lists and maintains the barcode rows of table SKLAD_Produkty_EAN that belong to one group, shown
' in the grid Grd. Nacist must run first: it stores the group ID that Add, Edit, Delete and
' Refresh reuse, loads the rows and sets the toolbar buttons. Toolbar clicks and grid double
' clicks lead to Add, Edit or Delete. These open the Add_SkupinaEAN dialog or delete rows, then
' reload through Nacist so the grid and buttons match the database.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class ctlSkupinaEAN

#Region "Promenne"
    ''' <summary>
    ''' Group ID kept from the last Nacist call; it remains 0 until Nacist runs.
    ''' </summary>
    Private IDSkupina As Integer
    ''' <summary>
    ''' Set in Finally, so it becomes True after the first load attempt even when loading threw.
    ''' </summary>
    Public isInitialized As Boolean = False

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub Nacist(ByVal IDSkupina As Integer)
        Me.IDSkupina = IDSkupina
        Dim sTab As String

        ' NULL barcodes come back as empty strings, so the BarCode column never holds DBNull.
        sTab = "SELECT ID, ISNULL(BarCode,'') as BarCode FROM SKLAD_Produkty_EAN WITH (NOLOCK) WHERE ID_Skupina=" & Me.IDSkupina

        Try
            Grd.LoadData(sTab, True)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally so the buttons match the grid's selection even when loading fails.
            SetTlacitka()
            isInitialized = True
        End Try

    End Sub


    Private Sub Add()
        ' Add passes a newly generated ID and True, while Edit passes the selected row's ID and
        ' False; the grid reloads only when the dialog returns OK.
        Dim frm As New Add_SkupinaEAN(Database.NewID("SKLAD_Produkty_EAN"), Me.IDSkupina, True)
        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Return

        Me.Nacist(Me.IDSkupina)
    End Sub

    Private Sub Edit()
        ' Reads only the first selected row; SetTlacitka enables Edit just for a single selection,
        ' and the double click checks the same. An empty or non-numeric ID cell becomes 0 through
        ' Val.
        Dim frm As New Add_SkupinaEAN(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & "")), Me.IDSkupina, False)
        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Return

        Me.Nacist(Me.IDSkupina)
    End Sub

    Private Sub Delete()
        ' Any answer other than Yes cancels the whole deletion.
        If Ixleza.Controls.UI.MsgboxTranslated(958, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return

        Dim cmd As SqlClient.SqlCommand

        ' Vymazání
        Dim intRow As Integer = 0
        ' Each selected row is deleted by its own command; with no selection the loop runs zero
        ' times and only the reload happens.
        For intRow = 0 To Grd.Selected.Rows.Count - 1
            cmd = New SqlClient.SqlCommand("DELETE SKLAD_Produkty_EAN where ID=" & Val(Grd.Selected.Rows(intRow).Cells("ID").Value & ""), Database.Connection)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Next
        Me.Nacist(Me.IDSkupina)
    End Sub

    ''' <summary>
    ''' Delete needs at least one selected row, Edit exactly one; for example, two selected rows
    ''' enable Delete but not Edit.
    ''' </summary>
    Private Sub SetTlacitka()

        'Nastavení tlačítek podle stavu tabulky
        If Grd.Selected.Rows.Count > 0 Then
            If Grd.Selected.Rows.Count = 1 Then

                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True

            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

            End If
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim sKey As String

        sKey = e.Tool.Key

        ' Keys other than these four do nothing.
        Select Case sKey
            Case "Add"
                Me.Add()
            Case "Edit"
                Me.Edit()
            Case "Delete"
                Me.Delete()
            Case "Refresh"
                Me.Nacist(IDSkupina)
        End Select

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            If Grd.Selected.Rows.Count <> 1 Then Return
            Edit()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' After an error while editing, reloads so the grid shows what the database now holds.
            Me.Nacist(Me.IDSkupina)
        End Try

    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Me.SetTlacitka()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click on any cell selects the whole row, and Extended selection allows several rows at
        ' once, which Delete relies on.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        e.Layout.Bands(0).ColHeadersVisible = False

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Hidden from view but still read by Edit and Delete to find the row's ID.
        e.Layout.Bands(0).Columns("ID").Hidden = True

        e.Layout.Bands(0).Columns("BarCode").Header.Caption = Translator.LocalizedString(476) 'EAN
    End Sub

End Class
