' Shows, for one day and one branch, the sales documents and cash receipts together with how their
' fiscal print date relates to their own date, and totals the amounts per state. The constructor
' takes the session's branch, builds the branch popup menu and the amount sum, and the form's Load
' event runs the first query. Nacist builds one SQL UNION over documents and receipts, loads it
' into the grid and then always refreshes the OpenDoc button and the four total labels. Picking a
' branch button or searching in the main bar reloads with the branch held in iIDStredisko.
Imports Core.Translator
Imports Core.NETCore
Imports Core.UI
Imports Ixleza.Controls

Public Class FMControlList
  Inherits Ixleza.Controls.IForm
  ''' <summary>
  ''' Branch whose records are listed; -1 only until the constructor reads the session's branch,
  ''' after which every query filters on it.
  ''' </summary>
  Private iIDStredisko As Integer = -1
  Public Sub New()

    ' Tato metoda je vyžadována pro Návrháře textu.
    InitializeComponent()

    ' Přidejte jakýkoli inicializační kód po volání metody InitializeComponent().
    iIDStredisko = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko


    ' Adds a grid sum over Castka_Celkem, the amount column name that both halves of the UNION end
    ' up sharing.
    IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Format_Currency)

    ' Custom menu whose key "mnKasa" must match the tool key that LoadBranches and Nacist(Integer)
    ' look up; its caption shows the current branch name.
    Dim mnKasa As New Ixleza.Controls.IFormMainBarCustomMenu
    IFormMainBar1.CustomMenus.Add(mnKasa)
    mnKasa.Text = ""
    mnKasa.DropDownMenuKey = "mnKasa"
    mnKasa.IsDropDown = True
    mnKasa.Key = "mnKasa"
    mnKasa.Text = Strediska.Stredisko.Nazev(iIDStredisko, True)
    LoadBranches()
  End Sub

  ''' <summary>
  ''' Fills the mnKasa popup with one state button per branch from Strediska.UI.BranchList, keyed as
  ''' "&lt;id&gt;_BRA" so ToolClick can read the id back.
  ''' </summary>
  Private Sub LoadBranches()
    ' The popup's tool list is emptied first so branches are not listed twice when it is refilled.
    DirectCast(IToolbar1.Tools("mnKasa"), Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Clear()
    ' All branch buttons join one option set created with False, so they behave as a single group
    ' with one branch checked.
    IToolbar1.OptionSets.Add(False, "OptBranch")
    Dim branchIDList As New List(Of Integer)
    branchIDList = Strediska.UI.BranchList
    If branchIDList.Count > 0 Then
      For Each branch As Integer In branchIDList

        ' A tool key can exist only once in the toolbar, so an existing branch tool is reused and
        ' only its caption is refreshed.
        If Not IToolbar1.Tools.Exists(branch & "_BRA") Then
          Dim mnBranch As New Infragistics.Win.UltraWinToolbars.StateButtonTool(branch & "_BRA")
          mnBranch.SharedProps.Caption = Strediska.Stredisko.Nazev(branch, True)
          IToolbar1.Tools.Add(mnBranch)
          mnBranch.OptionSet = IToolbar1.OptionSets("OptBranch")
          ' Marks the branch taken from the session as the checked one.
          If iIDStredisko = branch Then mnBranch.Checked = True
        Else
          IToolbar1.Tools.Item(branch & "_BRA").SharedProps.Caption = Strediska.Stredisko.Nazev(branch, True)
        End If
        DirectCast(IToolbar1.Tools("mnKasa"), Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.AddTool(branch & "_BRA")
      Next
    End If
  End Sub
  Private Sub FMControlList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Lets pending window messages, such as painting, run before the blocking query.
    Application.DoEvents()
    Nacist()
  End Sub
  ''' <summary>
  ''' Switches to another branch: stores it, renames the menu caption and reloads the grid.
  ''' </summary>
  Private Sub Nacist(ByVal IDStredisko As Integer)
    iIDStredisko = IDStredisko
    IFormMainBar1.CustomMenus("mnKasa").Text = Strediska.Stredisko.Nazev(iIDStredisko, True)
    Nacist()
  End Sub
  Private Sub Nacist()


    Try
      Dim sSQL As String = ""
      ' @Datum is the main bar's DateFrom as a datetime. Every filter below compares only day,
      ' month and year, so a DateFrom of 15.03. 14:30 matches records at any time of that day.
      sSQL &= " declare @Datum DateTime ; SET @Datum = dateadd(day,0," & Database.cSQLDat(IFormMainBar1.DateFrom) & ") " & ControlChars.Lf
      sSQL &= "  " & ControlChars.Lf
      sSQL &= " select	id,  " & ControlChars.Lf
      sSQL &= " 		InDoc, " & ControlChars.Lf
      sSQL &= " 		Stav as IDStav, " & ControlChars.Lf
      sSQL &= " 		RecordType, " & ControlChars.Lf
      sSQL &= " 		Cislo,  " & ControlChars.Lf
      sSQL &= " 		Datum , " & ControlChars.Lf
      sSQL &= " 		Nazev ,  " & ControlChars.Lf
      sSQL &= " 		FiskalComputerName ,  " & ControlChars.Lf
      sSQL &= " 		Stredisko ,  " & ControlChars.Lf
      sSQL &= " 		FiskalPrintDate  , " & ControlChars.Lf
      sSQL &= " 		isnull(Castka_Celkem,0.00) as Castka_Celkem , " & ControlChars.Lf
      ' The numeric state stays available as IDStav for CountValues. The expression from
      ' TSQLFMRecordControlStates supplies the Stav column that the grid formats.
      sSQL &= " 		" & Core.Translator.TSQLFMRecordControlStates("Stav", "Stav") & "  " & ControlChars.Lf
      sSQL &= "FROM	(" & ControlChars.Lf
      sSQL &= " select	Doklady.id,  " & ControlChars.Lf
      ' InDoc 2 marks rows from doklady. OpenDocument uses this value to choose how to open the
      ' row.
      sSQL &= " 		2 as InDoc, " & ControlChars.Lf
      sSQL &= " 		Strediska.ID as IDStredisko, " & ControlChars.Lf
      sSQL &= " 		Typy.Nazev + ' - ' + druhy.Zkratka  as RecordType, " & ControlChars.Lf
      sSQL &= " 		DOKLADY.Cislo_Dokladu as Cislo,  " & ControlChars.Lf
      sSQL &= " 		DOKLADY.Datum , " & ControlChars.Lf
      sSQL &= " 		Partneri.Nazev ,  " & ControlChars.Lf
      sSQL &= " 		FiskalComputerName ,  " & ControlChars.Lf
      sSQL &= " 		FiskalPrintDate  , " & ControlChars.Lf
      sSQL &= " 		doklady.Castka_Celkem , " & ControlChars.Lf
      ' State for documents. If printed on fiscal, the code is 0 when both print date and document
      ' date fall on @Datum, 2 when only the document date does, and 3 when only the print date
      ' does. Anything else is 1; a null FiskalPrintDate makes all three tests unknown, so it also
      ' lands in 1. Not printed, including a null flag, gives 4.
      sSQL &= " 			CASE WHEN PrintedOnFiskal = 1 THEN " & ControlChars.Lf
      sSQL &= " 				CASE  " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) != day(@Datum) or month(FiskalPrintDate) != month(@Datum) or year(FiskalPrintDate) != year(@Datum)) AND " & _
          " (day(@Datum) = day(DOKLADY.Datum) and month(@Datum) = month(DOKLADY.Datum) and year(@Datum) = year(DOKLADY.Datum)) THEN 2 " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) = day(@Datum) and month(FiskalPrintDate) = month(@Datum) and year(FiskalPrintDate) = year(@Datum)) AND " & _
          " (day(@Datum) != day(DOKLADY.Datum) or month(@Datum) != month(DOKLADY.Datum) or year(@Datum) != year(DOKLADY.Datum)) THEN 3 " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) = day(@Datum) and month(FiskalPrintDate) = month(@Datum) and year(FiskalPrintDate) = year(@Datum)) AND " & _
          " (day(@Datum) = day(DOKLADY.Datum) and month(@Datum) = month(DOKLADY.Datum) and year(@Datum) = year(DOKLADY.Datum)) THEN 0 " & ControlChars.Lf
      sSQL &= " 				ELSE	 " & ControlChars.Lf
      sSQL &= " 					1 " & ControlChars.Lf
      sSQL &= " 				END " & ControlChars.Lf
      sSQL &= " 			ELSE " & ControlChars.Lf
      sSQL &= " 				4 " & ControlChars.Lf
      sSQL &= " 			END as Stav, " & ControlChars.Lf
      sSQL &= " 			Strediska.Number + '-'  + Strediska.Nazev as Stredisko " & ControlChars.Lf
      sSQL &= " from	doklady  " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		DOKLADY_CIS_Typy Typy ON Typy.ID = doklady.ID_TypDokladu  " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		DOKLADY_CIS_Druhy Druhy ON Druhy.ID = doklady.ID_DruhDokladu  " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		v_KONTAKTY_Nazev Partneri on Partneri.ID = doklady.ID_Kontakt   " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		PROVOZOVNY_CIS_Strediska Strediska on Strediska.ID = doklady.ID_Stredisko   " & ControlChars.Lf
      ' Only documents with ID_TypDokladu 2 and ID_DruhDokladu 6 whose print date or document date
      ' is on @Datum are listed.
      sSQL &= " where	doklady.ID_TypDokladu = 2 and  " & ControlChars.Lf
      sSQL &= " 		doklady.ID_DruhDokladu = 6 and  " & ControlChars.Lf
      sSQL &= " 		((day(FiskalPrintDate) = day(@Datum) and " & _
          " month(FiskalPrintDate) = month(@Datum) and " & _
          " year(FiskalPrintDate) = year(@Datum)) OR " & ControlChars.Lf
      sSQL &= " 		(day(Datum) = day(@Datum) and month(Datum) = month(@Datum) and " & _
        " year(Datum) = year(@Datum))) " & ControlChars.Lf
      sSQL &= "  " & ControlChars.Lf
      ' UNION takes its column names from the first select, so InCash and castka below arrive as
      ' InDoc and Castka_Celkem. Plain UNION also drops fully identical rows.
      sSQL &= " UNION " & ControlChars.Lf
      sSQL &= "  " & ControlChars.Lf
      sSQL &= " select	DOKLADY_PrijmoveDoklady.id,  " & ControlChars.Lf
      ' Receipt rows carry 1 in the InDoc column.
      sSQL &= " 		1 as InCash, " & ControlChars.Lf
      sSQL &= " 		Strediska.ID as IDStredisko, " & ControlChars.Lf
      sSQL &= " 		'Pokladní doklad (' + Druhy.Nazev + ')' as RecordType, " & ControlChars.Lf
      sSQL &= " 		DOKLADY_PrijmoveDoklady.Cislo as Cislo, " & ControlChars.Lf
      sSQL &= " 		DOKLADY_PrijmoveDoklady.Datum , " & ControlChars.Lf
      ' A receipt without a contact gets the fixed name 'Osoba' instead of null.
      sSQL &= " 		isnull(Partneri.Nazev,'Osoba') as Nazev ,  " & ControlChars.Lf
      sSQL &= " 		FiskalComputerName ,  " & ControlChars.Lf
      sSQL &= " 		FiskalPrintDate  , " & ControlChars.Lf
      ' Receipts with ID_Druh 2 are negated, so a Castka of 500 shows as -500 and lowers every
      ' sum.
      sSQL &= " 		CASE WHEN DOKLADY_PrijmoveDoklady.ID_Druh =2 THEN DOKLADY_PrijmoveDoklady.Castka * -1 ELSE DOKLADY_PrijmoveDoklady.Castka END as castka , " & ControlChars.Lf
      ' Receipts matched by the TypDokladu subquery to a document of the same type and kind get
      ' state 5, which the outer WHERE removes. Unmatched receipts get the same 0–4 rules as
      ' documents.
      sSQL &= " 		CASE WHEN isnull(TypDokladu.IDDoklad,0)  < = 0 THEN " & ControlChars.Lf
      sSQL &= " 			CASE WHEN PrintedOnFiskal = 1 THEN " & ControlChars.Lf
      sSQL &= " 				CASE  " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) != day(@Datum) or month(FiskalPrintDate) != month(@Datum) or year(FiskalPrintDate) != year(@Datum)) AND " & _
          " (day(@Datum) = day(DOKLADY_PrijmoveDoklady.Datum) and month(@Datum) = month(DOKLADY_PrijmoveDoklady.Datum) and year(@Datum) = year(DOKLADY_PrijmoveDoklady.Datum)) THEN 2 " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) = day(@Datum) and month(FiskalPrintDate) = month(@Datum) and year(FiskalPrintDate) = year(@Datum)) AND " & _
          " (day(@Datum) != day(DOKLADY_PrijmoveDoklady.Datum) or month(@Datum) != month(DOKLADY_PrijmoveDoklady.Datum) or year(@Datum) != year(DOKLADY_PrijmoveDoklady.Datum)) THEN 3 " & ControlChars.Lf
      sSQL &= " 					WHEN (day(FiskalPrintDate) = day(@Datum) and month(FiskalPrintDate) = month(@Datum) and year(FiskalPrintDate) = year(@Datum)) AND " & _
          " (day(@Datum) = day(DOKLADY_PrijmoveDoklady.Datum) and month(@Datum) = month(DOKLADY_PrijmoveDoklady.Datum) and year(@Datum) = year(DOKLADY_PrijmoveDoklady.Datum)) THEN 0 " & ControlChars.Lf
      sSQL &= " 				ELSE	 " & ControlChars.Lf
      sSQL &= " 					1 " & ControlChars.Lf
      sSQL &= " 				END " & ControlChars.Lf
      sSQL &= " 			ELSE " & ControlChars.Lf
      sSQL &= " 				4 " & ControlChars.Lf
      sSQL &= " 			END " & ControlChars.Lf
      sSQL &= " 		ELSE " & ControlChars.Lf
      sSQL &= " 			5 " & ControlChars.Lf
      sSQL &= " 		END as Stav, " & ControlChars.Lf
      sSQL &= " 		Strediska.Number + '-'  + Strediska.Nazev as Stredisko " & ControlChars.Lf
      sSQL &= " from	DOKLADY_PrijmoveDoklady  " & ControlChars.Lf
      sSQL &= " 		JOIN " & ControlChars.Lf
      ' Inner join, so only receipts whose ID_Druh is 1 or 2 appear at all.
      sSQL &= " 		(SELECT * from DOKLADY_PrijmoveDoklady_Druhy where id in (1,2)) Druhy ON Druhy.ID = DOKLADY_PrijmoveDoklady.ID_Druh  " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		v_KONTAKTY_Nazev Partneri on Partneri.ID = DOKLADY_PrijmoveDoklady.ID_Kontakt   " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      ' Groups by ID_Uhrada and takes max(DOKLADY.ID), so each receipt joins at most one row and
      ' the join adds no duplicates.
      sSQL &= " 		(SELECT DOKLADY_Uhrady.ID_Uhrada, max(DOKLADY.ID) as IDDoklad from DOKLADY_Uhrady JOIN DOKLADY ON DOKLADY_Uhrady.ID_Doklad=DOKLADY.ID where ID_TypDokladu = 2 and ID_DruhDokladu = 6 and DOKLADY_Uhrady.ID_Uhrada_Typ in (2,20)  GROUP BY DOKLADY_Uhrady.ID_Uhrada ) TypDokladu on TypDokladu.ID_Uhrada =  DOKLADY_PrijmoveDoklady.ID  " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      sSQL &= " 		UZIVATELE on Uzivatele.ID = DOKLADY_PrijmoveDoklady.ID_Uzivatel   " & ControlChars.Lf
      sSQL &= " 		LEFT JOIN " & ControlChars.Lf
      ' A receipt's branch comes from the branch set on its user, not from the receipt itself.
      sSQL &= " 		PROVOZOVNY_CIS_Strediska Strediska on Strediska.ID = UZIVATELE.set_ID_Stredisko   " & ControlChars.Lf
      sSQL &= " where	(day(FiskalPrintDate) = day(@Datum) and " & _
          "month(FiskalPrintDate) = month(@Datum) and " & _
          "year(FiskalPrintDate) = year(@Datum)) " & ControlChars.Lf
      sSQL &= " 		OR " & ControlChars.Lf
      sSQL &= " 		(day(DOKLADY_PrijmoveDoklady.Datum) = day(@Datum) and month(DOKLADY_PrijmoveDoklady.Datum) = month(@Datum) and year(DOKLADY_PrijmoveDoklady.Datum) = year(@Datum)) " & ControlChars.Lf
      sSQL &= " 		) DTBL " & ControlChars.Lf
      ' Drops the receipts marked 5 and keeps only rows of the current branch.
      sSQL &= "WHERE	Stav !=" & 5 & " " & ControlChars.Lf
      sSQL &= "		AND IDStredisko=" & iIDStredisko & " " & ControlChars.Lf


      ' The query is rebuilt from the current date and branch on every call.
      IxleZaGrid1.LoadData(sSQL, True)


    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    Finally
      ' Runs even when the query fails, so the button state and totals always match whatever the
      ' grid holds.
      SetButtonLayout()
      CountValues()
    End Try
  End Sub
  ''' <summary>
  ''' Sums Castka_Celkem by IDStav into four labels. States 0, 1 and 3 count as written, 3 also as
  ''' previous day, 2 as written on another day and 4 as not written. Example: rows in states 0:100,
  ''' 3:50 and 2:30 give 150, 50, 30 and 0.
  ''' </summary>
  Private Sub CountValues()
    Try
      Dim zapsano As Double = 0
      Dim predesly_den As Double = 0
      Dim zapsano_jiny_den As Double = 0
      Dim nezapsano As Double = 0
      ' Takes the data rows beneath any group-by rows, since the grid allows Outlook-style
      ' grouping.
      For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows.GetAllNonGroupByRows
        Select Case CInt(row.Cells("IDStav").Value)
          Case 0
            zapsano += row.Cells("Castka_Celkem").Value
          Case 1
            zapsano += row.Cells("Castka_Celkem").Value
          Case 2
            zapsano_jiny_den += row.Cells("Castka_Celkem").Value
          Case 3
            zapsano += row.Cells("Castka_Celkem").Value
            predesly_den += row.Cells("Castka_Celkem").Value
          Case 4
            nezapsano += row.Cells("Castka_Celkem").Value
        End Select
      Next
      ' Any non-zero total, including a negative one, is shown in crimson; zero is shown in dark
      ' gray.
      If zapsano <> 0 Then
        lblFMWrited.Appearance.ForeColor = Color.Crimson
      Else
        lblFMWrited.Appearance.ForeColor = Color.FromArgb(64, 64, 64)
      End If
      If predesly_den <> 0 Then
        LblDocOtherDay.Appearance.ForeColor = Color.Crimson
      Else
        LblDocOtherDay.Appearance.ForeColor = Color.FromArgb(64, 64, 64)
      End If
      If zapsano_jiny_den <> 0 Then
        lblFMOtherDay.Appearance.ForeColor = Color.Crimson
      Else
        lblFMOtherDay.Appearance.ForeColor = Color.FromArgb(64, 64, 64)
      End If
      If nezapsano <> 0 Then
        lblFMNotWritten.Appearance.ForeColor = Color.Crimson
      Else
        lblFMNotWritten.Appearance.ForeColor = Color.FromArgb(64, 64, 64)
      End If
      ' The same number pattern as the grid's amount column is used, with ",-" appended.
      lblFMWrited.Text = Format(zapsano, "# ### ##0.00") & ",-"
      LblDocOtherDay.Text = Format(predesly_den, "# ### ##0.00") & ",-"
      lblFMOtherDay.Text = Format(zapsano_jiny_den, "# ### ##0.00") & ",-"
      lblFMNotWritten.Text = Format(nezapsano, "# ### ##0.00") & ",-"
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    End Try

  End Sub


  Private Sub IFormMainBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormMainBar1.Click

  End Sub

  ''' <summary>
  ''' Searching in the main bar reloads with the current date and branch.
  ''' </summary>
  Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
    Nacist()
  End Sub

  ''' <summary>
  ''' Sets the default look of the grid each time its layout is initialized.
  ''' </summary>
  Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
    With e.Layout
      .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
      .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      With .Bands(0)
        ' Columns 0 to 2 are id, InDoc and IDStav in the order of the select. They are needed by
        ' code but not shown.
        .Columns(0).Hidden = True
        .Columns(1).Hidden = True
        .Columns(2).Hidden = True
        With .Columns("Stav")
          .Header.VisiblePosition = 1
          .Header.Caption = "Stav záznamu"
          .Width = 250
          .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End With
        With .Columns("RecordType")
          .Header.VisiblePosition = 2
          .Header.Caption = "Typ záznamu"
        End With
        With .Columns("Cislo")
          .Header.VisiblePosition = 3
          .Header.Caption = "Číslo záznamu" & vbNewLine & "(dokladu)"
        End With
        With .Columns("Datum")
          .Header.VisiblePosition = 4
          .Header.Caption = "Datum" & vbNewLine & "(vystavení dokladu)"
          .Format = "dd.MM.yyyy HH:mm"
        End With
        With .Columns("FiskalPrintDate")
          .Header.VisiblePosition = 5
          .Header.Caption = "Datum" & vbNewLine & "(tisk přes FM)"
          .Format = "dd.MM.yyyy HH:mm"
        End With
        With .Columns("Nazev")
          .Header.VisiblePosition = 6
          .Header.Caption = "Odběratel/dodavatel"
        End With
        With .Columns("FiskalComputerName")
          .Header.VisiblePosition = 7
          .Header.Caption = "FM pokladna"
        End With
        With .Columns("Stredisko")
          .Header.VisiblePosition = 8
          .Header.Caption = "Středisko"
        End With
        With .Columns("Castka_Celkem")
          .Header.VisiblePosition = 9
          .Format = "# ### ##0.00"
          .Header.Caption = "Částka"
          .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
          .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End With
      End With
    End With
    ' The stored layout under this key is loaded after the defaults above are set.
    CtlVzhled1.LoadVzhled(IxleZaGrid1, "FM_MODULSE_CONTROL_LIST_V7_2015_48")

  End Sub
  Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
    ' Branch tool keys look like "12_BRA"; Val reads the leading digits, so this reloads branch
    ' 12.
    If e.Tool.Key.Contains("_BRA") Then
      Nacist(Val(e.Tool.Key))
    End If
    Select Case e.Tool.Key
      Case "Export"
        Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
      Case "OpenDoc"
        OpenDocument()
    End Select
  End Sub
  Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
    OpenDocument()
  End Sub

  ''' <summary>
  ''' Opens the selected row according to its InDoc value: 1 opens a cash receipt through
  ''' PokladniDoklad, 2 opens a document through UniversalController, and any other value does
  ''' nothing.
  ''' </summary>
  Private Sub OpenDocument()
    Select Case IxleZaGrid1.SelectedID("InDoc")
      Case 1
        Dim pokladni_doklad As Core.NETCore.Pokladna.PokladniDoklad = Core.NETCore.Pokladna.PokladniDoklad.GetInterface
        pokladni_doklad.Open(IxleZaGrid1.SelectedID)
      Case 2
        Core.NETCore.Doklady.UniversalController.Open(IxleZaGrid1.SelectedID)
    End Select

  End Sub

  ''' <summary>
  ''' OpenDoc is enabled only when exactly one row is selected; it is disabled for no selection or
  ''' several.
  ''' </summary>
  Private Sub SetButtonLayout()
    If IxleZaGrid1.SelectedIDs.Count = 1 Then
      IToolbar1.Tools("OpenDoc").SharedProps.Enabled = True
    Else
      IToolbar1.Tools("OpenDoc").SharedProps.Enabled = False
    End If
  End Sub
  Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
    SetButtonLayout()
  End Sub
End Class
