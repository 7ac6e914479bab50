' Shows an employee's allowances (příplatky) in a grid and lets the user add, edit and cancel them
' through toolbar buttons and a double-click. Init stores the IDs and rights and then calls
' Nacist. Nacist reloads the rows for _ID and rebinds the grid. Binding fires the layout and row
' events, which apply the Hide_* and ColHeaders settings and draw lock icons. Set_Tlacitka then
' enables the buttons from the selection and rights. Every change made through the edit form or a
' cancel ends with another Nacist, so the grid always shows the database's current state.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Reflection
Namespace Zamestnanci
Public Class AX_Priplatky

#Region "Inicializace"

    ''' <summary>
    ''' Employee key used by Nacist to filter rows on ID_Zamestnanec and passed to the create and
    ''' edit calls; it stays -1 until Init runs.
    ''' </summary>
    Private _ID As Integer = -1
    Private _IDPP As Integer
    Private _RdOnly As Boolean
    Private _IsAdmin As Boolean

    ''' <summary>
    ''' Set the Hide_* and ColHeaders properties before calling this, because Nacist binds the grid
    ''' here and the layout reads those flags only when InitializeLayout fires. Read-only rights
    ''' block adding only for non-admins, so an admin keeps fncAdd even when RdOnly is True.
    ''' </summary>
    Public Sub Init(ByVal IDUser As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Boolean,
                    Optional ByVal RdOnly As Boolean = False)
        _ID = IDUser
        _IDPP = IDPP 'id pracovniho pomeru
        _IsAdmin = IsAdmin
        _RdOnly = RdOnly
        If RdOnly And Not IsAdmin Then
            Me.UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = True
        End If
        Nacist()

    End Sub
    ''' <summary>
    ''' Runs when the grid is bound in Nacist. The column keys must match the aliases in Nacist's
    ''' SELECT, or the indexer throws and the error is only shown in a message box.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout
                .Override.CellClickAction = CellClickAction.RowSelect
                .Override.DefaultRowHeight = 4
                .Override.RowSizing = RowSizing.Free
                .Grid.Height = 0

                .Override.CellSpacing = 0
                .Override.CellPadding = 0

                .Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
                .Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

                .Bands(0).ColHeadersVisible = True

                ' Column 0 is the record ID, the first column of the query. It stays in the data
                ' so fncEdit and fncDelete can read it.
                .Bands(0).Columns(0).Hidden = True
                ' Zamknuto and Aktivni are raw flags. The user sees them through the lock icon in
                ' LockedImage and the Ano/Ne text in cAktivni, while Set_Tlacitka and
                ' InitializeRow still read the hidden values.
                .Bands(0).Columns("Zamknuto").Hidden = True
                .Bands(0).Columns("Aktivni").Hidden = True

                .Bands(0).Columns("LockedImage").Hidden = iHide_Zpracovano
                .Bands(0).Columns("Val_1").Hidden = iHide_Druh
                .Bands(0).Columns("tPriplatek").Hidden = iHide_Styl
                .Bands(0).Columns("Popis").Hidden = iHide_Popis
                .Bands(0).Columns("Castka").Hidden = iHide_Castka
                .Bands(0).Columns("DatumZavedeni").Hidden = iHide_Datum
                .Bands(0).Columns("cAktivni").Hidden = iHide_Aktivni
                .Bands(0).Columns("tJmeno1").Hidden = iHide_Zavedl
                .Bands(0).Columns("tJmeno2").Hidden = iHide_Zrusil

                .Bands(0).Columns("LockedImage").Header.Caption = "Zpracováno"
                .Bands(0).Columns("Val_1").Header.Caption = "Druh"
                .Bands(0).Columns("tPriplatek").Header.Caption = "Pevný/vázaný příplatek"
                .Bands(0).Columns("Popis").Header.Caption = "Popis"
                .Bands(0).Columns("Castka").Header.Caption = "Částka"
                .Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum vzniku"
                .Bands(0).Columns("cAktivni").Header.Caption = "Aktivní"
                .Bands(0).Columns("tJmeno1").Header.Caption = "Zavedl"
                .Bands(0).Columns("tJmeno2").Header.Caption = "Zrušil"

                .Bands(0).Columns("LockedImage").Width = 50
                .Bands(0).Columns("Val_1").Width = 80
                .Bands(0).Columns("tPriplatek").Width = 110
                .Bands(0).Columns("Popis").Width = 80
                .Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Right
                ' Shows at least one integer digit and always two decimals; for example 1500
                ' appears as 1500.00 and 0.5 as 0.50.
                .Bands(0).Columns("Castka").Format = "###0.00"
                .Bands(0).Columns("DatumZavedeni").Width = 70
                .Bands(0).Columns("cAktivni").Width = 50
                .Bands(0).Columns("tJmeno1").Width = 70
                .Bands(0).Columns("tJmeno2").Width = 70

                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

                e.Layout.Bands(0).ColHeaderLines = 1


                Grd.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
                Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

                ' Applied last, so it overrides the ColHeadersVisible = True set above; ColHeaders
                ' defaults to True.
                e.Layout.Bands(0).ColHeadersVisible = iColHeaders

            End With
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End Try

    End Sub
    Dim iHide_Jmeno As Boolean = False
    Public Property Hide_Jmeno() As Boolean
        Get
            Return iHide_Jmeno
        End Get

        Set(ByVal value As Boolean)
            iHide_Jmeno = value
        End Set
    End Property

    Dim iHide_Zpracovano As Boolean = False
    Public Property Hide_Zpracovano() As Boolean
        Get
            Return iHide_Zpracovano
        End Get

        Set(ByVal value As Boolean)
            iHide_Zpracovano = value
        End Set
    End Property

    Dim iHide_Datum As Boolean = False
    Public Property Hide_Datum() As Boolean
        Get
            Return iHide_Datum
        End Get

        Set(ByVal value As Boolean)
            iHide_Datum = value
        End Set
    End Property

    Dim iHide_Styl As Boolean = False
    Public Property Hide_Styl() As Boolean
        Get
            Return iHide_Styl
        End Get

        Set(ByVal value As Boolean)
            iHide_Styl = value
        End Set
    End Property

    Dim iHide_Druh As Boolean = False
    Public Property Hide_Druh() As Boolean
        Get
            Return iHide_Druh
        End Get

        Set(ByVal value As Boolean)
            iHide_Druh = value
        End Set
    End Property

    Dim iHide_Popis As Boolean = False
    Public Property Hide_Popis() As Boolean
        Get
            Return iHide_Popis
        End Get

        Set(ByVal value As Boolean)
            iHide_Popis = value
        End Set
    End Property

    Dim iHide_Castka As Boolean = False
    Public Property Hide_Castka() As Boolean
        Get
            Return iHide_Castka
        End Get

        Set(ByVal value As Boolean)
            iHide_Castka = value
        End Set
    End Property

    Dim iHide_Aktivni As Boolean = False
    Public Property Hide_Aktivni() As Boolean
        Get
            Return iHide_Aktivni
        End Get

        Set(ByVal value As Boolean)
            iHide_Aktivni = value
        End Set
    End Property

    Private iHide_Zavedl As Boolean = False
    Public Property Hide_Zavedl() As Boolean
        Get
            Return iHide_Zavedl
        End Get

        Set(ByVal value As Boolean)
            iHide_Zavedl = value
        End Set
    End Property

    Dim iHide_Zrusil As Boolean = False
    Public Property Hide_Zrusil() As Boolean
        Get
            Return iHide_Zrusil
        End Get

        Set(ByVal value As Boolean)
            iHide_Zrusil = value
        End Set
    End Property

    Private iColHeaders As Boolean = True
    Public Property ColHeaders() As Boolean
        Get
            Return iColHeaders
        End Get

        Set(ByVal value As Boolean)
            iColHeaders = value
        End Set
    End Property

    ''' <summary>
    ''' LockedImage holds an empty string from the query, so the cell shows only the lock image, and
    ''' only on rows whose Zamknuto is 1. Other rows get no image.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If e.Row.Cells("Zamknuto").Value = 1 Then
            e.Row.Cells("LockedImage").Appearance.Image = ImgZamek.Image
            e.Row.Cells("LockedImage").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Row.Cells("LockedImage").Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Reloads all rows of the current employee and rebinds the grid. Callers use it after every
    ''' change and then reselect the affected row themselves, because rebinding replaces the rows.
    ''' </summary>
    Public Sub Nacist()
        Dim Da As SqlDataAdapter
        Dim Ds As DataSet

        Try

            ' LEFT JOINs keep an allowance even when it has no kind or no entering or cancelling
            ' user. In that case ISNULL turns each missing name into an empty string, so tJmeno1
            ' or tJmeno2 becomes a single space. Styl 0 is labelled as a fixed allowance and any
            ' other value as a linked one. Newest rows come first.
            Da = New SqlDataAdapter("SELECT dbo.PERSONALISTIKA_Priplatky.ID, '' as LockedImage, dbo.PERSONALISTIKA_Priplatky.Aktivni, CASE WHEN dbo.PERSONALISTIKA_Priplatky.Aktivni = 1 THEN 'Ano' ELSE 'Ne' END AS cAktivni, dbo.PERSONALISTIKA_Priplatky.Zamknuto, dbo.a_Ciselnik.Val_1, " &
                                    "case when dbo.PERSONALISTIKA_Priplatky.Styl = 0 then 'Pevný příplatek' else 'Vázaný příplatek' end as tPriplatek, " &
                                    "dbo.PERSONALISTIKA_Priplatky.Popis, dbo.PERSONALISTIKA_Priplatky.Castka, dbo.PERSONALISTIKA_Priplatky.DatumZavedeni, " &
                                    "ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS tJmeno1, " &
                                    "ISNULL(UZIVATELE_1.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_1.Jmeno, '') AS tJmeno2 " &
                                    "FROM dbo.PERSONALISTIKA_Priplatky LEFT OUTER JOIN " &
                                    "dbo.a_Ciselnik ON dbo.PERSONALISTIKA_Priplatky.ID_Druh = dbo.a_Ciselnik.ID LEFT OUTER JOIN " &
                                    "dbo.UZIVATELE ON dbo.PERSONALISTIKA_Priplatky.Zavedl = dbo.UZIVATELE.ID LEFT OUTER JOIN " &
                                    "dbo.UZIVATELE UZIVATELE_1 ON dbo.PERSONALISTIKA_Priplatky.Zrusil = UZIVATELE_1.ID WHERE (ID_Zamestnanec = @ID_Zamestnanec) " &
                                    "ORDER BY DatumZavedeni DESC", Database.Connection)
            Da.SelectCommand.Parameters.AddWithValue("@ID_Zamestnanec", _ID)

            Ds = New DataSet
            Da.Fill(Ds, "tbl")
            ' Makes the date column read-only in the bound table, so it cannot be edited in the
            ' grid.
            Ds.Tables(0).Columns("DatumZavedeni").ReadOnly = True

            With (Grd)
                ' BeginUpdate/EndUpdate suppress repainting while the new data source is bound.
                .BeginUpdate()
                .SetDataBinding(Ds, "tbl")
                .EndUpdate()
            End With
            ' Called after rebinding because the selection may have changed, and the buttons must
            ' match it.
            Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Enables Edit and Delete from the current selection. No selection disables both, and a
    ''' multi-row selection also disables both. Edit is enabled for any single row, because fncEdit
    ''' itself falls back to view-only mode.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                ' And binds tighter than Or, so Delete is off when the row is locked, already
                ' inactive, or the user is read-only and not an admin.
                If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or Grd.Selected.Rows(0).Cells("Aktivni").Value = 0 _
                    Or _RdOnly And Not _IsAdmin Then
                    Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
                End If

            Case Else
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                If _RdOnly Then
                    Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Acts only when the double-click lands on a row or inside one; clicks on headers or empty
    ''' grid space find no RowUIElement ancestor and return.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)
        Dim uiElement As UIElement
        uiElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement

        If TypeOf uiElement Is RowUIElement Then
            rowElement = DirectCast(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowElement = DirectCast( _
                uiElement.GetAncestor( _
                    GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), _
                Infragistics.Win.UltraWinGrid.RowUIElement)

            If rowElement Is Nothing Then
                Return
            End If
        End If

        ' Any exception from the edit dialog is shown to the user here.
        Try
            If Me.Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the record before the dialog opens, so the form works with an existing ID. On Cancel
    ''' that record is deleted again, which leaves no empty allowance behind.
    ''' </summary>
    Public Sub fncAdd()

        If Not _RdOnly Or (_RdOnly And _IsAdmin) Then

            Dim DCPID As Integer = cls_Priplatky.CreateNewPriplatek(_ID, _IDPP)

            Dim frm As frm_Priplatky_Edit = New frm_Priplatky_Edit(enumFormCreateStyle.NewRecord, _ID, DCPID, _IDPP, _IsAdmin)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
                'Vemu posledni nove vlozene id
                Dim x As Long = 0

                ' Finds the new ID among the reloaded rows and activates and selects it. That
                ' selection fires AfterSelectChange, which updates the buttons for it.
                For x = 0 To (Me.Grd.Rows.Count - 1)
                    If Grd.Rows(x).Cells("ID").Text = DCPID Then
                        Grd.Rows(x).Activated = True
                        Grd.Rows(x).Selected = True
                        Exit For
                    End If
                Next

            Else
                Database.DeleteRecord("PERSONALISTIKA_Priplatky", DCPID, False, "")

            End If


            frm.Dispose()
            frm = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Opens the form read-only (ShowRecord) for locked rows or for read-only non-admins, and
    ''' editable (OpenRecord) otherwise. After OK it reloads and reselects the same ID, the same way
    ''' fncAdd does.
    ''' </summary>
    Public Sub fncEdit()
        Dim DcpID As Integer


        If Grd.Selected.Rows.Count = 1 Then
            DcpID = Grd.Selected.Rows(0).Cells("ID").Value
            Dim frm As frm_Priplatky_Edit
            If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or (_RdOnly And Not _IsAdmin) Then
                frm = New frm_Priplatky_Edit(enumFormCreateStyle.ShowRecord, _ID, DcpID, _IDPP, _IsAdmin)
            Else
                frm = New frm_Priplatky_Edit(enumFormCreateStyle.OpenRecord, _ID, DcpID, _IDPP, _IsAdmin)
            End If


            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
                Dim x As Long = 0

                For x = 0 To (Me.Grd.Rows.Count - 1)
                    If Grd.Rows(x).Cells("ID").Text = DcpID Then
                        Grd.Rows(x).Activated = True
                        Grd.Rows(x).Selected = True
                        Exit For
                    End If
                Next
            End If
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' i is never assigned, so it stays 0 and only the first selected row is processed. The row is
    ''' not removed: its ID goes to Update_Zrusil and to Update_Aktivni with False, and the reload
    ''' then shows it with cAktivni "Ne" and a name in tJmeno2.
    ''' </summary>
    Public Sub fncDelete()
        Dim i As Integer
        If Me.Grd.Selected.Rows.Count > 0 Then
            cls_Priplatky.Update_Zrusil(Me.Grd.Selected.Rows(i).Cells("ID").Value)

            cls_Priplatky.Update_Aktivni(Me.Grd.Selected.Rows(i).Cells("ID").Value, False)

            Nacist()
        End If

    End Sub

    ''' <summary>
    ''' Toolbar tool keys are routed to the method of the same name. fncAdd and fncDelete are
    ''' public, so callers can run these actions directly without the toolbar's enabled state.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()
        End Select
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub
End Class
End Namespace
