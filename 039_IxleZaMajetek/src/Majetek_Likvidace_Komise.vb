' Lists the commission members of one disposal protocol by name and lets the user add, open and
' delete them in FrmClenKomise. The protocol is kept in iIDLikvidace, which the public
' Nacist(IDLikvidace) sets before the private Nacist queries by it. Add and Delete first check
' iReadOnly and stop with a message when it is set. Each successful change reloads the list.
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Členové likvidační komise protokolu (MAJETEK_Likvidace_Komise podle ID_Likvidace), jak je drží
''' FrmLikvidace: nový člen a karta člena (FrmClenKomise), odstranění; v uzamčeném protokolu
''' (ReadOnlyList) se členové nepřidávají ani neodstraňují.
''' </summary>
Public Class Majetek_Likvidace_Komise
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays -1 until Nacist(IDLikvidace) is called. Until then the list queries protocol -1, and
    ''' Add would create a member for protocol -1.
    ''' </summary>
    Private iIDLikvidace As Integer = -1
    ''' <summary>
    ''' Set through ReadOnlyList and read only by Add and Delete at the moment they run.
    ''' </summary>
    Private iReadOnly As Boolean = False

    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

    Public Sub New()
        Grd = New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grd"}
        UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Dim Bar As New UltraToolbar("Tools") With {.DockedPosition = DockedPosition.Bottom}
        ' This list has three tools, with no refresh or export.
        For Each Klic In {"Karta", "Add", "Delete"}
            UltraToolbarsManager1.Tools.Add(New ButtonTool(Klic))
            Bar.NonInheritedTools.Add(New ButtonTool(Klic))
        Next
        UltraToolbarsManager1.Tools("Karta").SharedProps.Caption = "Karta"
        UltraToolbarsManager1.Tools("Add").SharedProps.Caption = "Přidat člena"
        UltraToolbarsManager1.Tools("Delete").SharedProps.Caption = "Odstranit"
        Controls.Add(Grd)
        UltraToolbarsManager1.DockWithinContainer = Me
        UltraToolbarsManager1.Toolbars.Add(Bar)
    End Sub

    ''' <summary>
    ''' The protocol ID must be stored first, because the private Nacist reads iIDLikvidace.
    ''' </summary>
    Public Sub Nacist(ByVal IDLikvidace As Integer)
        iIDLikvidace = IDLikvidace
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads the members of the stored protocol, sorted by Osoba.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim Adapter As New SqlDataAdapter("SELECT ID, Osoba FROM MAJETEK_Likvidace_Komise WHERE ID_Likvidace=@IDLikvidace ORDER BY Osoba", Connection)
            Adapter.SelectCommand.Parameters.AddWithValue("@IDLikvidace", iIDLikvidace)
            Dim ds As New DataSet
            Adapter.Fill(ds, "Tbl")
            Grd.DataSource = ds.Tables(0)
            Close(Adapter)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Osoba").Header.Caption = "Člen komise"
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add" : Add()
            Case "Karta" : Edit()
            Case "Delete" : Delete()
        End Select
    End Sub

    ''' <summary>Řádek člena vzniká předem; FrmClenKomise ho při zrušení odstraní.</summary>
    Private Sub Add()
        ' In a single-line If, every statement joined by ":" belongs to the If, so the message and
        ' the Return both run only for a read-only list.
        If iReadOnly Then MsgboxTranslated(Translator.LocalizedString(177), MsgBoxStyle.Information, Nothing, "") : Return
        ' Passes the newly created member ID, the owning protocol and True for a new member.
        Dim F As New FrmClenKomise(Core.NETCore.Database.NewID("MAJETEK_Likvidace_Komise"), iIDLikvidace, True)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub Edit()
        If Grd.Selected.Rows.Count <> 1 Then Exit Sub
        ' False opens the selected member's existing row.
        Dim F As New FrmClenKomise(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDLikvidace, False)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub Delete()
        If iReadOnly Then MsgboxTranslated(Translator.LocalizedString(177), MsgBoxStyle.Information, Nothing, "") : Return
        ' The read-only check runs before the selection check, so a locked list shows its message
        ' even with nothing selected.
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If MsgboxTranslated("Opravdu odstranit vybrané členy komise?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' Deletes each selected member by its own ID, one command per row, and then reloads once.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim Cmd As New SqlCommand("DELETE MAJETEK_Likvidace_Komise WHERE ID=@ID", Connection)
            Cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            Cmd.ExecuteNonQuery()
            Close(Cmd)
        Next
        Nacist()
    End Sub

    ''' <summary>Zda je seznam jen pro čtení (uzamčený protokol).</summary>
    Public Property ReadOnlyList() As Boolean
        Get
            ' Changing this alters neither the toolbar nor the grid, and Add and Delete check it
            ' when clicked.
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
        End Set
    End Property

End Class
