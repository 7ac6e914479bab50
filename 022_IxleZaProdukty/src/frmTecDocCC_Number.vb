' Shows the catalog number rows stored for one group ID in a grid, and lets the user add, edit,
' delete, export and refresh them. The group ID is set once by the constructor and is the only
' state the handlers share: the query filters by it and the add/edit dialog receives it. After
' setting the two captions on the main bar, the constructor calls LoadForm, which rebuilds the
' query, reloads the grid and re-syncs the Edit and Delete buttons. Add and Edit open
' frmTecDocCC_NumberAdd modally and reload only when it returns OK. Delete asks for confirmation,
' runs a parameterized DELETE, then reloads.
Imports System.Reflection
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Exporting
Imports Core.NETCore.Produkty

Public Class frmTecDocCC_Number
    Inherits Ixleza.Controls.IForm
    Implements Core.NETCore.UserInterface.IListForm

    ''' <summary>
    ''' Holds -1 only until the constructor assigns it. LoadForm filters by this value and the
    ''' Add/Edit dialogs receive it.
    ''' </summary>
    Private iIDSkupina As Integer = -1

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        ' Leaves the result as None rather than OK, so a caller that checks for OK does not act on
        ' this close.
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub
    ''' <summary>
    ''' Called by the constructor, on Refresh, and after each successful add, edit or delete. Any
    ''' exception from building or loading the query goes to HandleErr and is not rethrown.
    ''' SetButtonLayout still runs afterwards, so the buttons match whatever selection the grid now
    ''' has.
    ''' </summary>
    Public Sub LoadForm() Implements Core.NETCore.UserInterface.IListForm.LoadForm
        Try

            ' ID_Skupina is an Integer, so it is appended unquoted. The column names and the
            ' CatalogType alias must match the names used in IxleZaGrid1_InitializeLayout.
            Dim sSQL As String = "SELECT" & vbTab & vbTab & "ID, " & _
                        vbTab & vbTab & vbTab & "ID_Skupina, " & _
                        vbTab & vbTab & vbTab & Translator.TSQLCatalogType("IDType", "CatalogType") & " , " & _
                        vbTab & vbTab & vbTab & "TecDocNo, " & _
                        vbTab & vbTab & vbTab & "TecDocNo_Raw, " & _
                        vbTab & vbTab & vbTab & "TecDocBrandID, " & _
                        vbTab & vbTab & vbTab & "TecDocBrandName , " & _
                        vbTab & vbTab & vbTab & "DateCreated, " & _
                        vbTab & vbTab & vbTab & "DateUpdated " & _
                        vbTab & vbTab & vbTab & "FROM" & _
                        vbTab & vbTab & "SKLAD_Produkty_TecDocCCNumbers " & _
                        "WHERE ID_Skupina=" & iIDSkupina

            Me.IxleZaGrid1.LoadData(sSQL, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

        Call SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The assignment must come before the caption lookups and LoadForm, because both read
    ''' iIDSkupina.
    ''' </summary>
    Public Sub New(IDSkupina As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.iIDSkupina = IDSkupina

        'Přidání informací do lišty 
        Dim FBItem As Ixleza.Controls.IFormMainBarCustomMenu = New Ixleza.Controls.IFormMainBarCustomMenu
        ' The two captions use distinct keys and are not drop-downs. They are looked up once here,
        ' so LoadForm does not refresh them.
        FBItem.Key = "Item"
        FBItem.Text = Skupina.KodSkupiny(iIDSkupina)
        FBItem.IsDropDown = False
        Me.IFormMainBar1.CustomMenus.Add(FBItem)

        Dim FBBrand As Ixleza.Controls.IFormMainBarCustomMenu = New Ixleza.Controls.IFormMainBarCustomMenu
        FBBrand.Key = "Brand"
        FBBrand.Text = Skupina.Znacka(iIDSkupina)
        FBBrand.IsDropDown = False
        Me.IFormMainBar1.CustomMenus.Add(FBBrand)


        LoadForm()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' A new ID is requested before the dialog opens, even if the user then cancels.
                ' The last argument is True here and False in Edit, which tells the dialog which
                ' case it is in.
                Dim nac As frmTecDocCC_NumberAdd = New frmTecDocCC_NumberAdd(Database.NewID("SKLAD_Produkty_TecDocCCNumbers"), Me.iIDSkupina, True)
                If nac.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call LoadForm()
                End If
            Case "Edit"
                ' Uses the grid's SelectedID. SetButtonLayout keeps this tool disabled while no
                ' row is selected.
                Dim nae As frmTecDocCC_NumberAdd = New frmTecDocCC_NumberAdd(Me.IxleZaGrid1.SelectedID, Me.iIDSkupina, False)
                If nae.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call LoadForm()
                End If
            Case "Delete"
                ' Any answer other than Yes leaves the row in place.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> vbYes Then Exit Sub
                Dim SQLcmd As System.Data.SqlClient.SqlCommand
                ' The ID is sent as a parameter on the shared Database.Connection. An exception
                ' from ExecuteNonQuery leaves this handler before Database.Close and the reload
                ' run.
                SQLcmd = New System.Data.SqlClient.SqlCommand("DELETE SKLAD_Produkty_TecDocCCNumbers WHERE ID=@ID", Database.Connection)
                SQLcmd.Parameters.AddWithValue("@ID", Me.IxleZaGrid1.SelectedID)
                SQLcmd.ExecuteNonQuery()
                Call Database.Close(SQLcmd)
                LoadForm()
            Case "Export"
                Call DataExporter.ExportGrid(Me.IxleZaGrid1)
            Case "Refresh"
                Call LoadForm()
        End Select
    End Sub
    Private Sub IxleZaGrid1_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout.Bands(0)
            ' Indexes 0 and 1 are ID and ID_Skupina because of the SELECT column order, so
            ' changing that order changes which columns are hidden.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True

            With .Columns("CatalogType")
                .Header.Caption = "Katalog"
                .MinWidth = 80
            End With
            With .Columns("TecDocNo")
                .Header.Caption = "Kód položky" & vbNewLine & "(původní)"
                .MinWidth = 100
            End With
            With .Columns("TecDocNo_Raw")
                .Header.Caption = "Kód položky" & vbNewLine & "(upravený)"
                .MinWidth = 100
            End With
            With .Columns("TecDocBrandID")
                .Header.Caption = "Brand" & vbNewLine & "ID"
                .MinWidth = 60
            End With
            With .Columns("TecDocBrandName")
                .Header.Caption = "Výrobce"
                .MinWidth = 150
            End With

            With .Columns("DateCreated")
                .Header.Caption = "Vytvořeno"
                ' Shows day.month.year with 24-hour hours and minutes, without seconds.
                .Format = "dd.MM.yyyy HH:mm"
                .MinWidth = 100
            End With
            With .Columns("DateUpdated")
                .Header.Caption = "Upraveno"
                .Format = "dd.MM.yyyy HH:mm"
                .MinWidth = 100
            End With

        End With
    End Sub

    ''' <summary>
    ''' Opens the same dialog in the same way as the Edit tool, and reloads only on OK.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim nae As frmTecDocCC_NumberAdd = New frmTecDocCC_NumberAdd(Me.IxleZaGrid1.SelectedID, Me.iIDSkupina, False)
        If nae.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call LoadForm()
        End If
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    Sub SetButtonLayout()
        ' With no row selected, both tools are disabled. One or more selected rows enables both,
        ' although they act on SelectedID alone.
        If Me.IxleZaGrid1.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

End Class
