' A user control that lists the serial numbers (ID and Cislo) stored in DOKLADY_Polozky_Sernum for
' one document item and lets the user add, scan, generate, edit and delete them. The host calls
' the public Nacist with item, group, document and supplier IDs. These are kept in fields, and the
' private Nacist then builds the query, narrows it through the find bar and loads the grid. The
' add, edit and delete paths reload the grid and raise OnSNChange with a count read from the
' database, unless they exit early. Set_Tlacitka enables Edit and Delete only while a grid row is
' selected.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore
Imports Core.NETCore.Exporting
Imports Core.Ciselniky
Imports Infragistics.Win

Public Class ctlSerialNum

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Each searchable field is given as a "column:label" string followed by its column name.
        ' The filter the user enters is applied later in Nacist through SQL_GetTextQry.
        AxFindBar1.Init_FindBar("Cislo:" & Translator.LocalizedString(1478), "Cislo", "Datum:" & Translator.LocalizedString(1475), "Datum")

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Checked by Add, AddBarCode, AddGenerate, Edit and Delete; loading, searching and exporting
    ''' still work when it is set.
    ''' </summary>
    Dim iReadOnly As Boolean = False


    ''' <summary>
    ''' These stay -1 until the public Nacist sets them, so a reload before that queries
    ''' ID_Polozka_In = -1.
    ''' </summary>
    Dim iIDPolozka As Integer = -1
    Dim iIDProdukt As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim iIDDoklad As Integer = -1
    Dim iIDDodavatel As Integer = -1

    Public Property isReadOnly As Boolean
        Get
            isReadOnly = iReadOnly
        End Get
        Set(value As Boolean)
            iReadOnly = value
        End Set
    End Property

    Public Sub Nacist(IDPolozka As Integer, IDSkupina As Integer, IDDoklad As Integer, IDDodavatel As Integer)

        iIDPolozka = IDPolozka
        ' The product ID is looked up from group and supplier rather than passed in, and is only
        ' handed on to the dialogs.
        iIDProdukt = Produkty.Produkt.GetID(IDSkupina, IDDodavatel, True)
        iIDSkupina = IDSkupina
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        Nacist()
    End Sub

    ''' <summary>
    ''' Counts rows in the table itself, ignoring the find bar filter, whereas ItemsCount counts the
    ''' loaded grid rows. Appending "" before Val turns a DBNull into 0; a missing row or an error
    ''' also yields 0, with the error reported first.
    ''' </summary>
    Private Function GetItemsCount() As Integer
        Dim cmdTMP As New SqlClient.SqlCommand
        cmdTMP.Connection = Database.Connection
        Dim dtrTMP As SqlClient.SqlDataReader = Nothing
        Try
            cmdTMP.CommandText = "SELECT  count(ID) as cid " & _
                                 " FROM   DOKLADY_Polozky_Sernum WITH (NOLOCK)" & _
                                 " WHERE  ID_Polozka_In = " & iIDPolozka
            dtrTMP = cmdTMP.ExecuteReader

            If dtrTMP.Read Then
                Return Val(dtrTMP("cid") & "")
            Else
                Return 0
            End If
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return 0
        Finally
            Database.Close(dtrTMP, cmdTMP)
        End Try
    End Function
    Public Event OnSNChange(ByVal Items As Integer)
    ''' <summary>
    ''' Reflects only the rows that passed the current find bar filter.
    ''' </summary>
    Public ReadOnly Property ItemsCount As Integer
        Get
            Return Grd.Rows.Count
        End Get
    End Property
    Private Sub Nacist()
        Try
            Dim qry As String = "SELECT  ID," & _
                                "        Cislo" & _
                                " FROM   DOKLADY_Polozky_Sernum" & _
                                " WHERE  ID_Polozka_In = " & iIDPolozka & "" & _
                                "        "
            ' The base query is handed to the find bar first, so its filter attaches to the
            ' unsorted SELECT.
            qry = AxFindBar1.SQL_GetTextQry(qry)
            ' Wrapping the result as a derived table lets ORDER BY Cislo apply after the find bar
            ' has extended the inner query.
            qry = "SELECT * from (" & qry & ") DTBL ORDER BY Cislo "

            Grd.LoadData(qry, True)

            ' Selecting the first row lets Set_Tlacitka below enable Edit and Delete straight
            ' after a load; it still runs if loading failed.
            If Grd.Rows.Count > 0 Then Grd.Rows(0).Selected = True
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Columns are addressed by position: column 0 must be ID and column 1 Cislo, so reordering the
    ''' SELECT would hide the wrong column.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = (Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns)
        e.Layout.Appearance.FontData.SizeInPoints = 14
        e.Layout.Appearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        ' Extended selection allows several rows for Delete, while Edit uses only the first
        ' selected row.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeadersVisible = False

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Header.Caption = Translator.LocalizedString(1155)
    End Sub
    Private Sub Grd_InitializeLogicalPrintPage(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableLogicalPrintPageEventArgs) Handles Grd.InitializeLogicalPrintPage
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rerun after loads and after key and mouse input in the grid, because those are the points
    ''' where the selection may have changed.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Any dialog result other than Cancel triggers a reload. OnSNChange is raised even on Cancel.
    ''' The supplier check also rejects the -1 default.
    ''' </summary>
    Private Sub Add()
        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1156), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iIDDodavatel < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1157), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        ' A fresh record ID is allocated before the dialog opens, together with the True flag used
        ' for new records.
        Dim frmTMP As New Add_SerNum(Database.NewID("DOKLADY_Polozky_Sernum"), iIDPolozka, iIDProdukt, iIDSkupina, iIDDoklad, True)
        If frmTMP.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            Nacist()
        End If
        frmTMP.Dispose()
        RaiseEvent OnSNChange(GetItemsCount())
    End Sub
    Private Sub AddBarCode()
        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1156), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iIDDodavatel < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1157), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Dim frmTMP As New Add_SerNum_BarCode(Database.NewID("DOKLADY_Polozky_Sernum"), iIDPolozka, iIDProdukt, iIDSkupina, iIDDoklad, True)
        ' Retry reloads and then calls AddBarCode again for the next scan, so scans nest. With n
        ' Retry results, n+1 dialogs open, and each level disposes its form, reloads and raises
        ' OnSNChange, giving n+1 events.
        If frmTMP.ShowDialog = Windows.Forms.DialogResult.Retry Then
            Nacist()
            AddBarCode()
        End If
        frmTMP.Dispose()
        Nacist()
        RaiseEvent OnSNChange(GetItemsCount())
    End Sub
    Private Sub AddGenerate()
        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1156), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iIDDodavatel < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1157), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        ' The generator receives the supplier ID instead of a new record ID, and the grid is
        ' reloaded only on OK.
        Dim frmTMP As New frmSerialNumsGenerator(iIDPolozka, iIDProdukt, iIDSkupina, iIDDoklad, iIDDodavatel)
        If frmTMP.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        frmTMP.Dispose()
        RaiseEvent OnSNChange(GetItemsCount())
    End Sub

    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1156), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Try

            ' The selected row's existing ID is passed together with False, the opposite of the
            ' flag Add uses.
            Dim frmTMP As New Add_SerNum(Grd.Selected.Rows(0).Cells("ID").Value, iIDPolozka, iIDProdukt, iIDSkupina, iIDDoklad, False)
            If frmTMP.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                Nacist()

            End If
            frmTMP.Dispose()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        RaiseEvent OnSNChange(GetItemsCount())
    End Sub
    Private Sub Delete()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1156), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1158), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' Only database records are removed inside the loop. The grid keeps its rows until Nacist
        ' reruns the query.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Database.DeleteRecord("DOKLADY_Polozky_Sernum", Grd.Selected.Rows(i).Cells("ID").Value, False, "")
        Next
        Nacist()
        RaiseEvent OnSNChange(GetItemsCount())
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Add" : Add()
            ' Edit already reloads when its dialog is not cancelled, so this path may load twice.
            ' The grid's own OnEdit calls Edit without this extra reload.
            Case "Edit"
                Edit()
                Nacist()
            Case "Delete" : Delete()
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()
            Case "Generator" : AddGenerate()
            Case "AddBarCode" : AddBarCode()
        End Select
    End Sub
    ''' <summary>
    ''' A new search only needs a reload, because Nacist reads the current filter from the find bar.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub AxFindBar1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxFindBar1.Load

    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

End Class
