' Lists the links between a base item and a linked item from SKLAD_Produkty_VazaneProdukty in a
' grid, showing the base side, the linked side and a price. Nacist builds one query, passes it
' through the search bar and loads it into Grd asynchronously. While a load runs the toolbar is
' disabled; when it ends, Set_Tlacitka enables Edit and Delete only if rows are selected. Edit
' opens one of two dialogs chosen by the row's ID_Typ, Delete removes the selected IDs, and both
' reload the grid afterwards.
Imports Ixleza.Controls
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class frmVazaneProduktyPrehled
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()

        ' The field names given here match column aliases produced by the query in Nacist
        ' (KodSkupiny, NazevVyrobce, NazevSkupiny, Dodavatel for the base item; Kod, Vyrobce,
        ' Nazev, Popis for the linked item); only the two code columns get True as the third
        ' argument.
        IFormMainBar1.AddSearchColumn("(Základní položka) Číslo skupiny", "KodSkupiny", True)
        IFormMainBar1.AddSearchColumn("(Základní položka) Výrobce/značka", "NazevVyrobce", False)
        IFormMainBar1.AddSearchColumn("(Základní položka) Název", "NazevSkupiny", False)
        IFormMainBar1.AddSearchColumn("(Základní položka) Dodavatel", "Dodavatel", False)

        IFormMainBar1.AddSearchColumn("(Vázaná položka) Číslo skupiny", "Kod", True)
        IFormMainBar1.AddSearchColumn("(Vázaná položka) Výrobce/značka", "Vyrobce", False)
        IFormMainBar1.AddSearchColumn("(Vázaná položka) Nazev", "Nazev", False)
        IFormMainBar1.AddSearchColumn("(Vázaná položka) Popis", "Popis", False)

        ' Runs after all search columns are registered, so the first load already goes through the
        ' search bar's query text.
        Nacist()

    End Sub

    Private Sub Nacist()
        Try
            ' ID_Produkt can point at a level-1 row or a level-2 row, so both derived tables are
            ' left-joined and each CASE takes the base item's values from whichever one matched. A
            ' level-1 match gives ID_Vazba 0, 'Na skupinu' and an empty Dodavatel. Otherwise
            ' ID_Vazba is 1, and the code and name come from the product's parent row (ID_Parent)
            ' with the supplier abbreviation of the product itself. A null ID_Typ counts as 0
            ' ('Služba'), whose price is Cena_Prodejni from the price row with ID_Hladina 0 and no
            ' area; any other type shows the Cena stored on the link. The first six columns are
            ' hidden by position in Grd_InitializeLayout, so their order here matters.
            Dim strSQL As String = "
   SELECT  SKLAD_Produkty_VazaneProdukty.ID, 
           SKLAD_Produkty_VazaneProdukty.ID_Produkt, 
           SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany, 
           isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0) AS ID_Typ, 
           CASE WHEN Skupiny.ID is not null THEN 0 ELSE 1 END ID_Vazba, 
           CASE WHEN Skupiny.ID is not null THEN 'Na skupinu' ELSE 'Na produkt' END Vazba,	
           CASE WHEN Skupiny.ID is not null THEN Skupiny.Kod_Zbozi ELSE ProduktySk.Kod_Zbozi END KodSkupiny, 
           CASE WHEN Skupiny.ID is not null THEN Skupiny.TecDoc_BrandName ELSE ProduktySk.TecDoc_BrandName END NazevVyrobce, 
           CASE WHEN Skupiny.ID is not null THEN Skupiny.NazevSkupiny ELSE ProduktySk.NazevSkupiny END NazevSkupiny, 
           CASE WHEN Skupiny.ID is not null THEN '' ELSE ProduktySk.JeDodavatel_Zkratka END Dodavatel, 
           CASE WHEN isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0)=0 THEN 'Služba' ELSE 'Zboží' END AS TypKarty, 
           SKLAD_Produkty.Kod_Zbozi AS Kod, 
           SKLAD_Produkty.TecDoc_BrandName AS Vyrobce, 
           ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(SKLAD_Produkty.Nazev_2,'')) AS Nazev, 
           SKLAD_Produkty.Popis AS Popis, 
           CASE WHEN isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0)=0 THEN SKLAD_Produkty_Ceny.Cena_Prodejni ELSE SKLAD_Produkty_VazaneProdukty.Cena END AS Cena 
   FROM    SKLAD_Produkty_VazaneProdukty WITH (NOLOCK) 
           LEFT JOIN ( SELECT  s.ID, 
                               s.Kod_Zbozi, 
                               s.TecDoc_BrandName, 
                               ltrim(isnull(n.Nazev,'') + ' ' + isnull(s.Nazev_2,'')) AS NazevSkupiny 
                       FROM    SKLAD_Produkty s WITH (NOLOCK) 
                               LEFT JOIN SKLAD_CIS_Nazvy n WITH (NOLOCK) ON n.ID = ID_Nazev 
                       WHERE ID_Level = 1 
                     ) Skupiny ON Skupiny.ID = SKLAD_Produkty_VazaneProdukty.ID_Produkt 
           LEFT JOIN ( SELECT  p.ID, 
                               s.Kod_Zbozi, 
                               s.TecDoc_BrandName, 
                               k.JeDodavatel_Zkratka, 
                               ltrim(isnull(n.Nazev,'') + ' ' + isnull(s.Nazev_2,'')) AS NazevSkupiny 
                       FROM    SKLAD_Produkty p WITH (NOLOCK) 
                               LEFT JOIN SKLAD_Produkty s WITH (NOLOCK) ON p.ID_Parent = s.ID 
                               LEFT JOIN SYSTEM_Kontakty k WITH (NOLOCK) ON k.ID = p.ID_Dodavatel 
                               LEFT JOIN SKLAD_CIS_Nazvy n ON n.ID = s.ID_Nazev 
                               WHERE p.ID_Level = 2 
                     ) ProduktySk ON ProduktySk.ID = SKLAD_Produkty_VazaneProdukty.ID_Produkt 
           LEFT JOIN SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID=SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany 
           LEFT JOIN ( SELECT  Cena_Prodejni, 
                               ID_Produkt 
                       FROM    SKLAD_Produkty_Ceny WITH (NOLOCK) 
                       WHERE   ID_Hladina=0 AND isnull(ID_Area,-1)=-1 
                     ) SKLAD_Produkty_Ceny ON SKLAD_Produkty_Ceny.ID_Produkt=SKLAD_Produkty.ID 
           LEFT JOIN SKLAD_CIS_Nazvy WITH (NOLOCK) ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID "
            ' The base query has no WHERE clause; the text actually loaded is whatever the search
            ' bar returns for it.
            strSQL = Me.IFormMainBar1.SQL_GetTextQry(strSQL)
            ' Loading raises OnAsyncLoadStart and OnAsyncLoadEnd, which disable the toolbar and
            ' then re-enable it.
            Grd.LoadDataAsync(strSQL, True, Me)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add(ByVal Zbozi As Boolean)
    End Sub

    Private Sub Edit()
        Try
            ' Only the first selected row is used. Appending "" turns a null cell into an empty
            ' string, which Val reads as 0, so a missing type is treated as a service, the same as
            ' the isnull in the query. A type other than 0 or 1 opens no dialog.
            Dim typ As Double = Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & "")
            If (typ = 0) Then
                ' The dialog gets the link's ID and its base ID_Produkt; the grid is reloaded only
                ' when it closes with OK.
                Dim frmAdd_VazanyProdukt_Sluzba As New AddVazanyProdukt_Sluzba(Grd.Selected.Rows(0).Cells("ID").Value, Grd.Selected.Rows(0).Cells("ID_Produkt").Value, False)
                If frmAdd_VazanyProdukt_Sluzba.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here whichever button closed it.
                frmAdd_VazanyProdukt_Sluzba.Dispose()
            ElseIf (typ = 1) Then
                Dim frmAdd_VazanyProdukt_Zbozi As New AddVazanyProdukt_Zbozi(Grd.Selected.Rows(0).Cells("ID").Value, Grd.Selected.Rows(0).Cells("ID_Produkt").Value, False)
                If frmAdd_VazanyProdukt_Zbozi.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                frmAdd_VazanyProdukt_Zbozi.Dispose()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Only an explicit Yes continues; No and Cancel both leave without deleting anything.
    ''' </summary>
    Private Sub Delete()
        'Upozornění
        If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybrané položky?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        'Odstraní položky
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' A single command is reused for each selected ID, so the parameters are cleared
            ' before @ID is added again. Each DELETE runs on its own: if one fails, the loop
            ' stops, the rows deleted before it stay deleted and the grid is not reloaded.
            For Each RecordID As Integer In Grd.SelectedIDs
                cmd.CommandText = "DELETE SKLAD_Produkty_VazaneProdukty where ID=@ID"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", RecordID)
                cmd.ExecuteNonQuery()
            Next
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs after both success and failure.
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking a cell selects its whole text rather than putting the cursor at the start.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText    'Vybrání celého textu jinak kurzor na začátek
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended                     'Vybrání celé řádky
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        'Set grid
        With e.Layout.Bands(0)
            .ColHeadersVisible = True
            ' Columns 0 to 5 are the first six columns of the Nacist query (ID, ID_Produkt,
            ' ID_Produkt_Vazany, ID_Typ, ID_Vazba, Vazba). Edit still reads ID, ID_Produkt and
            ' ID_Typ from them by name.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True

            ' The Exists checks mean a repeated layout event does not try to add groups that are
            ' already there.
            If (Not .Groups.Exists("BASICITEM")) Then
                .Groups.Add("BASICITEM", "Základní položka")
            End If
            If (Not .Groups.Exists("CHAINEDITEM")) Then
                .Groups.Add("CHAINEDITEM", "Vázaná položka")
            End If

            With .Columns("Vazba")
                .Header.Caption = "Vazba"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .Group = .Band.Groups("BASICITEM")
            End With

            'První skupina
            With .Columns("KodSkupiny")
                ' The base and linked code columns share this two-line caption and differ only by
                ' the group header above them.
                .Header.Caption = "Číslo skupiny" & vbCrLf & "kat/číslo"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Group = .Band.Groups("BASICITEM")
            End With
            With .Columns("NazevVyrobce")
                .Header.Caption = "Výrobce/značka"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .Group = .Band.Groups("BASICITEM")
            End With
            With .Columns("NazevSkupiny")
                .Header.Caption = "Název"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .Group = .Band.Groups("BASICITEM")
            End With
            With .Columns("Dodavatel")
                .Header.Caption = "Dodavatel"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .Group = .Band.Groups("BASICITEM")
            End With

            'Druhá skupina
            With .Columns("TypKarty")
                .Header.Caption = "Typ položky"
                .CellAppearance.ForeColor = Color.DimGray
                .Group = .Band.Groups("CHAINEDITEM")
            End With
            With .Columns("Kod")
                .Header.Caption = "Číslo skupiny" & vbCrLf & "kat/číslo"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Group = .Band.Groups("CHAINEDITEM")
            End With
            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce/značka"
                .Group = .Band.Groups("CHAINEDITEM")
            End With
            With .Columns("Nazev")
                .Header.Caption = "Název"
                .Group = .Band.Groups("CHAINEDITEM")
            End With
            With .Columns("Popis")
                .Header.Caption = "Popis"
                .Group = .Band.Groups("CHAINEDITEM")
            End With
            With .Columns("Cena")
                .Header.Caption = "Částka"
                ' Always shows two decimal places, with digit groups separated by spaces.
                .Format = "# ### ##0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Group = .Band.Groups("CHAINEDITEM")
            End With
        End With

        'Load appereance da grid
        Me.CtlVzhled1.GridLayout.LoadVzhled(Grd, "VAZANE_PRODUKTY_PREHLED_275BD1AC-FAEB-4E81-83C2-D56A2CB2987A")
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        ' Selection can change by mouse or keyboard, so both handlers refresh the Edit and Delete
        ' buttons.
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete are enabled only while at least one row is selected.
        If Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Double-clicking edits only when exactly one row is selected. Edit reports its own
            ' errors; anything else thrown here is ignored.
            If Grd.Selected.Rows.Count = 1 Then
                Edit()
            End If
        Catch e2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keys match the tool keys set in the designer. Other exceptions, such as Export failures,
    ''' are reported here. Edit and Delete report their own errors.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Add and AddZbozi call the same method and differ only in the Boolean passed to it.
            Select Case e.Tool.Key
                Case "Add"
                    Add(False)
                Case "AddZbozi"
                    Add(True)
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    ' Export writes the grid as it currently stands, not a fresh query.
                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()
            End Select
        Catch e2 As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(e2, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' Set_Tlacitka runs before the toolbar is re-enabled, so Edit and Delete match the
        ' selection in the newly loaded rows.
        Set_Tlacitka()
        UltraToolbarsManager1.Enabled = True
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' Keeps Edit, Delete and Refresh from acting on the grid while it is being refilled.
        UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' A new search re-runs the whole query so the search bar can apply its current criteria.
        Nacist()
    End Sub
End Class
