' Lists the open order lines of the session's IDStredisko, with one grid row for each pairing of a
' line with positive stock of the same product group in another warehouse, and turns the
' quantities entered there into linked Dodavatele and Odberatele orders. Nacist starts an
' asynchronous grid load. When it ends, Navrhnout fills the Objednat column greedily and
' RefreshRowState colors each row by comparing the summed quantity per order line with
' Mnozstvi_Zbyva. btnObjednat_Click checks that something is selected and runs Objednat, which
' creates or reuses one order pair per source and target warehouse in the Objednavky dictionary,
' then commits and optionally prints each pair, and finally reloads the grid. The
' ObjednavkaSelhala flag carries failure from Objednat back to the click handler.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Objednavky
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Warehouse.UI
Imports System.ComponentModel

Public Class frmOrderFromBranch

    ''' <summary>
    ''' Maps a key built by OrderCombination.Key from source and target warehouse IDs to the order
    ''' pair already created for that route, so all rows drawn from one warehouse land in one pair.
    ''' It is never cleared, so entries from earlier Objednat runs in the same form are reused and
    ''' iterated again at commit time.
    ''' </summary>
    Private Objednavky As New SortedDictionary(Of String, OrderCombination)

    ''' <summary>
    ''' Reset to False at the start of each Objednat run and set True only by its exception handler;
    ''' btnObjednat_Click reads it to decide whether to set the dialog result.
    ''' </summary>
    Private ObjednavkaSelhala As Boolean = False

    ''' <summary>
    ''' Holds the two order IDs created together for one source and target warehouse route; -1 marks
    ''' an ID that has not been assigned.
    ''' </summary>
    Private Class OrderCombination

        Public Property IDObjednavkaDodavatel As Integer = -1
        Public Property IDObjednavkaOdberatel As Integer = -1

        ''' <summary>
        ''' Builds the key as source ID, underscore, target ID: source 3 and target 7 give "3_7".
        ''' Because Objednavky is a SortedDictionary of strings, keys sort as text, so "10_7" comes
        ''' before "3_7" when the pairs are committed.
        ''' </summary>
        Public Shared ReadOnly Property Key(ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer) As String
            Get
                Return IDSkladZdroj & "_" & IDSkladCil
            End Get
        End Property

        Public Sub New(ByVal IDObjednavkaDodavatel As Integer, ByVal IDObjednavkaOdberatel As Integer)
            Me.IDObjednavkaDodavatel = IDObjednavkaDodavatel
            Me.IDObjednavkaOdberatel = IDObjednavkaOdberatel
        End Sub

    End Class

    Sub New()
        InitializeComponent()
        Panel1.BringToFront()
        ICaptionEditForm2.Description = Strediska.Stredisko.Nazev(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
        ' Runs after InitializeComponent because it uses the grid; the load it starts completes
        ' later through OnAsyncLoadStart and OnAsyncLoadEnd.
        Nacist()
    End Sub

    ''' <summary>
    ''' Builds the query text and hands it to the grid for asynchronous loading, so nothing after
    ''' LoadDataAsync can rely on grid content. Each open order line is joined to every stock card
    ''' with positive stock of any product sharing its parent group, in warehouses with ID_Level 1
    ''' other than the session's IDSklad. One line therefore expands into one row per such card, and
    ''' several rows share the same ID. Only orders dated at or after 23:59:59 of the day
    ''' DobaPlatnostiObjednavky days before the server date are read, with the date written as
    ''' dd.MM.yyyy text.
    ''' </summary>
    Private Sub Nacist()
        Try

            ' Always False here, so the IIf below always appends the ID_OdeslaniZpusob exclusion
            ' to the order subquery. Mnozstvi_Zbyva is Mnozstvi minus the sum of Mnozstvi_Dodano,
            ' Mnozstvi_Zruseno, Mnozstvi_Expedovat and QTY_Closed, with nulls counted as zero: 10
            ' minus 3, 1, 0 and 0 leaves 6.
            Dim TaskFilter As Boolean = False

            'prribali jsme delivery 07.09.2010
            Dim sql As String = "SELECT TOP 5000 " & _
    "       OBJEDNAVKY_Polozky.ID , " & _
    "       OBJEDNAVKY_Polozky.ID_Produkt,  " & _
    "       OBJEDNAVKY.ID as ID_Objednavka, " & _
    "       OBJEDNAVKY.ID_Kontakt , " & _
    "       ObjednavkyInfo.Meziskladova , " & _
    "       OBJEDNAVKY.Datum, " & _
    "       Dodavatele.ID as ID_Dodavatel ,  " & _
    "		SkladyPobocky.ID as ID_SkladPobocka , " & _
    "      Dodavatele.Dodavatel_Zkratka as Dodavatel_Zkratka ,  " & _
    "       Dodavatele.Nazev as Dodavatel, " & _
    "        v_UZIVATELE_Jmeno.Uzivatel as Zavedl, " & _
    "       OBJEDNAVKY.Poznamka, " & _
    "       Produkty.Kod_Zbozi as KodProduktu, " & _
    "			        CASE WHEN isnull(ObjednavkyInfo.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')'   END as Odberatel,  " & _
    "       Skupiny.Kod_Zbozi as KodSkupiny, " & _
    "       Skupiny.TecDoc_BrandName as Znacka , " & _
    "       SKLAD_CIS_Nazvy.Nazev as NazevSkupiny, " & _
    "		Stredisko.Number + '-' + Stredisko.Nazev as NazevStrediska, " & _
    "		DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, " & _
    "       isnull(Mnozstvi,0.00) - (isnull(Mnozstvi_Dodano,0.00) + isnull(Mnozstvi_Zruseno,0.00) + isnull(Mnozstvi_Expedovat,0.00) + isnull(QTY_Closed,0.00)) as Mnozstvi_Zbyva,  " & _
    "		'' as Status , " & _
    "				1 as Zpracovat , " & _
    "		SkladyPobocky.Number + SkladyPobocky.Name as PobockaSklad, " & _
    "		CASE WHEN isnull(SkladKarty.Stav,0.00) > 0.0 THEN isnull(SkladKarty.Stav,0.00) ELSE 0.00 END as SklademPobocky, " & _
    "		v_SKLAD_MinMax_Group_Season.MJ_Min , " & _
    "		0.00 as Objednat" & _
    " FROM   (SELECT ID,ID_Kontakt,Datum,ID_Prijemce, ID_Uzivatel,Poznamka, ID_Doprava FROM OBJEDNAVKY with (nolock)  WHERE ID_Typ=1 " & IIf(TaskFilter, " ", " AND isnull(ID_OdeslaniZpusob,0) not in (" & 1 & "," & 6 & ") ") & " AND Datum>='" & Format(Core.DateTime.ServerDateTime.ServerDate.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1), "dd.MM.yyyy") & " 23:59:59'  AND OBJEDNAVKY.ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") OBJEDNAVKY  " & _
    "       LEFT JOIN " & _
    "		OBJEDNAVKY ObjednavkyInfo with (nolock) ON ObjednavkyInfo.ID=OBJEDNAVKY.ID " & _
    "       LEFT JOIN " & _
    "       (SELECT ID, ID_Produkt, ID_Objednavka ,Mnozstvi,Mnozstvi_Dodano,Mnozstvi_Zruseno,Mnozstvi_Expedovat, QTY_Closed FROM OBJEDNAVKY_Polozky with (nolock)  WHERE isnull(Uzavreno,0)=0 AND isnull(Objednano,0) in (0,2) AND isnull(Neobjednavat,0)=0)  OBJEDNAVKY_Polozky ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka  " & _
    "       LEFT JOIN " & _
    "       v_KONTAKTY_Nazev  with (nolock) ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID  " & _
    "       LEFT JOIN " & _
    "       (SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=2) Produkty ON OBJEDNAVKY_Polozky.ID_Produkt = Produkty.ID  " & _
    "       LEFT JOIN " & _
    "       (SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi,ID_Nazev, TecDoc_BrandName FROM SKLAD_Produkty  with (nolock) WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent = Skupiny.ID  " & _
    "       LEFT JOIN SKLAD_CIS_Nazvy  on Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
    "       LEFT JOIN " & _
    "       v_KONTAKTY_Nazev Dodavatele  with (nolock) ON Dodavatele.ID = Produkty.ID_Dodavatel  " & _
    "       LEFT JOIN " & _
    "       v_UZIVATELE_Jmeno  with (nolock) ON OBJEDNAVKY.ID_Uzivatel=v_UZIVATELE_Jmeno.ID " & _
    "       LEFT JOIN " & _
    "       SYSTEM_Kontakty Odberatele  with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID " & _
    "       LEFT JOIN " & _
    "       SYSTEM_Kontakty Prijemci  with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID " & _
    "           LEFT JOIN " & _
    "           PROVOZOVNY_CIS_Strediska Stredisko with (nolock) ON Stredisko.ID= ObjednavkyInfo.ID_Stredisko " & _
    "           LEFT JOIN " & _
    "           PROVOZOVNY_CIS_Strediska StrediskoZdroj with (nolock) ON StrediskoZdroj.ID= ObjednavkyInfo.ID_StrediskoZdroj " & _
    "           LEFT JOIN " & _
    "           PROVOZOVNY_CIS_Sklady SkladZdroj with (nolock) ON SkladZdroj.ID= ObjednavkyInfo.ID_SkladZdroj " & _
    "           LEFT JOIN " & _
    "					PROVOZOVNY_CIS_Strediska StrediskoZak with (nolock) ON StrediskoZak.ID= Odberatele.Eshop_IDStredisko " & _
    "					LEFT JOIN " & _
    "					PROVOZOVNY_CIS_Strediska StrediskoPrij with (nolock) ON StrediskoPrij.ID= Prijemci.Eshop_IDStredisko " & _
    "					LEFT JOIN " & _
    "					DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & _
    "		LEFT JOIN " & _
    "		(SELECT MJ_FIFO-isnull(MJ_Rezervace,0.00) as Stav, SKLAD_Produkty.ID_Parent as ID_Skupina , SKLAD_Karty.ID_Sklad  FROM SKLAD_Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt LEFT JOIN PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad WHERE PROVOZOVNY_CIS_Sklady.ID_Level=1 AND SKLAD_Karty.ID_Sklad!=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " ) SkladKarty " & _
    "		LEFT JOIN " & _
    "		PROVOZOVNY_CIS_Sklady SkladyPobocky ON SkladyPobocky.ID= SkladKarty.ID_Sklad " & _
    "		ON SkladKarty.ID_Skupina = Skupiny.ID " & _
    "		LEFT JOIN " & _
    "		v_SKLAD_MinMax_Group_Season ON v_SKLAD_MinMax_Group_Season.ID_Skupina=Skupiny.ID AND v_SKLAD_MinMax_Group_Season.ID_Sklad=SkladKarty.ID_Sklad " & _
    "WHERE		OBJEDNAVKY_Polozky.ID is not null AND " & _
    "			 isnull(ObjednavkyInfo.Meziskladova,0) = 0 AND " & _
    "			SkladKarty.Stav > 0.00  "

            ' The constant columns Status, Zpracovat (1) and Objednat (0.00) give the grid display
            ' and editable columns that start ticked and at zero; Navrhnout fills Objednat once
            ' OnAsyncLoadEnd fires. Because the WHERE keeps only Meziskladova 0, the Odberatel
            ' CASE yields the contact name, and SklademPobocky is always positive.
            Grd.LoadDataAsync(sql, False, Me)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to edits in the two editable columns. Row.Update commits the pending edit before
    ''' anything reads the cell, so RefreshRowState sums the newly typed quantity rather than the
    ''' previous one.
    ''' </summary>
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As UltraWinGrid.CellEventArgs) Handles Grd.CellChange

        If e.Cell.Column.Key = "Objednat" Then
            e.Cell.Row.Update()
            RefreshRowState(e.Cell.Row)
        ElseIf e.Cell.Column.Key = "Zpracovat" Then
            e.Cell.Row.Update()
            ' A value of 1 makes the row's Objednat cell editable; any other value locks it
            ' without clearing the quantity already there.
            If e.Cell.Value = 1 Then
                e.Cell.Row.Cells.Item("Objednat").Activation = Activation.AllowEdit
            Else
                e.Cell.Row.Cells.Item("Objednat").Activation = Activation.NoEdit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes every row. Each call of the other overload scans all rows twice, so this costs
    ''' time proportional to the square of the row count.
    ''' </summary>
    Private Sub RefreshRowState()
        For Each rwrwwiItem As UltraGridRow In Grd.Rows
            RefreshRowState(rwrwwiItem)
        Next
    End Sub

    ''' <summary>
    ''' Recomputes the status of all rows that share NewRow's order-line ID, because those rows
    ''' split one remaining quantity between warehouses. First it sums Objednat over them; Val of
    ''' the value joined with an empty string turns a null or blank cell into 0. The Zpracovat tick
    ''' plays no part in the sum.
    ''' </summary>
    Private Sub RefreshRowState(ByVal NewRow As UltraGridRow)
        Dim TotalOrderQty As Double = 0
        For Each rwrwwiItem As UltraGridRow In Grd.Rows
            If rwrwwiItem.Cells.Item("ID").Value = NewRow.Cells.Item("ID").Value Then
                TotalOrderQty += Val(rwrwwiItem.Cells.Item("Objednat").Value & "")
            End If
        Next

        'WarnRow
        If Grd.DisplayLayout.Appearances.Exists("WarnRow") = False Then
            ' Each named appearance is created on first use and then looked up by name, so later
            ' calls add nothing to the layout.
            Dim ap As New Appearance("WarnRow")
            ap.ForeColor = Color.Crimson
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'WarnCell
        If Grd.DisplayLayout.Appearances.Exists("WarnCell") = False Then
            Dim ap As New Appearance("WarnCell")
            ap.Image = My.Resources.Warning_16
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'OKRow
        If Grd.DisplayLayout.Appearances.Exists("OKRow") = False Then
            Dim ap As New Appearance("OKRow")
            ap.ForeColor = Color.Black
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'OKCell
        If Grd.DisplayLayout.Appearances.Exists("OKCell") = False Then
            Dim ap As New Appearance("OKCell")
            ap.Image = My.Resources.ok_16
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'TooMuchRow
        If Grd.DisplayLayout.Appearances.Exists("TooMuchRow") = False Then
            Dim ap As New Appearance("TooMuchRow")
            ap.ForeColor = Color.DarkGray
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        'TooMuchCell
        If Grd.DisplayLayout.Appearances.Exists("TooMuchCell") = False Then
            Dim ap As New Appearance("TooMuchCell")
            ap.Image = My.Resources.Warning_16
            Grd.DisplayLayout.Appearances.Add(ap)
        End If

        For Each rwrwwiItem As UltraGridRow In Grd.Rows
            If rwrwwiItem.Cells.Item("ID").Value = NewRow.Cells.Item("ID").Value Then
                With rwrwwiItem
                    ' Every sibling row carries the same Mnozstvi_Zbyva, so all of them get the
                    ' same state. With 6 remaining, Objednat values of 4 and 2 give 6 and the OK
                    ' look. A lone 4 gives the crimson warning. Values of 4 and 3 give 7 and the
                    ' dark gray look, which uses the same warning image as the short case. The
                    ' comparisons use exact Double equality.
                    If TotalOrderQty < .Cells.Item("Mnozstvi_Zbyva").Value Then
                        .CellAppearance = Grd.DisplayLayout.Appearances.Item("WarnRow")
                        .Cells.Item("Status").Appearance = Grd.DisplayLayout.Appearances.Item("WarnCell")
                    ElseIf TotalOrderQty = .Cells.Item("Mnozstvi_Zbyva").Value Then
                        .CellAppearance = Grd.DisplayLayout.Appearances.Item("OKRow")
                        .Cells.Item("Status").Appearance = Grd.DisplayLayout.Appearances.Item("OKCell")
                    ElseIf TotalOrderQty > .Cells.Item("Mnozstvi_Zbyva").Value Then
                        .CellAppearance = Grd.DisplayLayout.Appearances.Item("TooMuchRow")
                        .Cells.Item("Status").Appearance = Grd.DisplayLayout.Appearances.Item("TooMuchCell")
                    End If
                End With
            End If
        Next

    End Sub

    ''' <summary>
    ''' Configures the columns when the grid binds. Columns 0 to 12 are hidden by position; in
    ''' Nacist's column order these are ID through KodProduktu, so inserting or reordering select
    ''' items there changes which columns disappear.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True
            .Columns(6).Hidden = True
            .Columns(7).Hidden = True
            .Columns(8).Hidden = True
            .Columns(9).Hidden = True
            .Columns(10).Hidden = True
            .Columns(11).Hidden = True
            .Columns(12).Hidden = True

            .Override.CellClickAction = UltraWinGrid.CellClickAction.EditAndSelectText
            ' Disabled cells such as Status would otherwise draw grayed text; black keeps them
            ' readable, and MJ_Min overrides this with gray.
            .Override.CellAppearance.ForeColorDisabled = Color.Black
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue
            .Override.HotTrackRowAppearance.BackColor = Color.Transparent
            .Override.HotTrackRowAppearance.BackColor2 = Color.Transparent
            .Override.HotTrackRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            e.Layout.Override.RowAlternateAppearance.BackColor = Color.White
            e.Layout.Override.BorderStyleRow = UIElementBorderStyle.None

            ' Zpracovat uses chkZpracovat as its editor and a locked width of 25. Its value drives
            ' the Objednat cell's activation in grd_CellChange and row selection in ValidateOrder
            ' and Objednat.
            With .Columns("Zpracovat")
                .CellActivation = Activation.AllowEdit

                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True

                .EditorComponent = Me.chkZpracovat


                .Header.Caption = ""
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                .CellButtonAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageVAlign = VAlign.Top
                .Width = 25
                .MaxWidth = 25
                .LockedWidth = True
                .MinWidth = 25

                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("Status")
                ' With MergedCellStyle.Never, merging is off for this column and the others given
                ' the evaluator; if it were switched on, CustomMergedCellEvaluator would join
                ' cells of adjacent rows with the same order-line ID.
                .MergedCellStyle = MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator

                ' Status holds no data; RefreshRowState only sets its image through the cell
                ' appearance, and Disabled keeps it from being edited.
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top

                .Header.Caption = ""
                .Width = 25
                .MaxWidth = 25
                .LockedWidth = True
                .MinWidth = 25

                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("Odberatel")
                .MergedCellStyle = MergedCellStyle.Never
                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Odběratel"
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With

            With .Columns("KodSkupiny")
                .MergedCellStyle = MergedCellStyle.Never
                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Číslo" & vbNewLine & "skupiny"
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With

            With .Columns("Znacka")
                .MergedCellStyle = MergedCellStyle.Never
                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Výrobce"
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With

            With .Columns("NazevSkupiny")
                .MergedCellStyle = MergedCellStyle.Never
                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Název položky"
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With

            With .Columns("NazevStrediska")
                .MergedCellStyle = MergedCellStyle.Never

                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Středisko"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .Hidden = True
            End With

            With .Columns("Doprava")
                .MergedCellStyle = MergedCellStyle.Never
                .CellAppearance.TextVAlign = VAlign.Top
                .CellActivation = Activation.NoEdit
                .MergedCellEvaluator = New CustomMergedCellEvaluator
                .Header.Caption = "Doprava" & vbNewLine & "(trasa)"
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With



            With .Columns("Mnozstvi_Zbyva")
                .MergedCellStyle = MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator

                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellActivation = Activation.NoEdit
                .Format = "#0.00"
                .Width = 75
                .Header.Caption = "Objednat" & vbNewLine & "(MJ)"
                .CellAppearance.BackColor = Color.WhiteSmoke
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("PobockaSklad")
                .CellAppearance.TextHAlign = HAlign.Left
                .CellActivation = Activation.NoEdit
                .Header.Caption = "Pobočka"
            End With

            With .Columns("SklademPobocky")
                .CellAppearance.TextHAlign = HAlign.Right
                .CellActivation = Activation.NoEdit
                .Format = "#0.00"
                .Width = 75
                .Header.Caption = "Skladem" & vbNewLine & "(MJ)"
                .AllowRowFiltering = DefaultableBoolean.False
            End With


            With .Columns("MJ_Min")
                .CellAppearance.TextHAlign = HAlign.Right
                .CellActivation = Activation.NoEdit
                ' The parentheses are literal characters of the format, so a minimum of 5 shows as
                ' (5.00).
                .Format = "(#0.00)"
                .Width = 50
                .Header.Caption = "Min" & vbNewLine & "(MJ)"
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ForeColorDisabled = Color.Gray
            End With


            With .Columns("Objednat")
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "#0.00"
                ' The mask allows at most four integer digits and two decimals, so the largest
                ' enterable quantity is 9999.99.
                .MaskInput = "nnnn.nn"
                .CellActivation = Activation.AllowEdit

                .CellAppearance.BackColor = Color.White
                .CellAppearance.TextHAlign = HAlign.Right
                .CellAppearance.FontData.Bold = DefaultableBoolean.True

                .EditorComponent = Me.UltraNumericEditor1


                .Header.Caption = "Objednat" & vbNewLine & "(MJ)"
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                .Width = 75

                .AllowRowFiltering = DefaultableBoolean.False
            End With

        End With


    End Sub


    ''' <summary>
    ''' Makes Up, Down and Enter leave the cell, move to the one above or below and re-enter edit
    ''' mode, so quantities can be typed row after row; Enter behaves like Down. Handled stops the
    ''' grid from also applying its own handling of the key.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Up
                Grd.PerformAction(UltraGridAction.ExitEditMode, False, False)
                Grd.PerformAction(UltraGridAction.AboveCell, False, False)
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode, False, False)

            Case Windows.Forms.Keys.Down
                Grd.PerformAction(UltraGridAction.ExitEditMode, False, False)
                Grd.PerformAction(UltraGridAction.BelowCell, False, False)
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode, False, False)
            Case Windows.Forms.Keys.Enter
                Grd.PerformAction(UltraGridAction.ExitEditMode, False, False)
                Grd.PerformAction(UltraGridAction.BelowCell, False, False)
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode, False, False)

        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Objednat()
        MsgBox("Hotovo")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Navrhnout()
    End Sub

    ''' <summary>
    ''' Proposes quantities from scratch. All Objednat cells are zeroed. Then, for each ID in
    ''' Grd.IDs, the matching rows are visited in grid order, and each takes as much of the still
    ''' uncovered remaining quantity as its stock allows. Because it runs after every load, it
    ''' replaces any quantities typed before a reload.
    ''' </summary>
    Private Sub Navrhnout()

        For Each rwrwwiItem As UltraGridRow In Grd.Rows
            rwrwwiItem.Cells.Item("Objednat").Value = 0
        Next

        For Each IDProduktZbyva As Integer In Grd.IDs
            Dim TotalOrderQty As Double = 0

            For Each rwrwwiItem As UltraGridRow In Grd.Rows
                If rwrwwiItem.Cells.Item("ID").Value = IDProduktZbyva Then
                    ' Suppose 10 remain and the rows have stock 4, then 8. The first row needs 10,
                    ' has 4 and gets 4. The second needs 6, has 8 and gets 6. Any later row needs
                    ' 0 and keeps 0. With stock of 4 and 3, the total stops at 7 and
                    ' RefreshRowState shows the warning.
                    Dim CurrentOrderQty As Double = rwrwwiItem.Cells.Item("Mnozstvi_Zbyva").Value - TotalOrderQty

                    If CurrentOrderQty > 0 Then
                        Dim SkladovaZasobaSkladem As Double = rwrwwiItem.Cells.Item("SklademPobocky").Value

                        If SkladovaZasobaSkladem >= CurrentOrderQty Then 'kryti objednavky
                            rwrwwiItem.Cells.Item("Objednat").Value = CurrentOrderQty
                            TotalOrderQty += CurrentOrderQty
                        ElseIf SkladovaZasobaSkladem < CurrentOrderQty Then 'nekryti objednavky
                            rwrwwiItem.Cells.Item("Objednat").Value = SkladovaZasobaSkladem
                            TotalOrderQty += SkladovaZasobaSkladem
                        End If

                        ' Commits the new value to the bound row before the next row is read.
                        rwrwwiItem.Update()
                    End If
                End If
            Next

        Next

        ' Status looks are refreshed for all rows once, after the whole allocation.
        RefreshRowState()

    End Sub

    ''' <summary>
    ''' Returns True as soon as one row has a positive Objednat and Zpracovat equal to 1, the same
    ''' condition Objednat applies per row. With no such row, or an empty grid, the function name
    ''' keeps its initial False. VB's And evaluates both sides.
    ''' </summary>
    Private Function ValidateOrder() As Boolean
        ValidateOrder = False
        For Each rwrwwiItem As UltraGridRow In Grd.Rows
            If rwrwwiItem.Cells.Item("Objednat").Value > 0 And Val(rwrwwiItem.Cells.Item("Zpracovat").Value & "") = 1 Then
                ValidateOrder = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Runs in two passes. First, every qualifying row adds items to the order pair for its source
    ''' warehouse, creating the pair on first need. Then every pair in Objednavky is committed, and
    ''' the Dodavatele order is printed where Strediska.Stredisko.TiskMeziPobObj is true for the
    ''' Odberatele order's IDStredisko. The button and grid are disabled while it runs and restored
    ''' in Finally.
    ''' </summary>
    Private Sub Objednat()

        Try

            ObjednavkaSelhala = False
            pnProgress.Visible = True
            btnObjednat.Enabled = False
            Grd.Enabled = False

            Dim iPos As Integer = 1
            ' The bar counts all rows, including skipped ones, so it always ends at the row count.
            PG1.Maximum = Grd.Rows.Count

            For Each rworderItem As UltraGridRow In Grd.Rows
                lblProgress.Text = Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "ORDER_CREATE_PROGRESS", "Vytváření objednávek") & " (" & iPos & " - " & Grd.Rows.Count & ")"
                PG1.Value = iPos
                ' DoEvents lets the label and bar repaint inside this loop; the button and grid
                ' were disabled first, so the user cannot start another run or edit rows
                ' meanwhile.
                System.Windows.Forms.Application.DoEvents()
                iPos += 1

                If rworderItem.Cells.Item("Objednat").Value > 0 And Val(rworderItem.Cells.Item("Zpracovat").Value & "") = 1 Then
                    ' Passes the order-line ID, the product, the row's source warehouse
                    ' ID_SkladPobocka and the quantity. The note from txtPoznamka takes effect
                    ' only when a pair is first created.
                    Me.Objednat(rworderItem.Cells.Item("ID").Value, rworderItem.Cells.Item("ID_Produkt").Value, rworderItem.Cells.Item("ID_SkladPobocka").Value, rworderItem.Cells.Item("Objednat").Value, Me.txtPoznamka.Text)
                End If
            Next

            ' Commit happens only after the item pass, so within this pass each pair is committed
            ' once its items have all been added.
            For Each OrderItem As OrderCombination In Objednavky.Values
                Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, OrderItem.IDObjednavkaDodavatel)
                Odberatele.Objednavka.CommitOrderCreated(OrderItem.IDObjednavkaOdberatel)

                Dim IDStrediskoOdberatele As Integer = Odberatele.Objednavka.IDStredisko(OrderItem.IDObjednavkaOdberatel)
                If Strediska.Stredisko.TiskMeziPobObj(IDStrediskoOdberatele) Then
                    Dim PrintDoc As [Shared].Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStrediskoOdberatele))

                    ' TiskMeziPobObj_TiskPresVS picks the route. One route is the virtual printer
                    ' named by TiskMeziPobObj_VSName. The other is the server printer
                    ' TiskMeziPobObj_PrinterName, using the copies, quality and paper source from
                    ' the report's print settings.
                    If Strediska.Stredisko.TiskMeziPobObj_TiskPresVS(IDStrediskoOdberatele) Then
                        Core.Printing.Print.PrintOnVirtualPrinter(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStrediskoOdberatele), OrderItem.IDObjednavkaDodavatel, "", "", "", "", PrintDoc.Copies, Core.Printing.Enums.QryType.OBJEDNAVKY_Dodavatele_GID, Strediska.Stredisko.TiskMeziPobObj_VSName(IDStrediskoOdberatele))
                    Else
                        Core.Printing.Print.PrintOnServer(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStrediskoOdberatele), Setting.SettingForPrint.DocumentSetting(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStrediskoOdberatele)).DocName, OrderItem.IDObjednavkaDodavatel, "", "", "", "", Strediska.Stredisko.TiskMeziPobObj_PrinterName(IDStrediskoOdberatele), PrintDoc.Copies, PrintDoc.Quality, PrintDoc.PaperSource, IDStrediskoOdberatele)
                    End If
                End If


            Next

        Catch ex As Exception
            ' An exception stops both loops. Orders and items created before it stay as they are,
            ' and the flag stops btnObjednat_Click from returning OK.
            ObjednavkaSelhala = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            pnProgress.Visible = False
            btnObjednat.Enabled = True
            Grd.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Adds one grid row's quantity to the order pair for the route from IDSkladZdroj to the
    ''' session's IDSklad, creating the pair first if the route has none yet.
    ''' </summary>
    Private Sub Objednat(ByVal IDPololozka As Integer, ByVal IDProdukt As Integer, ByVal IDSkladZdroj As Integer, ByVal Mnozstvi As Double, ByVal Poznamka As String)

        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(IDProdukt)
        Dim IDSkladCil As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        Dim IDProduktAG As Integer = IDProdukt
        Dim IDSkladovaKartaCil As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProduktAG, IDSkladCil, True)


        Dim IDObjednavkaDodavatel As Integer = -1
        Dim IDObjednavkaOdberatel As Integer = -1

        Dim sKey As String = OrderCombination.Key(IDSkladZdroj, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

        If Not Objednavky.ContainsKey(sKey) Then
            ' The Dodavatele order is created first because the Odberatele order receives its ID.
            ' The pair is stored only after both calls return, so a failure in the second call
            ' leaves no dictionary entry.
            IDObjednavkaDodavatel = Dodavatele.Objednavka.CreateAnotherStore(IDSkladZdroj, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "")
            IDObjednavkaOdberatel = Odberatele.Objednavka.CreateFromAnotherStore(CurrentConnection.mdCurrent.GetCurrentSessionInfo, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, IDSkladZdroj, Poznamka, IDObjednavkaDodavatel)

            Objednavky.Add(sKey, New OrderCombination(IDObjednavkaDodavatel, IDObjednavkaOdberatel))
        Else
            IDObjednavkaDodavatel = Objednavky(sKey).IDObjednavkaDodavatel
            IDObjednavkaOdberatel = Objednavky(sKey).IDObjednavkaOdberatel
        End If

        Dim ObjednanoSkladem As Double = 0
        ' AutoSplitter divides Mnozstvi for IDProdukt in the source warehouse into SplittedItems.
        ' Each item carries its own product and stock card, so the lookups below use
        ' nastupProdukt.IDProdukt rather than IDProdukt. Items with zero quantity add nothing.
        Dim nastupajiciProdukty As New AutoSplitter(IDProdukt, IDSkladZdroj, Mnozstvi, AutoSplitter.NotAvailableBehaviaor.Ignore, False)
        For Each nastupProdukt As AutoSplitterItem In nastupajiciProdukty.SplittedItems

            If nastupProdukt.QtySplitted > 0 Then
                Dim Cena_Skladova As Double = Warehouse.SkladoveKarty.Karta.Cena_Skladova(nastupProdukt.IDSkladKarta)
                ' The Dodavatele item is tied back to the grid's order-line ID through
                ' IDPololozka.
                Dim IDPolozkaDodavatel As Integer = Dodavatele.Objednavka.CreateItem(Produkty.Produkt.IDDodavatel(nastupProdukt.IDProdukt), IDObjednavkaDodavatel, Produkty.Produkt.IDSkupina(nastupProdukt.IDProdukt), nastupProdukt.IDSkladKarta, nastupProdukt.QtySplitted, IDPololozka, True)
                ' The Odberatele item is priced at the source card's Cena_Skladova, passed for
                ' both price arguments, and is then flagged Neobjednavat.
                Dim IDPolozkaOdberatel As Integer = Odberatele.Objednavka.CreateItem(IDObjednavkaOdberatel, nastupProdukt.IDProdukt, nastupProdukt.QtySplitted, 0, Cena_Skladova, Cena_Skladova, 0)
                Odberatele.Objednavka.Neobjednavat(IDPolozkaOdberatel) = True

                ObjednanoSkladem += nastupProdukt.QtySplitted
            End If

        Next

    End Sub


    Private Sub btnObjednat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObjednat.Click
        If ValidateOrder() Then
            Objednat()
            ' Reloads even after a failure, so the grid shows the current state. The load is
            ' asynchronous and ends with Navrhnout proposing quantities again.
            Nacist()
            If Not ObjednavkaSelhala Then
                ' Setting DialogResult closes the form when it was shown as a dialog.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Žádné položky k objednání.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Panel2 stays disabled from load start to load end; Navrhnout runs only once the rows are
    ''' present.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.Panel2.Enabled = True
        Me.Navrhnout()
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.Panel2.Enabled = False
    End Sub

    ''' <summary>
    ''' Tells the grid to merge a column's cells across two rows when both rows carry the same
    ''' order-line ID, whatever column is passed.
    ''' </summary>
    Public Class CustomMergedCellEvaluator
        Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator

        Public Function ShouldCellsBeMerged(ByVal row1 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal row2 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal column As Infragistics.Win.UltraWinGrid.UltraGridColumn) As Boolean Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator.ShouldCellsBeMerged
            ' Return True if cells in specified column of row1 and row2 should be merged
            Dim ID1 As Integer = DirectCast(row1.GetCellValue("ID"), Integer)
            ' DirectCast needs each ID cell to hold a boxed Integer; DBNull or any other type
            ' throws InvalidCastException. Nacist's WHERE keeps ID non-null.
            Dim ID2 As Integer = DirectCast(row2.GetCellValue("ID"), Integer)
            Return ID1 = ID2
        End Function
    End Class


End Class
