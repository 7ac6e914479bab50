' Shows in a grid the goods and services bound to one product, and lets the user add, edit,
' delete, export and reload them from a toolbar. The public Nacist stores the product ID and its
' group ID, and then the private Nacist queries the rows, binds them to the grid and updates the
' buttons. When the product is not its own group, the group's rows are loaded as well and flagged
' Locked. The row painting, Set_Tlacitka, Edit and Delete all read that flag to block changes.
' Add, Edit and Delete depend on iIDProdukt, so the public Nacist must run before the toolbar is
' used.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore

Public Class ctlVazaneProdukty

    '// identifikátor produktu, který je editován
    Private iIDProdukt As Integer = -1
    ''' <summary>
    ''' Group product ID for the edited product. It stays -1 until the public Nacist fills it.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' True when the product is its own group. In that case the group's rows are not merged into
    ''' the list a second time.
    ''' </summary>
    Private isTopLevel As Boolean = False


    ''' <summary>
    ''' Konstruktor 
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Načte vázané produkty 
    ''' </summary>
    ''' <param name="IDProdukt">Identifikátor produktu pro načtení</param>
    ''' <remarks></remarks>
    Sub Nacist(ByVal IDProdukt As Integer)
        iIDProdukt = IDProdukt
        ' For example, product 120 in group 100 gives isTopLevel False, so the list also pulls in
        ' rows stored under 100. A product whose group ID equals its own ID counts as top level.
        iIDSkupina = NETCore.Produkty.Produkt.IDSkupina(IDProdukt)

        '// Pokud produkt, nemá u sebe ID_Skupiny, pak to není kniha!!!
        If iIDProdukt <> iIDSkupina Then
            isTopLevel = False
        Else
            isTopLevel = True
        End If

        ' Reloads with the newly stored IDs. The private Nacist reads only the fields, never a
        ' parameter.
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            '// načte data pro dany produkt. pokud je 
            Dim sSQL As String
            ' Locked is 1 for any row owned by a product other than the edited one, which means a
            ' group row. A null ID_Typ counts as 0, shown as 'Služba', and its price is the base
            ' selling price (level 0, no area). Any other type shows 'Zboží' and uses the price
            ' stored on the link row. Quantity defaults to 1.00, and a missing country falls back
            ' to @NoCountryLabel. A group row is dropped when the product links the same item
            ' itself. For example, if 120 links item 7 and group 100 links 7 and 9, the grid shows
            ' 120's 7 unlocked and 100's 9 locked.
            sSQL = "SELECT			SKLAD_Produkty_VazaneProdukty.ID, " & _
                                "	SKLAD_Produkty_VazaneProdukty.ID_Produkt, " & _
                                "	SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany , " & _
                                "	isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0) as ID_Typ,	" & _
                                "	CASE WHEN SKLAD_Produkty_VazaneProdukty.ID_Produkt !=" & iIDProdukt & " THEN 1 ELSE 0 END as Locked, " & _
                                "	'' as ImgLock , " & _
                                "	CASE WHEN isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0)=0 THEN 'Služba' ELSE 'Zboží' END as TypKarty , " & _
                                "	SKLAD_Produkty.Kod_Zbozi as Kod , " & _
                                "	SKLAD_Produkty.TecDoc_BrandName as Vyrobce, " & _
                                "	ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(SKLAD_Produkty.Nazev_2,'')) as Nazev , " & _
                                "	SKLAD_Produkty.Popis as Popis,  " & _
                                "	CASE WHEN isnull(SKLAD_Produkty_VazaneProdukty.ID_Typ,0)=0 THEN SKLAD_Produkty_Ceny.Cena_Prodejni ELSE SKLAD_Produkty_VazaneProdukty.Cena END as Cena, " & _
                                "	Isnull(SKLAD_Produkty_VazaneProdukty.Mnozstvi,1.00) as Mnozstvi, " & _
                                "	isnull(Staty.Val_1,@NoCountryLabel) as Stat " & _
                            "FROM			SKLAD_Produkty_VazaneProdukty " & _
                            "	LEFT JOIN " & _
                            "	SKLAD_Produkty " & _
                            "	ON	SKLAD_Produkty.ID=SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany " & _
                            "	LEFT JOIN " & _
                            "	(SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 ) SKLAD_Produkty_Ceny " & _
                            "	ON SKLAD_Produkty_Ceny.ID_Produkt=SKLAD_Produkty.ID " & _
                            "	LEFT JOIN " & _
                            "	SKLAD_CIS_Nazvy ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
                            "	LEFT JOIN " & _
                            "	a_Ciselnik Staty with (nolock) ON Staty.ID=SKLAD_Produkty_VazaneProdukty.ID_StatPrijemce " & _
                            "WHERE			SKLAD_Produkty_VazaneProdukty.ID_Produkt=" & iIDProdukt & " " & _
                                            IIf(Not isTopLevel, " OR (SKLAD_Produkty_VazaneProdukty.ID_Produkt = " & iIDSkupina & " AND SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany NOT IN (SELECT ID_PRodukt_Vazany FROM SKLAD_Produkty_VazaneProdukty WHERE ID_Produkt=" & iIDProdukt & ") ) ", " ") & " "

            Dim da As SqlClient.SqlDataAdapter
            Dim ds As New DataSet
            da = New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            ' The country label comes from TSaver with a default text. Appending "" makes sure a
            ' string is passed even if the stored value is Nothing.
            da.SelectCommand.Parameters.AddWithValue("@NoCountryLabel", TSaver.LoadObject(Me, "NoCountryLabel", "<libovoný stát>") & "")
            da.Fill(ds, "tbl")
            ' Binding raises InitializeLayout and InitializeRow, which hide the technical columns
            ' and mark the locked rows.
            Grd.SetDataBinding(ds, "tbl")
            NETCore.Database.Close(da)


            ' The grid has just been rebound, so the Edit and Delete state must be recomputed for
            ' the new selection.
            Set_Tlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Zbozi picks the goods dialog when True and the service dialog when False. The new record ID
    ''' is reserved from Database.NewID before the dialog opens and is passed with True as the third
    ''' argument. The grid reloads only when the dialog returns OK. The Finally block disposes
    ''' whichever dialog was created.
    ''' </summary>
    Private Sub Add(ByVal Zbozi As Boolean)
        Dim frm As Form = Nothing
        Dim iID As Integer
        Try
            '// pokud přidáme, pak nejprve musíme získat nové ID pro tabulku, která se bude 
            '// plnit a pak nteprve se zavolá formulář...
            iID = Database.NewID("SKLAD_Produkty_VazaneProdukty")
            If Not Zbozi Then
                '// dialog pro přidání služby...
                frm = New AddVazanyProdukt_Sluzba(iID, iIDProdukt, True)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    '// načte data
                    Nacist()
                End If
            Else
                '// dialog pro přidání zboží...
                frm = New AddVazanyProdukt_Zbozi(iID, iIDProdukt, True)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    '// načte data
                    Nacist()
                End If
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog that matches the selected row's type and passes the existing row ID with
    ''' False. The list reloads only on OK.
    ''' </summary>
    Private Sub Edit()
        Dim frm As Form = Nothing
        Try
            '// editovat můžeme pouze ty, co nejsou uzamčené...
            If Grd.SelectedID("Locked") = 0 Then
                ' Appending "" before Val turns a null type into 0, so it opens as a service.
                ' ID_Typ values other than 0 and 1 open no dialog.
                Select Case Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & "")
                    Case 0
                        '// služby
                        frm = New AddVazanyProdukt_Sluzba(Grd.Selected.Rows(0).Cells("ID").Value, iIDProdukt, False)
                        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            '// načte data
                            Nacist()
                        End If

                    Case 1
                        '// zboží...
                        frm = New AddVazanyProdukt_Zbozi(Grd.Selected.Rows(0).Cells("ID").Value, iIDProdukt, False)
                        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            '// načte data
                            Nacist()
                        End If
                End Select
            Else
                ' Group rows can be changed only on the group's own card, so locked rows stop here
                ' with an explanation.
                Msgbox("Tato vázaná položka je nastavena pro kartu skupiny (katalogovou kartu) a není možné ji zde editovat. Pokud chcete editovat tuto položku, musíte tak učinit v kartě skupiny (katalogové kartě).", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected link row by its ID and reloads the grid. Locked group rows are refused
    ''' with the same message that Edit uses.
    ''' </summary>
    Private Sub Delete()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        If Grd.SelectedID("Locked") = 0 Then
            Try
                ' Val converts the cell value to a number before it is placed into the statement.
                cmd.CommandText = "DELETE SKLAD_Produkty_VazaneProdukty where ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value)
                cmd.ExecuteNonQuery()
                '// načte data
                Nacist()
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Finally
                ' The command is closed whether the delete succeeded or not.
                Database.Close(cmd)
            End Try
        Else
            Msgbox("Tato vázaná položka je nastavena pro kartu skupiny (katalogovou kartu) a není možné ji zde editovat. Pokud chcete editovat tuto položku, musíte tak učinit v kartě skupiny (katalogové kartě).", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Clicking selects a whole row, and only one at a time. Edit and Delete always work on
    ''' Selected.Rows(0).
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        '// skrytý sloupce...
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True

        '// záhlaví sloupců...
        With e.Layout.Bands(0)
            ' ImgLock is an empty text column that exists only to carry the lock icon. It has a
            ' fixed 30 px width, no filter and no sort indicator.
            With .Columns("ImgLock")
                .Header.Caption = ""
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Appearance.Image = My.Resources.lock_16
                .MinWidth = 30
                .MaxWidth = 30
                .AutoSizeMode = ColumnAutoSizeMode.None
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = SortIndicator.None
            End With

            With .Columns("TypKarty")
                .Header.Caption = "Typ"
                .Width = 80
            End With

            With .Columns("Kod")
                .Header.Caption = "Číslo položky"
                .Width = 100
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With


            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Width = 100
            End With


            With .Columns("Nazev")
                .Header.Caption = "Název"
                .Width = 150
            End With

            With .Columns("Popis")
                .Hidden = True
            End With

            With .Columns("Cena")
                .Header.Caption = "Cena" & vbCrLf & "(MJ)"
                ' Shows prices with two decimals and grouped thousands.
                .Format = "# ### ##0.00"
                .Width = 80
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("Mnozstvi")
                .Header.Caption = "Množství"
                .Format = "#0.00"
                .Width = 70
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("Stat")
                .Header.Caption = "Omezit" & vbCrLf & "na stát"
                .Width = 110
            End With
        End With

        ' Stretches all columns so the widths set above fill the grid width proportionally.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
    End Sub

    ''' <summary>
    ''' Disables Edit and Delete when no row is selected or the selected row is a locked group row.
    ''' A null Locked value becomes 0 through Val and so leaves both buttons enabled.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else

            If Val(Grd.SelectedID("Locked") & "") = 1 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar keys. "Add" creates a service and "AddZbozi" creates goods. Exceptions
    ''' from the called methods are reported here as well.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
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
                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()

            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the two named appearances once, on the first row, and then reuses them from the
    ''' layout's collection. Locked rows get the lock image in the ImgLock cell and gray text.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Dim apLockedCell As Appearance
        Dim apLockedRow As Appearance

        If Not Grd.DisplayLayout.Appearances.Exists("apLockedCell") Then
            apLockedCell = New Appearance("apLockedCell")
            apLockedCell.Image = My.Resources.lock_16
            apLockedCell.ImageHAlign = Infragistics.Win.HAlign.Center
            apLockedCell.ImageVAlign = Infragistics.Win.VAlign.Middle
            Grd.DisplayLayout.Appearances.Add(apLockedCell)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("apLockedRow") Then
            apLockedRow = New Appearance("apLockedRow")
            apLockedRow.ForeColor = Color.DimGray
            Grd.DisplayLayout.Appearances.Add(apLockedRow)
        End If

        If e.Row.Cells("Locked").Value = 1 Then
            e.Row.Cells("ImgLock").Appearance = Grd.DisplayLayout.Appearances("apLockedCell")
            e.Row.Appearance = Grd.DisplayLayout.Appearances("apLockedRow")
        End If

    End Sub

    ''' <summary>
    ''' Asynchronous loading can change the selection after binding, so the buttons are refreshed
    ''' again when it finishes.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The grid's edit request goes through Edit, so the same lock check applies.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete in step with the lock state of the newly selected row.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
