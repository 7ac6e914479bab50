' Lists one supplier's cross-reference rows (supplier codes, brands, names and barcodes matched to
' system product groups) in a grid, and lets the user add, edit, delete, import and export them.
' Setting IDDodavatel or calling Nacist(Integer) with a different supplier id clears Initialized.
' The private Nacist builds a query filtered by that id, lets the caption control add its search
' conditions, and starts an asynchronous grid load. The load start and end handlers disable and
' then re-enable the caption and toolbar. On completion, Set_Tlacitka recomputes which tools are
' available and Initialized becomes true. The layout and row handlers format data as it arrives,
' and the edit paths reload through Nacist afterwards.
Imports Ixleza.Controls.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System.Windows.Forms

Public Class ctlMinicross

#Region "Promenne"


  ''' <summary>
  ''' Set true only in Grd_OnAsyncLoadEnd and cleared whenever the supplier id changes, so it tells
  ''' whether the grid holds a finished load for the current supplier.
  ''' </summary>
  Private iInitialized As Boolean = False
  ''' <summary>
  ''' Starts at -1, so the first Nacist(Integer) call with any other id differs from it and triggers
  ''' a load.
  ''' </summary>
  Private iIDDodavatel As Integer = -1

  Public Sub New()
    InitializeComponent()

    ' Registers the fields the caption search box offers. The second argument names a column of
    ' the result set built in Nacist, so renaming an alias there also means changing it here.
    IxlezaCaption1.AddSearchColumn("Číslo dodavatele", "Cizi_Kod")
    IxlezaCaption1.AddSearchColumn("Značka (dodavatel)", "Znacka", False)
    IxlezaCaption1.AddSearchColumn("Název (dodavatel)", "Cizi_Nazev", False)
    IxlezaCaption1.AddSearchColumn("Čárový kód (dodavatel)", "BarCode", False)
    IxlezaCaption1.AddSearchColumn("Číslo skupiny (systém)", "Skupina")
    IxlezaCaption1.AddSearchColumn("Značka (systém)", "Vyrobce", False)
    IxlezaCaption1.AddSearchColumn("Název (systém)", "Nazev", False)
  End Sub

  Public Property Initialized() As Boolean
    Get
      Return iInitialized
    End Get
    Set(ByVal value As Boolean)
      iInitialized = value
    End Set
  End Property

  Public Property IDDodavatel() As Integer
    Get
      Return iIDDodavatel
    End Get
    Set(ByVal value As Integer)
      ' Unlike Nacist(Integer), the setter only marks the control as stale when the id changes; it
      ' starts no load itself.
      If value <> iIDDodavatel Then
        Me.Initialized = False
      End If
      iIDDodavatel = value
    End Set
  End Property

  ''' <summary>
  ''' Loads only when the id differs from the current one. For example, Nacist(5) followed by
  ''' Nacist(5) loads once; the second call does nothing even if Initialized is false, and reloading
  ''' the same supplier goes through the private Nacist.
  ''' </summary>
  Public Sub Nacist(ByVal IDDodavatel As Integer)
    If iIDDodavatel <> IDDodavatel Then
      Me.Initialized = False
      iIDDodavatel = IDDodavatel
      Call Nacist()
    End If
  End Sub

#End Region


#Region "Naplneni gridu"

  Private Sub Nacist()
    ' The query keeps every cross row of the supplier through LEFT JOINs, even rows without a
    ' matched product. For such rows Skupina and Vyrobce read '<není>', a null Is_True becomes 0
    ' and a null UnitPerPackage becomes 1.00. OverenoImg is an empty placeholder column that
    ' Grd_InitializeRow fills with an icon.
    Try

      'Začnu prvním SQL příkazem, který načte data...
      Dim sql As String = "SELECT     " & _
                                " SYSTEM_Kontakty_Cross.ID, " & _
                                " SKLAD_Produkty.ID as ID_Skupina, " & _
                             "  SYSTEM_Kontakty_Cross.IDUserCreated ,  " & _
                               " SYSTEM_Kontakty_Cross.IDUserUpdated , " & _
                                " isnull(SYSTEM_Kontakty_Cross.Is_True,0) as OverenyKod, " & _
                              "  '' as OverenoImg, " & _
                                " SYSTEM_Kontakty_Cross.Prefix, " & _
                                " SYSTEM_Kontakty_Cross.Cizi_Kod, " & _
                                " SYSTEM_Kontakty_Cross.Znacka, " & _
                                " SYSTEM_Kontakty_Cross.BarCode ,  " & _
                                " isnull(SYSTEM_Kontakty_Cross.UnitPerPackage,1.00) as MJBaleni, " & _
                                " CASE WHEN isnull(SKLAD_Produkty.ID,-1) > 0 THEN isnull(SKLAD_Produkty.Kod_Zbozi,'') ELSE '<není>' END as Skupina , " & _
                                " CASE WHEN isnull(SKLAD_Produkty.ID,-1) > 0 THEN isnull(SKLAD_Produkty.TecDoc_BrandName,'') ELSE '<není>' END as Vyrobce , " & _
                                " SYSTEM_Kontakty_Cross.Cizi_Nazev , " & _
                                " SKLAD_CIS_Nazvy.Nazev, " & _
                                " CASE WHEN isnull(Is_True,0)=1 THEN 'ANO' ELSE 'NE' END as RealOem ,  " & _
                                " SYSTEM_Kontakty_Cross.DateCreated,  " & _
                                " SYSTEM_Kontakty_Cross.DateUpdated    " & _
                         "FROM       SYSTEM_Kontakty_Cross with (nolock) " & _
                         "       LEFT JOIN  " & _
                         "       SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID = SYSTEM_Kontakty_Cross.ID_Produkt " & _
                         "       LEFT JOIN  " & _
                         "       SKLAD_CIS_Nazvy with (nolock) ON SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                         " WHERE      SYSTEM_Kontakty_Cross.ID_Kontakt=" & Val(iIDDodavatel) & "  " & _
                         " "

      ' The caption control rewrites the query text to include whatever search the user entered,
      ' so the base query must stay a plain SELECT it can extend.
      sql = IxlezaCaption1.SQL_GetTextQry(sql)

      ' Returns before the data arrives; Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd bracket the
      ' actual load, and the layout and row events fire as it completes.
      Grd.LoadDataAsyncCustom(sql, sql, True, Me.ParentForm, "Cizi_kod", "ID")


    Catch ex As Exception
      ' Failures while building or starting the load are reported through the shared handler and
      ' not rethrown, so callers of Nacist never see an exception.
      Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
  End Sub


#End Region


#Region "Grid"


  ''' <summary>
  ''' Runs when the grid builds its layout. It sets selection behaviour, column groups, captions,
  ''' order, widths, formats and colours, and then applies the stored layout.
  ''' </summary>
  Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

    'Nastavim vybrani zaznamu
    e.Layout.Override.CellClickAction = CellClickAction.RowSelect
    e.Layout.Override.SelectTypeRow = SelectType.Extended

    e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

    With e.Layout.Bands(0)

      ' The existence checks keep repeated layout initialization from adding the same group twice.
      If .Groups.Exists("Dodavatel") = False Then
        .Groups.Add("Dodavatel", "Dodavatel")
      End If

      If .Groups.Exists("System") = False Then
        .Groups.Add("System", "Systém")
      End If

      'Invisible columns
      .ColHeadersVisible = True
      ' Hidden by index, so these follow the SELECT order: ID, ID_Skupina, IDUserCreated,
      ' IDUserUpdated and OverenyKod. Reordering the query's first five columns changes which
      ' columns disappear.
      .Columns(0).Hidden = True
      .Columns(1).Hidden = True
      .Columns(2).Hidden = True
      .Columns(3).Hidden = True
      .Columns(4).Hidden = True
      .Columns("DateCreated").Hidden = True
      ' Splits the columns into a supplier-side group and a system-side group, matching the two
      ' sides of the cross reference.
      .Columns("OverenoImg").Group = .Groups("Dodavatel")
      .Columns("ID").Group = .Groups("Dodavatel")
      .Columns("Prefix").Group = .Groups("Dodavatel")
      .Columns("Cizi_Kod").Group = .Groups("Dodavatel")
      .Columns("Znacka").Group = .Groups("Dodavatel")
      .Columns("Cizi_Nazev").Group = .Groups("Dodavatel")
      .Columns("BarCode").Group = .Groups("Dodavatel")
      .Columns("MJBaleni").Group = .Groups("Dodavatel")
      .Columns("IDUserCreated").Group = .Groups("Dodavatel")
      .Columns("IDUserUpdated").Group = .Groups("Dodavatel")

      .Columns("Skupina").Group = .Groups("System")
      .Columns("Vyrobce").Group = .Groups("System")
      .Columns("Nazev").Group = .Groups("System")
      .Columns("RealOem").Group = .Groups("System")
      .Columns("DateCreated").Group = .Groups("System")
      .Columns("DateUpdated").Group = .Groups("System")

      .Columns("ID").Header.Caption = "ID"
      .Columns("Prefix").Header.Caption = "Prefix"
      .Columns("Cizi_Kod").Header.Caption = "Objednací" & vbNewLine & "číslo"
      .Columns("Znacka").Header.Caption = "Výrobce" & vbNewLine & "(u dodavatele)"
      .Columns("Cizi_Nazev").Header.Caption = "Název" & vbNewLine & "(u dodavatele)"
      .Columns("BarCode").Header.Caption = "Čárový" & vbNewLine & "kód"
      .Columns("MJBaleni").Header.Caption = "Balení po" & vbNewLine & "(MJ)"

      .Columns("Skupina").Header.Caption = "Číslo skupiny" & vbNewLine & "(kta. číslo)"
      .Columns("Vyrobce").Header.Caption = "Výrobce"
      .Columns("Nazev").Header.Caption = "Název"
      .Columns("RealOem").Header.Caption = "Preferovat"
      .Columns("DateCreated").Header.Caption = "Vytvořeno"
      .Columns("DateUpdated").Header.Caption = "Změněno"


      .Columns("Prefix").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Cizi_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("BarCode").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("MJBaleni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      .Columns("RealOem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

      ' OverenoImg is placed before the other visible columns, giving the icon column a leading
      ' position.
      .Columns("OverenoImg").Header.VisiblePosition = 1
      .Columns("Prefix").Header.VisiblePosition = 2
      .Columns("Cizi_Kod").Header.VisiblePosition = 3
      .Columns("Znacka").Header.VisiblePosition = 4
      .Columns("Cizi_Nazev").Header.VisiblePosition = 5
      .Columns("MJBaleni").Header.VisiblePosition = 6
      .Columns("BarCode").Header.VisiblePosition = 7
      .Columns("Skupina").Header.VisiblePosition = 8
      .Columns("Vyrobce").Header.VisiblePosition = 9
      .Columns("Nazev").Header.VisiblePosition = 10
      .Columns("RealOem").Header.VisiblePosition = 11

      .Columns("Prefix").Width = 40
      .Columns("Cizi_Kod").Width = 80
      .Columns("Znacka").Width = 80
      .Columns("Cizi_Nazev").Width = 120
      .Columns("MJBaleni").Width = 60
      .Columns("BarCode").Width = 80
      .Columns("Skupina").Width = 80
      .Columns("Vyrobce").Width = 80
      .Columns("Nazev").Width = 120
      .Columns("RealOem").Width = 40

      .Columns("Prefix").Format = ""
      .Columns("Cizi_Kod").Format = ""
      .Columns("Znacka").Format = ""
      .Columns("Cizi_Nazev").Format = ""
      ' Shows packaging units with two decimals, e.g. 2.5 is displayed as 2.50 and the query's
      ' default of 1.00 as 1.00.
      .Columns("MJBaleni").Format = "#0.00"
      .Columns("BarCode").Format = ""
      .Columns("Skupina").Format = ""
      .Columns("Vyrobce").Format = ""
      .Columns("Nazev").Format = ""
      .Columns("RealOem").Format = ""
      .Columns("DateCreated").Format = "dd.MM.yyyy HH:mm"
      .Columns("DateUpdated").Format = "dd.MM.yyyy HH:mm"

      .Columns("Prefix").CellAppearance.FontData.Bold = DefaultableBoolean.True
      .Columns("Cizi_Kod").CellAppearance.FontData.Bold = DefaultableBoolean.True
      .Columns("Znacka").CellAppearance.FontData.Bold = DefaultableBoolean.True
      .Columns("Skupina").CellAppearance.FontData.Bold = DefaultableBoolean.True
      .Columns("Vyrobce").CellAppearance.FontData.Bold = DefaultableBoolean.True

      ' Greys the brand column when UseBrandResolution returns False for the current supplier id.
      ' The check runs at layout time, so it reflects the id set before the load.
      If Core.NETCore.Partneri.Dodavatel.UseBrandResolution(iIDDodavatel) = False Then
        e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
      End If

      If Core.NETCore.Partneri.Dodavatel.UsePrefixResolution(iIDDodavatel) = False Then
        e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.DarkGray
      End If

      ' The verification column is a fixed 24-pixel icon column. Its header shows the check image
      ' instead of text, and the lock and zero auto-size keep ResizeAllColumns from stretching it.
      With .Columns("OverenoImg")
        .Header.Caption = ""
        .Header.Appearance.Image = My.Resources.check_active_16
        .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        'Bez filtru
        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False


        .Width = 24
        .MaxWidth = 24
        .LockedWidth = True
        .MinWidth = 24
        .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

      End With

    End With


    ' Runs after all the defaults above, so whatever the stored layout applies is layered on top
    ' of them.
    IxlezaCaption1.GridLayout.LoadVzhled(Grd, "ADJKS34654-MINCROSS_SEZNAM-788945-112365-45gf-45_V2")

  End Sub

  ''' <summary>
  ''' Runs for each row as it is initialized and sets per-row colours and the verification icon.
  ''' </summary>
  Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    'Vybarvi cisla skupiny, pokud je cislo systemove skupiny nenalezeno

    If Val(e.Row.Cells("ID_Skupina").Value & "") < 1 Then
      ' ID_Skupina is null when no product matched; the null concatenated with "" gives "",
      ' Val("") is 0 and the cells turn grey, while an id such as 1234 gives black. The Else
      ' branch resets the colour because a row can be initialized again with changed data.
      e.Row.Cells("Skupina").Appearance.ForeColor = Color.Gray
      e.Row.Cells("Vyrobce").Appearance.ForeColor = Color.Gray
    Else
      e.Row.Cells("Skupina").Appearance.ForeColor = Color.Black
      e.Row.Cells("Vyrobce").Appearance.ForeColor = Color.Black
    End If


    'ověřený
    If Not Grd.DisplayLayout.Appearances.Exists("APChecked") Then
      ' Both icon appearances are created once, on the first row, and stored in the layout's
      ' collection, so every row shares the same two objects instead of getting its own.
      Dim APChecked As New Infragistics.Win.Appearance("APChecked")
      APChecked.Image = My.Resources.check_active_16
      Grd.DisplayLayout.Appearances.Add(APChecked)
    End If

    If Not Grd.DisplayLayout.Appearances.Exists("APUnChecked") Then
      Dim APUnChecked As New Infragistics.Win.Appearance("APUnChecked")
      APUnChecked.Image = My.Resources.check_inactive_16_b
      Grd.DisplayLayout.Appearances.Add(APUnChecked)
    End If

    ' The query already maps a null Is_True to 0, so only a stored 1 shows the active check and
    ' everything else shows the inactive one.
    If Val(e.Row.Cells("OverenyKod").Value & "") = 1 Then
      e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances.Item("APChecked")
    Else
      e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances.Item("APUnChecked")
    End If

  End Sub

  Private Sub grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    ' Selection can change by mouse or keyboard, so both handlers refresh tool availability.
    Call Set_Tlacitka()
  End Sub

  Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
    Call Set_Tlacitka()
  End Sub

  ''' <summary>
  ''' With no selection Edit, Delete and Karta are disabled and with one row all three are enabled.
  ''' With several rows only Delete stays enabled, because Edit and Karta act on Selected.Rows(0)
  ''' alone.
  ''' </summary>
  Private Sub Set_Tlacitka()
    If Grd.Selected.Rows.Count = 0 Then
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
    ElseIf Grd.Selected.Rows.Count = 1 Then
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
    Else
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
    End If
  End Sub

  Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

    Dim grid As UltraWinGrid.UltraGrid = DirectCast(sender, UltraWinGrid.UltraGrid)
    ' LastElementEntered is the element under the mouse at the double click, which tells a row
    ' apart from a header.
    Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered

    'ziskame vetsi govnokod, jehoz smyslem je zabranit tomu,
    'aby se na riadek vstupovalo, keď je focus v hlavičke
    Dim rowElement As RowUIElement
    If TypeOf element Is RowUIElement Then
      rowElement = DirectCast(element, RowUIElement)
    Else
      ' A cell or other child element is traced up to its row. When there is no row ancestor (e.g.
      ' a header was double-clicked), the editor is not opened.
      rowElement = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
      If rowElement Is Nothing Then
        Exit Sub
      End If
    End If

    Try
      ' The editor opens only for a single selection. It is passed the row's ID, the supplier and
      ' False, the same arguments as the Edit tool, while Add passes True.
      If Grd.Selected.Rows.Count = 1 Then

        Dim frmAR As New Add_Minicross_Polozka(Grd.Selected.Rows(0).Cells("ID").Value, iIDDodavatel, False)
        If frmAR.ShowDialog() = Windows.Forms.DialogResult.OK Then
          Nacist()
        End If
        frmAR.Dispose()
      End If

    Catch ex As Exception

    End Try

  End Sub

#End Region

#Region "Toolbar"

  Private Sub Delete(ByVal CenikID As Integer)

    If MsgboxTranslated(Translator.LocalizedString(213), MsgBoxStyle.YesNo, Nothing, "") = vbNo Then Exit Sub

    Dim com As New System.Data.SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Ceniky where ID=" & CenikID, NETCore.Database.Connection)
    com.ExecuteNonQuery()
    NETCore.Database.Close(com)
    com = New System.Data.SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Ceniky_Polozky where ID_Cenik=" & CenikID, NETCore.Database.Connection)
    com.ExecuteNonQuery()
    NETCore.Database.Close(com)

    com = New System.Data.SqlClient.SqlCommand("SELECT MAX(ID) as MAX_ID from SYSTEM_Kontakty_Ceniky where ID_Kontakt=" & iIDDodavatel, NETCore.Database.Connection)
    Dim MAX_ID As Integer
    Dim r As System.Data.SqlClient.SqlDataReader
    r = com.ExecuteReader
    If r.Read Then
      MAX_ID = Val(r("MAX_ID") & "")
    Else
      MAX_ID = -1
    End If
    NETCore.Database.Close(r, com)

    If MAX_ID <> -1 Then
      com = New System.Data.SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Ceniky SET Je_Aktualni=1 WHERE ID=" & MAX_ID, NETCore.Database.Connection)
      com.ExecuteNonQuery()
      NETCore.Database.Close(com)
    End If


    Call Nacist()

  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try
      ' Tool keys must match the keys defined on UltraToolbarsManager1. Any exception from these
      ' actions goes to the error handler at the end.
      Select Case e.Tool.Key

        Case "Edit"
          ' Reads Selected.Rows(0) without a count check and relies on Set_Tlacitka enabling Edit
          ' only for exactly one selected row.
          Dim frmAR As New Add_Minicross_Polozka(Grd.Selected.Rows(0).Cells("ID").Value, iIDDodavatel, False)
          If frmAR.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
          End If
          frmAR.Dispose()

        Case "Export"
          NETCore.Exporting.DataExporter.ExportGrid(Grd)

        Case "Add"
          ' Reserves a new row and stamps it with the current supplier before the dialog opens, so
          ' the dialog receives an existing ID together with True.
          Dim newID As Integer = NETCore.Database.NewID("SYSTEM_Kontakty_Cross")
          Dim com As New System.Data.SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Cross SET ID_Kontakt=" & iIDDodavatel & " where ID=" & newID, NETCore.Database.Connection)
          com.ExecuteNonQuery()
          NETCore.Database.Close(com)
          Dim frmR As New Add_Minicross_Polozka(newID, iIDDodavatel, True)
          If frmR.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
          End If
          frmR.Dispose()

        Case "Delete"

          '*** ODSTRANIT jeden (více) záznam/ů ***'
          If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

          Dim iRow As Integer

          ' Deletes each selected row by its ID one at a time, then reloads once after the loop
          ' instead of after every row.
          For iRow = 0 To Grd.Selected.Rows.Count - 1
            'Odstraní se položka
            NETCore.Database.DeleteRecord("SYSTEM_Kontakty_Cross", Val(Grd.Selected.Rows(iRow).Cells("ID").Value), False, "")
          Next iRow


          Nacist()

        Case "Delete_All"
          If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

          ' Shows a progress window while all of the supplier's rows are cleared. The grid reloads
          ' only when Clear returns True.
          Call Core.NETCore.UserInterface.UI.TaskShow(Me.ParentForm, "Odstranění položek", "Probíhá odstranění položek převodníku (minicross)", "")

          If Core.NETCore.Prevodniky.Minicross.Clear(iIDDodavatel) Then
            Core.NETCore.UserInterface.UI.TaskHide()
            Call Nacist()
          End If

          Call Core.NETCore.UserInterface.UI.TaskHide()

        Case "Aktualizovat"
          Nacist()

        Case "Import"
          ' Both import dialogs are followed by a reload whatever the dialog result, since the
          ' dialog result is not checked.
          Dim frmImport As New ImportMinicross(iIDDodavatel)
          frmImport.ShowDialog()
          frmImport.Dispose()
          Nacist()

        Case "ImportOthers"
          Dim frmImport As New ImportMinicrossInfo(iIDDodavatel)
          frmImport.ShowDialog()
          frmImport.Dispose()
          Nacist()
        Case "Karta"
          ' Opens the system product group of the first selected row. Set_Tlacitka enables Karta
          ' only for a single selection.
          Core.NETCore.Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Skupina").Value)
      End Select

    Catch ex As Exception
      Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
  End Sub


  Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy)

    Nacist()

  End Sub

  Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress

    ' Enter (character code 13) opens the editor for the first selected row, even when several
    ' rows are selected.
    If Asc(e.KeyChar) = 13 And Grd.Selected.Rows.Count > 0 Then

      Dim frmAR As New Add_Minicross_Polozka(Grd.Selected.Rows(0).Cells("ID").Value, iIDDodavatel, False)
      If frmAR.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Nacist()
      End If
    End If

  End Sub

#End Region

  Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
    ' A new search from the caption reloads the grid for the same supplier through the private
    ' Nacist.
    Call Nacist()
  End Sub

  ''' <summary>
  ''' Re-enables the controls disabled at load start, then recomputes tool availability for the new
  ''' rows and marks the control initialized.
  ''' </summary>
  Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
    IxlezaCaption1.Enabled = True
    UltraToolbarsManager1.Enabled = True
    Call Set_Tlacitka()
    iInitialized = True
  End Sub

  Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
    ' Disabling the caption and toolbar keeps the user from starting another search or tool action
    ' while a load is in progress.
    IxlezaCaption1.Enabled = False
    UltraToolbarsManager1.Enabled = False
  End Sub

  Private Sub IxleZaGrid1_OnPageCountChanged(ByVal Pages As Integer) Handles Grd.OnPageCountChanged
    'Ochrana před zmyleným fitrováním
    If Grd.Pager.PageCount > 1 Then
      IxlezaInfoPanel1.InitInfoPanel("Zobrazení obsahuje více stran.", "Filtrování a řazení pracuje pouze s aktuální stranou", IxlezaInfoPanel.LabelTypes.Exclamation, False)
    Else
      IxlezaInfoPanel1.CloseInfoPanel()
    End If
  End Sub

End Class
