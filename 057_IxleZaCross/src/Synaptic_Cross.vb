' Searches cross-reference records either by OEM number or by product code, shows the hits as a
' hierarchical grid, and lets the user open, delete, unlink or bulk-update the selected rows. A
' search starts from the search tool or from Enter in a toolbar tool: Start or the key handler
' reads the text, filter and method, and Hledej dispatches to HledejOem or HledejProdukt. Those
' fill a related DataSet, bind it to Grd and hide key columns by position. Each selection change
' refills three ID lists in PopulateIDs. SetTlacitka enables tools from the sizes of those lists,
' and the edit, delete and update actions loop over them.
Imports Core.CurrentConnection
Imports System.Data.SqlClient

Imports Infragistics.Win
Imports Core
Imports Core.NETCore

Imports Core.Utils


Imports Infragistics.Win.UltraWinGrid


Public Class Synaptic_Cross
    ''' <summary>
    ''' Raised with the iSelection list instance itself after every PopulateIDs pass, with an empty
    ''' list if reading the grid failed. It is also re-raised when Synaptic_Cross_Rozklad_Vlastni1
    ''' reports its own selection.
    ''' </summary>
    Public Event SelectIDs(ByVal IDs As List(Of Integer))

    ''' <summary>
    ''' The integer values are what the CboFiltr combo stores as item data. For values 11 to 13,
    ''' ToolValueChanged hides the text and method tools, and any other value shows them.
    ''' </summary>
    Public Enum CrossFiltry
        HledatOemCislo = 1
        HledatVlastniCislo = 2
        HledatNazevOem = 3
        HledatNazevVlastni = 4
        HledatVyrobce = 5

        HledatStejneOemJakoVlastni = 11
        HledatOemsViceVlastnimi = 12
        HledatZdvojeneOem = 13
    End Enum

    Public Enum CrossMetodyHledani
        Zacina = 1
        Obsahuje = 2
        Konci = 3
        JeShodne = 4
        Nezacina = 5
        Neobsahuje = 6
        Nekonci = 7
        NeniShodne = 8
    End Enum


    ''' <summary>
    ''' Product IDs read from the ID_ProduktX cell of every selected row. Val turns a DBNull cell
    ''' into 0. If any selected row's band lacks the column, PopulateIDs leaves this list empty.
    ''' </summary>
    Private iSelection As New List(Of Integer)
    ''' <summary>
    ''' OEM IDs from the ID_OemX cell of the selected rows. Delete, SetNazev and SetVyrobce act on
    ''' exactly these IDs, and the list's size decides which tools SetTlacitka enables.
    ''' </summary>
    Private iSlectionOem As New List(Of Integer)
    ''' <summary>
    ''' Connection IDs from the ID_Spojeni cell of the selected rows, consumed by DeleteConnection.
    ''' Only the second and third bands of an OEM search carry a column with that name.
    ''' </summary>
    Private iSlectionConnection As New List(Of Integer)

    ''' <summary>
    ''' Returns the list instance itself rather than a copy. PopulateIDs clears and refills that
    ''' same instance, while the Synaptic_Cross_Rozklad_Vlastni1 handler swaps in a different one.
    ''' </summary>
    Public ReadOnly Property SelectedProductIDs() As List(Of Integer)
        Get
            Return iSelection
        End Get

    End Property


    ''' <summary>
    ''' SetTlacitka must run after InitializeComponent because it looks tools up by key. With all
    ''' three lists still empty it disables DeleteConnection, Delete, mn_tools, ImportInfo and Edit.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetTlacitka()
    End Sub

#Region "toolbar handle"
    ''' <summary>
    ''' Dispatches on the tool key through several Select blocks. Each key appears in only one Case,
    ''' so at most one action runs per click. Export, Set_Nazev and Set_Vyrobce first pass an
    ''' access-right check and silently do nothing when it fails.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Vyhledat" : Start()
        End Select

        Select Case e.Tool.Key
            Case "Add" : Prevodniky.Cross.GetNew.Add()
            Case "Edit" : Edit()
            Case "Delete" : Delete()
            Case "Export" : If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.Export) = True Then NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
        End Select
        Select Case e.Tool.Key
            Case "DeleteConnection" : DeleteConnection()
            Case "Set_Nazev" : If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.EditovatCisla) = True Then SetNazev()
            Case "Set_DruhyNazev"
                If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.EditovatCisla) = True Then
                End If
            Case "Set_Vyrobce" : If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.EditovatCisla) = True Then SetVyrobce()
        End Select

        Select Case e.Tool.Key
            Case "All_Expand" : Me.Grd.Rows.ExpandAll(True)
            Case "All_Colapse" : Me.Grd.Rows.CollapseAll(True)
        End Select
    End Sub


    ''' <summary>
    ''' Lets the user pick a name ID and writes it to every selected OEM record, issuing one UPDATE
    ''' per ID through the ADO connection. The grid is not rebound here, so the new name only shows
    ''' after the next search.
    ''' </summary>
    Private Sub SetNazev()
        Dim xxx As Integer = -1

        ' A result below 1, such as -1 or 0, is taken as no choice and leaves all records
        ' unchanged.
        xxx = Produkty.Nazev.GetList("")
        If xxx < 1 Then Exit Sub
        Dim R As New ADODB.Recordset
        For i As Integer = 0 To iSlectionOem.Count - 1
            R.Open("UPDATE CROSS_Oem SET ID_Nazev=" & xxx & " WHERE ID=" & iSlectionOem(i), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next
    End Sub

    ''' <summary>
    ''' Shows the manufacturer dialog and reads the chosen ID from its Tag. A result other than OK,
    ''' or a Tag whose value is not at least 1, leaves xxx at a value that ends the method before
    ''' any UPDATE. Otherwise each selected OEM ID gets one UPDATE of ID_Vyrobce.
    ''' </summary>
    Private Sub SetVyrobce()
        Dim xxx As Integer = -1
        Dim F As New Get_Vyrobce
        F.AX_Cross_Vyrobci1.Nacist("", -1)
        If F.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If Val(F.Tag) <> -1 Then xxx = Val(F.Tag)
        End If

        If xxx < 1 Then Exit Sub
        Dim R As New ADODB.Recordset
        For i As Integer = 0 To iSlectionOem.Count - 1
            R.Open("UPDATE CROSS_Oem SET ID_Vyrobce=" & xxx & " WHERE ID=" & iSlectionOem(i), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next

    End Sub

    ''' <summary>
    ''' Reads the three search tools from the first toolbar. Empty text is rejected only while the
    ''' text tool is visible, so filters 11 to 13, which hide it, can search with no text.
    ''' </summary>
    Private Sub Start()
        Dim xxx As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboFiltr")
        Dim yyy As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda")
        Dim xxx2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText")
        If xxx2.Text = "" AndAlso Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText").SharedProps.Visible = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán hledaný text.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        ' The combo Values are the enum integers stored by NacistFiltry and NacistMetody, and they
        ' are converted implicitly to the enum parameters.
        Me.Hledej(xxx2.Text, xxx.Value, yyy.Value)

    End Sub

    ''' <summary>
    ''' Character code 13 is Enter. Unlike Start, this path rejects empty text even when the text
    ''' tool is hidden.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolKeyPress(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolKeyPressEventArgs) Handles UltraToolbarsManager1.ToolKeyPress
        Select Case Asc(e.KeyChar)
            Case 13
                Dim xxx As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboFiltr")
                Dim yyy As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda")
                Dim xxx2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText")
                If xxx2.Text = "" Then
                    Ixleza.Controls.UI.MsgboxTranslated("Není zadán hledaný text.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                Me.Hledej(xxx2.Text, xxx.Value, yyy.Value)
        End Select

    End Sub
#End Region

#Region "Grd handle"
    ''' <summary>
    ''' LastElementEntered is the element under the pointer. The edit runs only when that element is
    ''' a row element or lies inside one, so double clicks on headers or empty grid area are
    ''' ignored. Edit then works from the current selection, not from the clicked element.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim obj As UltraGrid = sender
        Dim r As UIElement = obj.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf r Is RowUIElement Then
            row = r
        Else
            row = r.GetAncestor(GetType(RowUIElement))
            If row Is Nothing Then Exit Sub
        End If

        Me.Edit()


    End Sub

    ''' <summary>
    ''' SetTlacitka runs before PopulateIDs here, so it reads the lists as the previous PopulateIDs
    ''' pass left them, for example the one triggered by AfterSelectChange.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
        Rozklad()
        PopulateIDs()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
        Rozklad()
        PopulateIDs()
    End Sub

    ''' <summary>
    ''' Sets tool availability from the list sizes. For example, one selected OEM row enables
    ''' Delete, mn_tools and ImportInfo, while two or more OEM rows keep Delete and mn_tools enabled
    ''' but disable ImportInfo. Edit needs at least one product ID or OEM ID.
    ''' </summary>
    Private Sub SetTlacitka()

        Dim xxx As Integer = iSlectionConnection.Count
        If xxx = 0 Then
            Me.UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = False
        ElseIf xxx = 1 Then
            Me.UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = True
        ElseIf xxx > 1 Then
            Me.UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = True
        End If

        Dim xxx2 As Integer = iSlectionOem.Count
        If xxx2 = 0 Then
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("mn_tools").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("ImportInfo").SharedProps.Enabled = False

        ElseIf xxx2 = 1 Then
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("mn_tools").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("ImportInfo").SharedProps.Enabled = True

        ElseIf xxx2 > 1 Then
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("mn_tools").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("ImportInfo").SharedProps.Enabled = False
        End If

        If Me.iSelection.Count > 0 Or Me.iSlectionOem.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the cross record for the first selected row, but only when that row yields both an OEM
    ''' ID and a product ID. A missing column, a DBNull value or no selection all turn into -1
    ''' through the inner catches. Of the shown queries, only the child band of a product search
    ''' carries both ID_OemX and ID_ProduktX.
    ''' </summary>
    Private Sub Rozklad()
        Try
            Dim volbaOemCiipmho As Integer = -1
            Dim volbaProduktID As Integer = -1

            Try
                volbaOemCiipmho = Me.Grd.Selected.Rows(0).Cells("ID_OemX").Value
            Catch ex As Exception
                volbaOemCiipmho = -1
            End Try

            Try
                volbaProduktID = Me.Grd.Selected.Rows(0).Cells("ID_ProduktX").Value
            Catch ex As Exception
                volbaProduktID = -1
            End Try

            If volbaOemCiipmho <> -1 And volbaProduktID <> -1 Then
                Prevodniky.Cross.GetNew.Open(volbaOemCiipmho)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Three independent passes over the same selection fill the product, OEM and connection lists.
    ''' A failure in one pass clears only its own list. SelectIDs is raised after the product pass
    ''' whether or not that pass succeeded.
    ''' </summary>
    Private Sub PopulateIDs()
        Try
            Me.iSelection.Clear()
            For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                ' Appending "" turns a DBNull value into an empty string, which Val reads as 0, so
                ' such rows contribute a 0 instead of throwing.
                Me.iSelection.Add(Val(Me.Grd.Selected.Rows(i).Cells("ID_ProduktX").Value & ""))

            Next

            RaiseEvent SelectIDs(Me.iSelection)

        Catch ex As Exception
            Me.iSelection.Clear()
            RaiseEvent SelectIDs(Me.iSelection)
        End Try
        Try
            Me.iSlectionOem.Clear()
            For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                Me.iSlectionOem.Add(Val(Me.Grd.Selected.Rows(i).Cells("ID_OemX").Value & ""))
            Next
        Catch ex As Exception
            Me.iSlectionOem.Clear()

        End Try
        Try
            Me.iSlectionConnection.Clear()
            For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                Me.iSlectionConnection.Add(Val(Me.Grd.Selected.Rows(i).Cells("ID_Spojeni").Value & ""))
            Next
        Catch ex As Exception
            Me.iSlectionConnection.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Chooses the editor from which IDs the first selected row carries. An OEM ID opens the cross
    ''' record whether or not a product ID is also present. Only a product ID opens the product
    ''' group. With neither, nothing happens. For example, after an OEM search a first-band row
    ''' opens the cross record and a second-band row opens the product group.
    ''' </summary>
    Public Sub Edit()
        Dim volbaOemCiipmho As Integer = -1
        Dim volbaProduktID As Integer = -1

        Try
            volbaOemCiipmho = Me.Grd.Selected.Rows(0).Cells("ID_OemX").Value
        Catch ex As Exception
            volbaOemCiipmho = -1
        End Try

        Try
            volbaProduktID = Me.Grd.Selected.Rows(0).Cells("ID_ProduktX").Value
        Catch ex As Exception
            volbaProduktID = -1
        End Try

        If volbaOemCiipmho = -1 And volbaProduktID <> -1 Then
            Produkty.Skupina.GetNew.Open(volbaProduktID)
        End If
        If volbaOemCiipmho <> -1 And volbaProduktID = -1 Then
            Prevodniky.Cross.GetNew.Open(volbaOemCiipmho)
        End If
        If volbaOemCiipmho <> -1 And volbaProduktID <> -1 Then
                Prevodniky.Cross.GetNew.Open(volbaOemCiipmho)
        End If

    End Sub


    ''' <summary>
    ''' Requires the OdstranitCisla right and a Yes answer before anything is deleted. It then
    ''' deletes each ID in iSlectionOem one by one. The grid keeps showing the removed rows until
    ''' the next search rebinds it.
    ''' </summary>
    Public Sub Delete()
        If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.OdstranitCisla) = False Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstrnanit vybraná čísla? ", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        For i As Integer = 0 To Me.iSlectionOem.Count - 1
            Prevodniky.Cross.Delete(Me.iSlectionOem(i))
        Next
    End Sub

    ''' <summary>
    ''' Requires the OdstranitSpojeni right, then issues one DELETE per collected connection ID on
    ''' the ADO connection. The grid is not refreshed afterwards.
    ''' </summary>
    Private Sub DeleteConnection()
        If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.AccessRightManager.enmAccessRightType.OdstranitSpojeni) = False Then Exit Sub

        Dim R As New ADODB.Recordset
        For i As Integer = 0 To Me.iSlectionConnection.Count - 1
            R.Open("DELETE CROSS_Connection WHERE ID=" & Me.iSlectionConnection(i), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next

    End Sub
#End Region
#Region "Nastavení toolbar"
    ''' <summary>
    ''' Fills both combos on load so that Start and the key handler find a selected filter and
    ''' method.
    ''' </summary>
    Private Sub Synaptic_Cross_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NacistFiltry()
        NacistMetody()
    End Sub

    ''' <summary>
    ''' Stores each filter's enum value as item data with a Czech display text. Index 0 selects
    ''' HledatOemCislo as the default.
    ''' </summary>
    Private Sub NacistFiltry()
        Dim cboFiltry As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboFiltr")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatOemCislo, "Číslo výrobce")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatVlastniCislo, "Vlastní číslo")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatNazevOem, "Název čísla výrobce")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatNazevVlastni, "Název vlastního čísla")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatVyrobce, "Název výrobce")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatStejneOemJakoVlastni, "Vlastní číslo shodné s číslem výrobce")
        cboFiltry.ValueList.ValueListItems.Add(CrossFiltry.HledatZdvojeneOem, "Zdvojená OEM čísla")

        cboFiltry.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same pattern for the match methods. Index 0 selects Zacina as the default.
    ''' </summary>
    Private Sub NacistMetody()
        Dim cboMetody As Infragistics.Win.UltraWinToolbars.ComboBoxTool = Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Zacina, "začíná textem")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Obsahuje, "obsahuje text")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Konci, "končí textem")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.JeShodne, "je shodné s textem")

        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Nezacina, "nezačíná textem")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Neobsahuje, "neobsahuje text")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.Nekonci, "nekončí textem")
        cboMetody.ValueList.ValueListItems.Add(CrossMetodyHledani.NeniShodne, "není shodné s textem")

        cboMetody.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Fires for a value change on any tool, and each time re-reads CboFiltr regardless of which
    ''' tool changed. The visibility it sets is what Start checks before accepting empty text.
    ''' Exceptions, for example while the combo has no value, are swallowed and leave visibility as
    ''' it was.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        Try
            Select Case CInt(DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboFiltr"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Value)
                Case CrossFiltry.HledatNazevOem
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True
                Case CrossFiltry.HledatNazevVlastni
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True
                Case CrossFiltry.HledatOemCislo
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True
                Case CrossFiltry.HledatVlastniCislo
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True
                Case CrossFiltry.HledatVyrobce
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True

                Case CrossFiltry.HledatStejneOemJakoVlastni
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = False
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = False
                Case CrossFiltry.HledatOemsViceVlastnimi
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = False
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = False
                Case CrossFiltry.HledatZdvojeneOem
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = False
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = False
                Case Else
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboText"), Infragistics.Win.UltraWinToolbars.TextBoxTool).SharedProps.Visible = True
                    DirectCast(Me.UltraToolbarsManager1.Toolbars(0).Tools("CboMetoda"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SharedProps.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region "hledání"
    ''' <summary>
    ''' Reports progress as steps 1 to 3 of 3 and clears it with the parameterless call at the end.
    ''' Only HledatOemCislo and HledatVlastniCislo run a query and rebind the grid.
    ''' </summary>
    Public Function Hledej(ByVal Text As String, ByVal Filtr As CrossFiltry, ByVal Metoda As CrossMetodyHledani) As Integer
        Text = UtilsString.Normalize(Text)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(3, 1, "Příprava")
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(3, 2, "Hledání")


        Select Case Filtr

            Case CrossFiltry.HledatOemCislo : HledejOem(Text, Metoda)
            Case CrossFiltry.HledatVlastniCislo : HledejProdukt(Text, Metoda)
            Case CrossFiltry.HledatNazevOem
            Case CrossFiltry.HledatNazevVlastni
            Case CrossFiltry.HledatVyrobce
            Case CrossFiltry.HledatStejneOemJakoVlastni
            Case CrossFiltry.HledatZdvojeneOem
            Case CrossFiltry.HledatOemsViceVlastnimi
        End Select

        ' After binding, the first top-level row is selected and activated so that Rozklad, Edit
        ' and the ID lists have a row to work from. DoEvents lets pending grid messages be
        ' processed before the selection is set.
        Me.Grd.Rows.ExpandAll(False)
        If Me.Grd.Rows.Count > 0 Then
            Application.DoEvents()
            Me.Grd.Rows(0).Selected = True
            Me.Grd.Rows(0).Activate()
            Me.Grd.PerformAction(CType(31, Infragistics.Win.UltraWinGrid.UltraGridAction))
        End If

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(3, 3, "Rozklad")
        Rozklad()
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Function

    Private Sub HledejOem(ByVal Cislo As String, ByVal Metoda As CrossMetodyHledani)
        Dim Vzor As String = Cislo

        Select Case Metoda
            Case CrossMetodyHledani.JeShodne : Cislo = " Like @Vzor "
            Case CrossMetodyHledani.Zacina : Cislo = " Like @Vzor " : Vzor = Vzor & "%"
            Case CrossMetodyHledani.Obsahuje : Cislo = " Like @Vzor " : Vzor = "%" & Vzor & "%"
            Case CrossMetodyHledani.Konci : Cislo = " Like @Vzor " : Vzor = "%" & Vzor
            Case CrossMetodyHledani.NeniShodne : Cislo = " Not Like @Vzor "
            Case CrossMetodyHledani.Nezacina : Cislo = " Not Like @Vzor " : Vzor = Vzor & "%"
            Case CrossMetodyHledani.Neobsahuje : Cislo = " Not Like @Vzor " : Vzor = "%" & Vzor & "%"
            Case CrossMetodyHledani.Nekonci : Cislo = " Not Like @Vzor " : Vzor = "%" & Vzor
        End Select

        ' First band: one row per matching OEM record. The left joins keep OEMs that have no
        ' manufacturer or name. Column order matters, because InitLayout_HledejOem hides ID,
        ' ID_OemX, OEM_Cislo_EX1 and TypVyrobce by position, leaving OEM_Cislo, Nazev and Vyrobce
        ' visible.
        Dim sSQL1 As String = _
                        "SELECT     dbo.CROSS_Oem.ID," & _
                        "           dbo.CROSS_Oem.ID as ID_OemX ," & _
                        "            dbo.CROSS_Oem.OEM_Cislo_EX1, " & _
                        "            dbo.CROSS_Vyrobci.ID_Typ AS TypVyrobce," & _
                        "           dbo.CROSS_Oem.OEM_Cislo, " & _
                        "            dbo.SKLAD_CIS_Nazvy.Nazev, " & _
                        "            dbo.CROSS_Vyrobci.Nazev AS Vyrobce " & _
                        " FROM      dbo.CROSS_Oem LEFT OUTER JOIN" & _
                        "           dbo.CROSS_Vyrobci ON " & _
                        "            dbo.CROSS_Oem.ID_Vyrobce = dbo.CROSS_Vyrobci.ID " & _
                        "            LEFT OUTER JOIN" & _
                        "           dbo.SKLAD_CIS_Nazvy ON " & _
                        "            dbo.CROSS_Oem.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID " & _
                        " WHERE     dbo.CROSS_Oem.OEM_Cislo_EX1  " & Cislo

        ' Second band: one row per connection from a matching OEM to a product. The inner joins
        ' mean an OEM without links shows no children. Hiding the first six columns by position
        ' leaves Kod_Zbozi and Nazev visible.
        Dim sSQL2 As String = _
            "SELECT     dbo.CROSS_Oem.ID AS ID_Oem, " & _
            "            dbo.SKLAD_Produkty.ID AS ID_Produkt, " & _
            "            dbo.SKLAD_Produkty.ID AS ID_ProduktX, " & _
            "            dbo.CROSS_Oem.OEM_Cislo, " & _
            "            dbo.CROSS_Oem.OEM_Cislo_EX1, " & _
            "            dbo.CROSS_Connection.ID AS ID_Spojeni, " & _
            "            dbo.SKLAD_Produkty.Kod_Zbozi, " & _
            "            dbo.SKLAD_CIS_Nazvy.Nazev" & _
            "            FROM       dbo.CROSS_Oem INNER JOIN " & _
            "            dbo.CROSS_Connection ON " & _
            "            dbo.CROSS_Oem.ID = dbo.CROSS_Connection.ID_OEM " & _
            "            INNER JOIN" & _
            "            dbo.SKLAD_Produkty ON " & _
            "            dbo.CROSS_Connection.ID_Produkt = dbo.SKLAD_Produkty.ID " & _
            "            LEFT OUTER JOIN" & _
            "            dbo.SKLAD_CIS_Nazvy ON " & _
            "            dbo.SKLAD_Produkty.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID" & _
            " WHERE      dbo.CROSS_Oem.OEM_Cislo_EX1 " & Cislo

        ' Third band: for each connection in the second band, the other OEMs linked to the same
        ' product. This comes from self-joining CROSS_Connection on ID_Produkt and excluding the
        ' searched OEM itself through the <> condition. Rows are keyed back by the first
        ' connection's ID_Spojeni, and hiding six columns leaves OEM_Cislo, Vyrobce and Nazev
        ' visible.
        Dim sSQL3 As String = _
      "SELECT     dbo.CROSS_Oem.ID AS ID_Oem, " & _
        "            CROSS_Oem_1.ID AS ID_OemX , " & _
"            dbo.CROSS_Connection.ID AS ID_Spojeni, " & _
 "           CROSS_Connection_1.ID AS ID_Spojeni_2, " & _
        "          CROSS_Oem_1.ID AS ID_Oem_2, " & _
        "              dbo.CROSS_Vyrobci.ID_Typ AS TypVyrobce," & _
        "            CROSS_Oem_1.OEM_Cislo, " & _
        "            dbo.CROSS_Vyrobci.Nazev AS Vyrobce, " & _
        "            dbo.SKLAD_CIS_Nazvy.Nazev " & _
        " FROM       dbo.CROSS_Oem INNER JOIN" & _
        "            dbo.CROSS_Connection ON " & _
        "            dbo.CROSS_Oem.ID = dbo.CROSS_Connection.ID_OEM " & _
        "            INNER JOIN" & _
        "            dbo.CROSS_Connection CROSS_Connection_1 ON" & _
        "            dbo.CROSS_Connection.ID_Produkt = CROSS_Connection_1.ID_Produkt" & _
        "            INNER JOIN" & _
        "            dbo.CROSS_Oem CROSS_Oem_1 ON" & _
        "            CROSS_Connection_1.ID_OEM = CROSS_Oem_1.ID " & _
        "            AND dbo.CROSS_Oem.ID <> CROSS_Oem_1.ID" & _
        "           LEFT OUTER JOIN" & _
        "           dbo.SKLAD_CIS_Nazvy ON " & _
        "            CROSS_Oem_1.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID" & _
        "            LEFT OUTER JOIN" & _
        "            dbo.CROSS_Vyrobci ON " & _
        "            CROSS_Oem_1.ID_Vyrobce = dbo.CROSS_Vyrobci.ID" & _
        " WHERE      dbo.CROSS_Oem.OEM_Cislo_EX1 " & Cislo

        Dim Konverze As New DataSet


        ' Each adapter needs its own @Vzor parameter because the three queries run as separate
        ' commands.
        Dim adp1 As New System.Data.SqlClient.SqlDataAdapter(sSQL1, Core.NETCore.Database.Connection)
        Dim adp2 As New System.Data.SqlClient.SqlDataAdapter(sSQL2, Core.NETCore.Database.Connection)
        adp1.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
        adp2.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
        adp1.Fill(Konverze, "Tbl1")

        adp2.Fill(Konverze, "Tbl2")
        ' The relation can only be added after both tables are filled. With default constraints it
        ' needs Tbl1.ID to be unique and every Tbl2.ID_Oem to exist in Tbl1, which the shared
        ' WHERE condition is meant to provide. Level2 places the same requirements on
        ' Tbl2.ID_Spojeni and Tbl3.ID_Spojeni.
        Konverze.Relations.Add("Level1", Konverze.Tables("Tbl1").Columns("ID"), Konverze.Tables("Tbl2").Columns("ID_Oem"))


        Dim adp3 As New System.Data.SqlClient.SqlDataAdapter(sSQL3, Core.NETCore.Database.Connection)
        adp3.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
        adp3.Fill(Konverze, "Tbl3")
        Konverze.Relations.Add("Level2", Konverze.Tables("Tbl2").Columns("ID_Spojeni"), Konverze.Tables("Tbl3").Columns("ID_Spojeni"))

        ' Binding to Tbl1 makes the grid build band 0 from Tbl1, band 1 through Level1 and band 2
        ' through Level2. The band indexes used in InitLayout_HledejOem depend on that order.
        Me.Grd.SetDataBinding(Konverze, "Tbl1")
        Core.NETCore.Database.Close(adp1) : Core.NETCore.Database.Close(adp2) : Core.NETCore.Database.Close(adp3)

        InitLayout_HledejOem()
    End Sub

    ''' <summary>
    ''' Same operator and pattern mapping as HledejOem, applied to the product code Kod_Zbozi. It
    ''' yields two bands: matching products, and the OEM records linked to each product.
    ''' </summary>
    Private Sub HledejProdukt(ByVal Cislo As String, ByVal Metoda As CrossMetodyHledani)
        Dim Vzor As String = Cislo

        Select Case Metoda
            Case CrossMetodyHledani.JeShodne : Cislo = " Like @Vzor "
            Case CrossMetodyHledani.Zacina : Cislo = " Like @Vzor " : Vzor = Vzor & "%"
            Case CrossMetodyHledani.Obsahuje : Cislo = " Like @Vzor " : Vzor = "%" & Vzor & "%"
            Case CrossMetodyHledani.Konci : Cislo = " Like @Vzor " : Vzor = "%" & Vzor
            Case CrossMetodyHledani.NeniShodne : Cislo = " Not Like @Vzor "
            Case CrossMetodyHledani.Nezacina : Cislo = " Not Like @Vzor " : Vzor = Vzor & "%"
            Case CrossMetodyHledani.Neobsahuje : Cislo = " Not Like @Vzor " : Vzor = "%" & Vzor & "%"
            Case CrossMetodyHledani.Nekonci : Cislo = " Not Like @Vzor " : Vzor = "%" & Vzor
        End Select


        ' Parent band: hiding ID_Produkt and ID_ProduktX leaves Kod_Zbozi and Nazev visible.
        Dim sSQL1 As String = _
            "SELECT     dbo.SKLAD_Produkty.ID AS ID_Produkt, " & _
            "            dbo.SKLAD_Produkty.ID AS ID_ProduktX, " & _
            "            dbo.SKLAD_Produkty.Kod_Zbozi, " & _
            "            dbo.SKLAD_CIS_Nazvy.Nazev" & _
            " FROM       dbo.SKLAD_Produkty " & _
            "           LEFT OUTER JOIN" & _
            "            dbo.SKLAD_CIS_Nazvy ON " & _
            "            dbo.SKLAD_Produkty.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID" & _
            " WHERE      dbo.SKLAD_Produkty.Kod_Zbozi " & Cislo

        ' Child band: one row per link from a matching product to an OEM, with the OEM's name and
        ' manufacturer. Hiding ID, ID_OemX, ID_ProduktX and Expr2 leaves OEM_Cislo, Nazev and
        ' Vyrobce visible. The connection ID is aliased Expr2, so PopulateIDs finds no ID_Spojeni
        ' in these rows.
        Dim sSQL2 As String = _
            "SELECT     dbo.SKLAD_Produkty.ID, " & _
            "            dbo.CROSS_Oem.ID AS ID_OemX, " & _
            "            dbo.SKLAD_Produkty.ID as ID_ProduktX , " & _
            "            dbo.CROSS_Connection.ID AS Expr2, " & _
            "            dbo.CROSS_Oem.OEM_Cislo, " & _
            "            dbo.SKLAD_CIS_Nazvy.Nazev, " & _
            "            dbo.CROSS_Vyrobci.Nazev AS Vyrobce " & _
            "FROM       dbo.CROSS_Connection INNER JOIN " & _
            "           dbo.SKLAD_Produkty ON " & _
            "            dbo.CROSS_Connection.ID_Produkt = dbo.SKLAD_Produkty.ID INNER JOIN " & _
            "           dbo.CROSS_Oem ON dbo.CROSS_Connection.ID_OEM = dbo.CROSS_Oem.ID LEFT OUTER JOIN " & _
            "           dbo.SKLAD_CIS_Nazvy ON dbo.CROSS_Oem.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID LEFT OUTER JOIN " & _
            "           dbo.CROSS_Vyrobci ON dbo.CROSS_Oem.ID_Vyrobce = dbo.CROSS_Vyrobci.ID" & _
            " WHERE      dbo.SKLAD_Produkty.Kod_Zbozi " & Cislo

        Dim Konverze As New DataSet
        Dim adp11 As New System.Data.SqlClient.SqlDataAdapter(sSQL1, Core.NETCore.Database.Connection)
        Dim adp21 As New System.Data.SqlClient.SqlDataAdapter(sSQL2, Core.NETCore.Database.Connection)
        adp11.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
        adp21.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
        adp11.Fill(Konverze, "Tbl1")
        adp21.Fill(Konverze, "Tbl2")
        ' Links each product row to its OEM rows by product ID. The default constraint requires
        ' ID_Produkt to be unique in Tbl1.
        Konverze.Relations.Add("Level2", Konverze.Tables("Tbl1").Columns("ID_Produkt"), Konverze.Tables("Tbl2").Columns("ID"))

        Me.Grd.SetDataBinding(Konverze, "Tbl1")
        Core.NETCore.Database.Close(adp11) : Core.NETCore.Database.Close(adp21)
        InitLayout_HledejProdukt()
    End Sub

    ''' <summary>
    ''' Hides columns by position, so it must match the SELECT order in HledejOem's three queries
    ''' and run only after that binding, when bands 0 to 2 exist.
    ''' </summary>
    Public Sub InitLayout_HledejOem()
        With Me.Grd.DisplayLayout
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Hidden = True

            .Bands(0).Columns(2).Hidden = True
            .Bands(0).Columns(3).Hidden = True
            .Bands(1).Columns(0).Hidden = True
            .Bands(1).Columns(1).Hidden = True
            .Bands(1).Columns(2).Hidden = True
            .Bands(1).Columns(3).Hidden = True
            .Bands(1).Columns(4).Hidden = True
            .Bands(1).Columns(5).Hidden = True

            .Bands(2).Columns(0).Hidden = True
            .Bands(2).Columns(1).Hidden = True
            .Bands(2).Columns(2).Hidden = True
            .Bands(2).Columns(3).Hidden = True
            .Bands(2).Columns(4).Hidden = True
            .Bands(2).Columns(5).Hidden = True

        End With

    End Sub

    ''' <summary>
    ''' Positional hiding matched to HledejProdukt's two queries. It expects bands 0 and 1 to exist.
    ''' </summary>
    Public Sub InitLayout_HledejProdukt()
        With Me.Grd.DisplayLayout
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Hidden = True

            .Bands(1).Columns(0).Hidden = True
            .Bands(1).Columns(1).Hidden = True
            .Bands(1).Columns(2).Hidden = True
            .Bands(1).Columns(3).Hidden = True
        End With

    End Sub

    Public Sub InitLayout_HledejZdvojeneOem()
        With Me.Grd.DisplayLayout
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Hidden = True
            .Bands(0).Columns(2).Hidden = True
            .Bands(0).Columns(3).Hidden = True

            Try
                .Bands(1).Columns(0).Hidden = True
                .Bands(1).Columns(1).Hidden = True
                .Bands(1).Columns(2).Hidden = True
                .Bands(1).Columns(3).Hidden = True
                .Bands(1).Columns(4).Hidden = True
                .Bands(1).Columns(5).Hidden = True
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Applies to every binding. The horizontal view style lays child bands out beside their
    ''' parents, and row selectors are turned off.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.ViewStyleBand = ViewStyleBand.Horizontal
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Bands without Vyrobce or TypVyrobce skip that column's check, so their rows still get the
    ''' Nazev placeholder, and rows without TypVyrobce are black. The placeholder is written into
    ''' the cell value, so export and any code reading Nazev or Vyrobce see it instead of an empty
    ''' value.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        ' Every query shown has a Nazev column, so only Vyrobce and TypVyrobce need the Exists
        ' guard. Any exception ends styling for that row only.
        Try
            If e.Row.Band.Columns.Exists("Vyrobce") AndAlso Trim(e.Row.Cells("Vyrobce").Value & "") = "" Then
                e.Row.Cells("Vyrobce").Value = "<---<není>--->"
                e.Row.Cells("Vyrobce").Appearance.ForeColor = Color.Gray
                e.Row.Cells("Vyrobce").Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            If Trim(e.Row.Cells("Nazev").Value & "") = "" Then
                e.Row.Cells("Nazev").Value = "<---<není>--->"
                e.Row.Cells("Nazev").Appearance.ForeColor = Color.Gray
                e.Row.Cells("Nazev").Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If


            ' TypVyrobce exists only in the first and third bands of an OEM search. For example, a
            ' value of "2" colours the row green, while DBNull becomes Val("") = 0 and falls to
            ' black.
            Select Case If(e.Row.Band.Columns.Exists("TypVyrobce"), Val(e.Row.Cells("TypVyrobce").Value & ""), 0)
                Case 1 : e.Row.Appearance.ForeColor = Color.RoyalBlue
                Case 2 : e.Row.Appearance.ForeColor = Color.Green
                Case Else : e.Row.Appearance.ForeColor = Color.Black
            End Select

        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Replaces iSelection with the list instance from Synaptic_Cross_Rozklad_Vlastni1. From then
    ''' on, PopulateIDs clears and refills that shared instance, and SelectedProductIDs returns it.
    ''' </summary>
    Private Sub Synaptic_Cross_Rozklad_Vlastni1_SelectIDs(ByVal IDs As List(Of Integer)) Handles Synaptic_Cross_Rozklad_Vlastni1.SelectIDs
        iSelection = IDs
        RaiseEvent SelectIDs(iSelection)
    End Sub

    ''' <summary>
    ''' Refreshes only the ID lists. Tool availability catches up on the next KeyUp or MouseUp, when
    ''' SetTlacitka runs.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        PopulateIDs()
    End Sub

#End Region
End Class
