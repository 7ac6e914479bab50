' A user control that lists records of the PERSONALISTIKA_OdmenyPokuty table in the Grd grid. It
' shows either one employee's records under one work relationship, or the records of all employees
' whose work relationship is active, narrowed to one month. Callers set state through Init or the
' five-argument Nacist; both end in the parameterless Nacist, which builds the SQL, fills a
' DataSet, rebinds the grid and then refreshes the toolbar through Set_Tlacitka. The Hide_ flags
' and ColHeaders are read only in the InitializeLayout handler, so they take effect at the next
' binding. Toolbar clicks and row double-clicks go to fncAdd, fncEdit and fncDelete, which open
' frm_Odmeny_Edit or call cls_Odmeny and then reload the grid.
Imports Core.NETCore
Imports Core.DateTime
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls.UI

Namespace Zamestnanci
Public Class AX_Odmeny
#Region "LOKALNI PROMENNE"
    ''' <summary>
    ''' -1 means no employee; Nacist then switches to the query over all employees with an active
    ''' work relationship.
    ''' </summary>
    Dim _ID As Integer = -1
    Dim _IDPP As Integer = -1
    ''' <summary>
    ''' Together with _IsAdmin this gates editing: restrictions apply only when _RDonly is True and
    ''' _IsAdmin is False, a test repeated in Init, Nacist, Set_Tlacitka, fncAdd and fncEdit.
    ''' </summary>
    Dim _RDonly As Boolean
    Dim _IsAdmin As Boolean
    Private _ShowStyle As enumShowStyle
    Public Enum enumShowStyle
        Neaktivni = 0
        Aktivni = 1
        AktivniNeaktivni = 2
    End Enum

#End Region

#Region "DO ZAMESTNAECKE KARTY"
    ''' <summary>
    ''' Rok_ and Mesic_ pick the month shown. If Mesic_ stays -1, Nacist takes the payout branch and
    ''' compares Vyplata_Mesic and Vyplata_Rok with -1.
    ''' </summary>
    Public Rok_ As Integer = -1
    Public Mesic_ As Integer = -1
    ''' <summary>
    ''' When True, Nacist filters on Vyplata_Mesic and Vyplata_Rok instead of the DatumZavedeni
    ''' range of the month.
    ''' </summary>
    Dim MesicVyplaty As Boolean = False


    ''' <summary>
    ''' Leaves Rok_, Mesic_ and MesicVyplaty as they are; the Add tool is disabled only for a
    ''' read-only, non-admin caller, and fncAdd repeats the same check.
    ''' </summary>
    Public Sub Init(ByVal IDUser As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Boolean, Optional ByVal RdOnly As Boolean = False)
        _ID = IDUser
        _IDPP = IDPP
        _IsAdmin = IsAdmin
        _RDonly = RdOnly

        If RdOnly And Not IsAdmin Then
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = True
        End If

        Nacist()
    End Sub

    ''' <summary>
    ''' This overload forces admin rights and clears read-only, so the lock panel never appears and
    ''' the buttons depend only on the selected row.
    ''' </summary>
    Public Sub Nacist(ByVal IDZamestnanec As Integer, ByVal IDPracPomer As Integer, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal MesicVyplaty As Boolean)
        _ID = IDZamestnanec
        _IDPP = IDPracPomer

        _IsAdmin = True
        _RDonly = False
        Rok_ = Rok
        Mesic_ = Mesic
        Me.MesicVyplaty = MesicVyplaty
        Nacist()
    End Sub

    Public Sub Nacist()

        ' The lock applies only to a read-only non-admin viewing the server's current year and
        ' month. Before day 15 the panel fills the control and the method exits without querying,
        ' so the grid keeps whatever it showed before. For example, on day 10 the view is locked;
        ' from day 15 it loads.
        If _RDonly And Not _IsAdmin Then
            If Rok_ = ServerDateTime.ServerDate.Year And Mesic_ = ServerDateTime.ServerDate.Month Then
                If ServerDateTime.ServerDate.Day < 15 Then
                    PnlLock.Dock = DockStyle.Fill
                    PnlLock.Visible = True
                    Exit Sub
                End If
            Else
                PnlLock.Visible = False
            End If
        Else
            PnlLock.Visible = False
        End If

        Dim sSQL As String = ""
        If _ID <> -1 Then
            ' The joins are LEFT OUTER, so a record still shows when its user, author, canceller
            ' or kind row is missing. The ISNULL concatenation then yields a name with a stray
            ' space instead of NULL. LockedImage is an empty placeholder filled in
            ' Grd_InitializeRow, and tCastka is the absolute amount, leaving cStyl to tell the two
            ' Styl values apart.
            sSQL = "SELECT     dbo.PERSONALISTIKA_OdmenyPokuty.ID, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.Vyplata_Mesic, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.Vyplata_Rok, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.Zamknuto, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.Aktivni, " &
       "       ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS Zamestnanec, " &
       "       '' as LockedImage, " &
       "       CASE WHEN dbo.PERSONALISTIKA_OdmenyPokuty.Aktivni = 1 THEN 'Ano' ELSE 'Ne' END AS cAktivni, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.DatumZavedeni, " &
       "       case when dbo.PERSONALISTIKA_OdmenyPokuty.Styl = 0 then 'Odměna' else 'Pokuta' end as cStyl, " &
       "       dbo.a_Ciselnik.Val_1, " &
       "       dbo.PERSONALISTIKA_OdmenyPokuty.Popis, " &
       "       abs(dbo.PERSONALISTIKA_OdmenyPokuty.Castka) as tCastka, " &
       "       ISNULL(UZIVATELE_ZAPSAL.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_ZAPSAL.Jmeno, '') AS tJmeno1, " &
       "       ISNULL(UZIVATELE_ZRUSIL.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_ZRUSIL.Jmeno, '') AS tJmeno2 " &
"FROM   dbo.PERSONALISTIKA_OdmenyPokuty " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE UZIVATELE_ZRUSIL ON dbo.PERSONALISTIKA_OdmenyPokuty.Zrusil = UZIVATELE_ZRUSIL.ID " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE  ON dbo.PERSONALISTIKA_OdmenyPokuty.ID_Zamestnanec = UZIVATELE.ID " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE UZIVATELE_ZAPSAL ON dbo.PERSONALISTIKA_OdmenyPokuty.Zapsal = UZIVATELE_ZAPSAL.ID " &
"       LEFT OUTER JOIN " &
"       dbo.a_Ciselnik ON dbo.PERSONALISTIKA_OdmenyPokuty.ID_Druh = dbo.a_Ciselnik.ID " &
"WHERE  ID_Zamestnanec=" & _ID & " AND " &
"       ID_PracovniPomer=" & _IDPP
        Else
            ' The INNER JOIN on UZIVATELE.PracovniPomer_ID discards records whose employee has no
            ' UZIVATELE row or no PERSONALISTIKA_PracovniPomer row, and the WHERE keeps only
            ' active work relationships.
            sSQL = "SELECT     dbo.PERSONALISTIKA_OdmenyPokuty.ID, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.Vyplata_Mesic, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.Vyplata_Rok, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.Zamknuto, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.Aktivni, " &
"       ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS Zamestnanec, " &
"       '' as LockedImage, " &
"       CASE WHEN dbo.PERSONALISTIKA_OdmenyPokuty.Aktivni = 1 THEN 'Ano' ELSE 'Ne' END AS cAktivni, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.DatumZavedeni, " &
"       case when dbo.PERSONALISTIKA_OdmenyPokuty.Styl = 0 then 'Odměna' else 'Pokuta' end as cStyl, " &
"       dbo.a_Ciselnik.Val_1, " &
"       dbo.PERSONALISTIKA_OdmenyPokuty.Popis, " &
"       abs(dbo.PERSONALISTIKA_OdmenyPokuty.Castka) as tCastka, " &
"       ISNULL(UZIVATELE_ZAPSAL.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_ZAPSAL.Jmeno, '') AS tJmeno1, " &
"       ISNULL(UZIVATELE_ZRUSIL.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_ZRUSIL.Jmeno, '') AS tJmeno2 " &
"FROM   dbo.PERSONALISTIKA_OdmenyPokuty " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE UZIVATELE_ZRUSIL ON dbo.PERSONALISTIKA_OdmenyPokuty.Zrusil = UZIVATELE_ZRUSIL.ID " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE  ON dbo.PERSONALISTIKA_OdmenyPokuty.ID_Zamestnanec = UZIVATELE.ID " &
"       LEFT OUTER JOIN " &
"       dbo.UZIVATELE UZIVATELE_ZAPSAL ON dbo.PERSONALISTIKA_OdmenyPokuty.Zapsal = UZIVATELE_ZAPSAL.ID " &
"       LEFT OUTER JOIN " &
"       dbo.a_Ciselnik ON dbo.PERSONALISTIKA_OdmenyPokuty.ID_Druh = dbo.a_Ciselnik.ID " &
"       INNER JOIN " &
"       PERSONALISTIKA_PracovniPomer ON UZIVATELE.PracovniPomer_ID=PERSONALISTIKA_PracovniPomer.ID " &
"WHERE  PERSONALISTIKA_PracovniPomer.Aktivni=1 "

        End If
        ' Uses the half-open range from the first of the month up to the first of the next month.
        ' DateSerial rolls the month over, so Mesic_ = 12 gives DateSerial(Rok_, 13, 1), which is
        ' 1 January of Rok_ + 1. The dates are embedded as dd.MM.yyyy text, so the comparison
        ' depends on the database accepting that format.
        If Mesic_ <> -1 And Not MesicVyplaty Then
            sSQL = "SELECT * from (" & sSQL & ") DTBLX WHERE " &
           "     DatumZavedeni>='" & Format(DateSerial(Rok_, Mesic_, 1), "dd.MM.yyyy") & " 00:00:00' AND " &
           "           DatumZavedeni<'" & Format(DateSerial(Rok_, Mesic_ + 1, 1), "dd.MM.yyyy") & " 00:00:00' "
        Else
            ' Also taken whenever Mesic_ is -1, even if MesicVyplaty is False.
            sSQL = "SELECT * from (" & sSQL & ") DTBLX WHERE " &
           "     Vyplata_Mesic=" & Mesic_ & " AND " &
           "           Vyplata_Rok=" & Rok_ & "  "
        End If


        Dim Sql As New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
        Dim ds As New DataSet
        Sql.Fill(ds, "tbl")
        ' Marking the column read-only in the DataSet stops the bound grid from editing the entry
        ' date.
        ds.Tables(0).Columns("DatumZavedeni").ReadOnly = True


        ' BeginUpdate and EndUpdate stop repainting while the data source is swapped. The
        ' adapter's connection is closed through Database.Close once the fill is done.
        Grd.BeginUpdate()
        Grd.SetDataBinding(ds, "tbl")
        Database.Close(Sql)
        Grd.EndUpdate()

        ' Rebinding changes the selection, so the Edit and Delete state must be recomputed.
        Set_Tlacitka()

    End Sub

#End Region

#Region "NAVRH GRIDU"
    ''' <summary>
    ''' Columns 0 to 4 are hidden by position (ID, Vyplata_Mesic, Vyplata_Rok, Zamknuto, Aktivni),
    ''' so the SELECT column order in Nacist must not change. Any failure here is shown in a message
    ''' box instead of being raised.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0

            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

            e.Layout.Bands(0).ColHeadersVisible = True

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            e.Layout.Bands(0).ColHeaderLines = 1

            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            e.Layout.Bands(0).Columns("Zamestnanec").CellAppearance.Image = ImgUser.Image

            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True


            ' The flags come from the Hide_ properties, so changing a property after binding has
            ' no visible effect until the layout is initialised again.
            e.Layout.Bands(0).Columns("Zamestnanec").Hidden = iHide_Jmeno
            e.Layout.Bands(0).Columns("LockedImage").Hidden = iHide_Zpracovano
            e.Layout.Bands(0).Columns("DatumZavedeni").Hidden = iHide_Datum
            e.Layout.Bands(0).Columns("cStyl").Hidden = iHide_Styl
            e.Layout.Bands(0).Columns("Val_1").Hidden = iHide_Druh
            e.Layout.Bands(0).Columns("Popis").Hidden = iHide_Popis
            e.Layout.Bands(0).Columns("tCastka").Hidden = iHide_Castka
            e.Layout.Bands(0).Columns("cAktivni").Hidden = iHide_Aktivni
            e.Layout.Bands(0).Columns("tJmeno1").Hidden = iHide_Zavedl
            e.Layout.Bands(0).Columns("tJmeno2").Hidden = iHide_Zrusil

            e.Layout.Bands(0).Columns("Zamestnanec").Header.Caption = "Jméno zaměstnance"
            e.Layout.Bands(0).Columns("LockedImage").Header.Caption = "Zpracováno"
            e.Layout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum zapsání"
            e.Layout.Bands(0).Columns("cStyl").Header.Caption = "Odměna/Pokuta"
            e.Layout.Bands(0).Columns("Val_1").Header.Caption = "Druh"
            e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
            e.Layout.Bands(0).Columns("tCastka").Header.Caption = "Částka"
            e.Layout.Bands(0).Columns("cAktivni").Header.Caption = "Aktivní"
            e.Layout.Bands(0).Columns("tJmeno1").Header.Caption = "Zavedl"
            e.Layout.Bands(0).Columns("tJmeno2").Header.Caption = "Zrušil"

            e.Layout.Bands(0).Columns("Zamestnanec").Width = 200
            e.Layout.Bands(0).Columns("LockedImage").Width = 50

            e.Layout.Bands(0).Columns("DatumZavedeni").Width = 70
            e.Layout.Bands(0).Columns("cStyl").Width = 90
            e.Layout.Bands(0).Columns("Val_1").Width = 150
            e.Layout.Bands(0).Columns("Popis").Width = 150
            e.Layout.Bands(0).Columns("tCastka").Width = 70
            e.Layout.Bands(0).Columns("cAktivni").Width = 50
            e.Layout.Bands(0).Columns("tJmeno1").Width = 150
            e.Layout.Bands(0).Columns("tJmeno2").Width = 150


            e.Layout.Bands(0).Columns("tCastka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The amount is right-aligned with two decimals; the sign is already stripped by abs()
            ' in the query.
            e.Layout.Bands(0).Columns("tCastka").Format = "###0.00"

            e.Layout.Bands(0).AutoPreviewField = "Popis"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).Columns("Popis").Hidden = True

            ' Runs last, so ColHeaders overrides the earlier ColHeadersVisible = True.
            e.Layout.Bands(0).ColHeadersVisible = iColHeaders
        Catch : MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "") : End Try
    End Sub

    ''' <summary>
    ''' Like the other Hide_ properties below, this only stores a flag for Grd_InitializeLayout to
    ''' read.
    ''' </summary>
    Property Hide_Jmeno As Boolean
        Get
            Return iHide_Jmeno
        End Get
        Set(ByVal value As Boolean)
            iHide_Jmeno = value
        End Set
    End Property
    Private iHide_Jmeno As Boolean = False


    Property Hide_Zpracovano As Boolean
        Get
            Return iHide_Zpracovano
        End Get
        Set(ByVal value As Boolean)
            iHide_Zpracovano = value
        End Set
    End Property
    Private iHide_Zpracovano As Boolean = False

    Property Hide_Datum As Boolean
        Get
            Return iHide_Datum
        End Get
        Set(ByVal value As Boolean)
            iHide_Datum = value
        End Set
    End Property
    Private iHide_Datum As Boolean = False

    Property Hide_Styl As Boolean
        Get
            Return iHide_Styl
        End Get
        Set(ByVal value As Boolean)
            iHide_Styl = value
        End Set
    End Property
    Private iHide_Styl As Boolean = False

    Property Hide_Druh As Boolean
        Get
            Return iHide_Druh
        End Get
        Set(ByVal value As Boolean)
            iHide_Druh = value
        End Set
    End Property
    Private iHide_Druh As Boolean = False


    Property Hide_Popis As Boolean
        Get
            Return iHide_Popis
        End Get
        Set(ByVal value As Boolean)
            iHide_Popis = value
        End Set
    End Property
    Private iHide_Popis As Boolean = False


    Property Hide_Castka As Boolean
        Get
            Return iHide_Castka
        End Get
        Set(ByVal value As Boolean)
            iHide_Castka = value
        End Set
    End Property
    Private iHide_Castka As Boolean = False

    Property Hide_Aktivni As Boolean
        Get
            Return iHide_Aktivni
        End Get
        Set(ByVal value As Boolean)
            iHide_Aktivni = value
        End Set
    End Property
    Private iHide_Aktivni As Boolean = False

    Property Hide_Zavedl As Boolean
        Get
            Return iHide_Zavedl
        End Get
        Set(ByVal value As Boolean)
            iHide_Zavedl = value
        End Set
    End Property
    Private iHide_Zavedl As Boolean = False

    Property Hide_Zrusil As Boolean
        Get
            Return iHide_Zrusil
        End Get
        Set(ByVal value As Boolean)
            iHide_Zrusil = value
        End Set
    End Property
    Private iHide_Zrusil As Boolean = False

    Property ColHeaders As Boolean
        Get
            Return iColHeaders
        End Get
        Set(ByVal value As Boolean)
            iColHeaders = value
        End Set
    End Property
    Private iColHeaders As Boolean = True

    ''' <summary>
    ''' Rows whose Zamknuto equals 1 get the lock image centred in the otherwise empty LockedImage
    ''' cell; other rows keep it blank.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If e.Row.Cells("Zamknuto").Value = 1 Then
            e.Row.Cells("LockedImage").Appearance.Image = ImgZamek.Image
            e.Row.Cells("LockedImage").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Row.Cells("LockedImage").Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
    End Sub
#End Region

#Region "FUNKCE"
    ''' <summary>
    ''' Edit needs exactly one selected row. Delete also needs that row to be unlocked and active,
    ''' and the caller not to be a restricted read-only user.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False

            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                ' fncDelete marks a record inactive, so this check keeps an already-cancelled
                ' record from being cancelled again.
                If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or Grd.Selected.Rows(0).Cells("Aktivni").Value = 0 Or (_RDonly And Not _IsAdmin) Then
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
                End If

            ' With several rows or none selected, both Edit and Delete stay disabled whatever
            ' _RDonly holds.
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                If _RDonly Then
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Acts only when the pointer was last over a row or an element inside one. Double-clicks on
    ''' headers or empty grid space return early because GetAncestor finds no RowUIElement.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = sender
        Dim uiElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowUIElement As RowUIElement
        If (TypeOf uiElement Is RowUIElement) Then
            rowUIElement = uiElement
        Else
            rowUIElement = uiElement.GetAncestor(GetType(RowUIElement))
            If rowUIElement Is Nothing Then Return
        End If
        Try
            If Me.Grd.Selected.Rows.Count = 1 Then fncEdit()
        Catch : MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "") : End Try
    End Sub

    ''' <summary>
    ''' Creates the database record before the dialog opens, so the form receives a real ID.
    ''' Cancelling the dialog deletes that record again, which keeps no empty rows behind.
    ''' </summary>
    Public Sub fncAdd()
        If Not _RDonly Or (_RDonly And _IsAdmin) Then
            Dim iNewID As Integer = cls_Odmeny.CreateNewOdmena(_ID, _IDPP)

            Dim Frm As New frm_Odmeny_Edit(enumFormCreateStyle.NewRecord, _ID, iNewID, _IDPP, _IsAdmin)
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Nacist()
                ' Reselects the new record by comparing the ID cell text. If the record falls
                ' outside the current month filter, no row is found and nothing is selected.
                For i As Long = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(i).Cells("ID").Text = iNewID Then
                        Grd.Rows(i).Activated = True
                        Grd.Rows(i).Selected = True
                        Exit For
                    End If
                Next i
            Else
                Core.NETCore.Database.DeleteRecord("PERSONALISTIKA_OdmenyPokuty", iNewID, False, "")
            End If
            Frm.Dispose()
            Frm = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Locked records, and any record opened by a restricted read-only user, open in ShowRecord
    ''' mode; all others open in OpenRecord mode. Only an OK result triggers a reload and
    ''' reselection.
    ''' </summary>
    Public Sub fncEdit()
        If Grd.Selected.Rows.Count = 1 Then
            Dim iID As Integer = Grd.Selected.Rows(0).Cells("ID").Value

            Dim Frm As frm_Odmeny_Edit
            If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or (_RDonly And Not _IsAdmin) Then
                Frm = New frm_Odmeny_Edit(enumFormCreateStyle.ShowRecord, _ID, iID, _IDPP, _IsAdmin)
            Else
                Frm = New frm_Odmeny_Edit(enumFormCreateStyle.OpenRecord, _ID, iID, _IDPP, _IsAdmin)
            End If


            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Nacist()
                For i As Long = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(i).Cells("ID").Text = iID Then
                        Grd.Rows(i).Activated = True
                        Grd.Rows(i).Selected = True
                        Exit For
                    End If
                Next i
            End If
            Frm.Dispose()
            Frm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Nothing is removed from the table. The record is stamped through Update_Zrusil and set
    ''' inactive, and the reload then shows it with cAktivni as 'Ne'. Because i is never assigned,
    ''' it is 0, so only the first selected row is processed.
    ''' </summary>
    Public Sub fncDelete()
        Dim i As Integer
        If Grd.Selected.Rows.Count > 0 Then
            cls_Odmeny.Update_Zrusil(Grd.Selected.Rows(i).Cells("ID").Value)
            cls_Odmeny.Update_Aktivni(Grd.Selected.Rows(i).Cells("ID").Value, False)
            Nacist()
        End If
    End Sub
#End Region

#Region "TOOLBAR"
    ''' <summary>
    ''' Keys are matched by exact string, so a tool whose key matches none of these cases does
    ''' nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd" : fncAdd()
            Case "fncEdit" : fncEdit()
            Case "fncDelete" : fncDelete()
            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the Edit and Delete state in step with every change of selection.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Only toggles visibility; whether the Add tool is enabled is still decided by Init.
    ''' </summary>
    Public Property Show_AddButton As Boolean
        Get
            Return UltraToolbarsManager1.Tools("fncAdd").SharedProps.Visible
        End Get
        Set(ByVal value As Boolean)
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Visible = value
        End Set
    End Property

#End Region

End Class
End Namespace
