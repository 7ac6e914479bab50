' Lists customers whose orders have order-line releases not yet committed, and commits those
' releases for the customers picked in the grid. Nacist fills the grid with one row per customer.
' The grid's layout handler hides the ID column and sets captions and widths. The Commit toolbar
' tool runs CommitRelease on the selected rows and then calls Nacist again. CommitRelease sends
' three or four UPDATE statements as one batch, and their order matters because later statements
' read what earlier ones wrote.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class ctlCommitReleaseByOrder
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Reloads the grid with the current session's customers and their number of order lines
    ''' awaiting commit. A customer drops out of the list once none of its lines has an uncommitted
    ''' release. Any exception goes to the shared error handler instead of reaching the caller.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim sqlstr As String

            ' Branches are the session's own plus those in PROVOZOVNY_PripojeneStrediska, and both
            ' ID values are concatenated into the text. The Termin bound is today at 23:59: at
            ' 14:37 it adds -14+23=9 hours, giving 23:37, then -37+59=22 minutes, giving 23:59. A
            ' null Termin counts as now, so it always passes. The release subquery has one row per
            ' order line, so count() gives lines with at least one uncommitted release, not the
            ' number of releases. The Datum lower bound is now minus DobaPlatnostiObjednavky days.
            sqlstr = "
 SELECT       SYSTEM_Kontakty.ID, 
              SYSTEM_Kontakty.ZaraditJako, 
              SYSTEM_Kontakty.NazevFirmy, 
              count(ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0)) AS Pocet 
 FROM         OBJEDNAVKY WITH (NOLOCK)  
 JOIN         (SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat, ID_Produkt FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID 
 LEFT JOIN    SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID = Polozky.ID_Produkt 
 LEFT JOIN    (SELECT IDPolozka, count(*) AS Pocet FROM OBJEDNAVKY_Polozky_Release WITH (NOLOCK) WHERE DateCommited IS NULL GROUP BY IDPolozka) OBJEDNAVKY_Polozky_Release ON OBJEDNAVKY_Polozky_Release.IDPolozka = Polozky.ID 
 LEFT JOIN    SYSTEM_Kontakty WITH (NOLOCK) ON SYSTEM_Kontakty.ID = OBJEDNAVKY.ID_Kontakt 
 WHERE        OBJEDNAVKY.Datum>='16.07.2011 12:42:33' 
			AND OBJEDNAVKY.ID_Typ=1 
		    AND OBJEDNAVKY.ID_Stredisko in (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") 
			AND isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) 
			AND Polozky.id is not null 
			AND Polozky.ZbyvaDodat > 0 
			AND ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0) > 0 
			AND Datum>=" & Core.NETCore.Database.cSQLDat(Now.AddDays(Core.Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " 
			AND isnull(ID_OdeslaniZpusob,-1) != " & 500 & " 
 GROUP BY     SYSTEM_Kontakty.ID, SYSTEM_Kontakty.ZaraditJako, SYSTEM_Kontakty.NazevFirmy 
 ORDER BY     SYSTEM_Kontakty.NazevFirmy "

            Grd.LoadData(sqlstr, False)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds data. It relies on the column names returned by the query in
    ''' Nacist, so renaming a column alias there breaks this handler.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' With ResizeAllColumns the widths below work as proportions of the grid width
        ' (40:100:30), not as fixed pixels.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Column 0 is SYSTEM_Kontakty.ID, the first column selected. It stays hidden but is
            ' still bound.
            .Columns(0).Hidden = True
            .Columns("NazevFirmy").Hidden = False
            .Columns("ZaraditJako").Header.Caption = "Zkratka" & vbNewLine & "odběratele"
            .Columns("NazevFirmy").Header.Caption = "Název" & vbNewLine & "firmy"
            .Columns("Pocet").Header.Caption = "Počet položek" & vbNewLine & "k potvrzení"
            .Columns("Pocet").CellAppearance.TextHAlign = HAlign.Right

            .Columns("ZaraditJako").Width = 40
            .Columns("NazevFirmy").Width = 100
            .Columns("Pocet").Width = 30

        End With
    End Sub

    ''' <summary>
    ''' After a commit, Nacist reloads the grid so that the committed customers disappear from it.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Commit"
                CommitRelease()
                Nacist()
        End Select
    End Sub
    ''' <summary>
    ''' Commits the pending releases of every customer selected in the grid. All the statements are
    ''' appended to one command text and sent in a single ExecuteNonQuery. Failures go to the error
    ''' handler, and the command is closed in every case.
    ''' </summary>
    Private Sub CommitRelease()
        Dim SQL_Command As New Core.IxlezaSQLCommand

        Dim SQL_Reader() As Data.SqlClient.SqlDataReader = Nothing
        Try

            Dim ids As String
            Dim id_partneri_bo As String
            ids = ""
            id_partneri_bo = ""
            ' Builds a comma-separated ID list for SQL IN clauses, e.g. selected 12 and 40 give
            ' "12, 40". Customers for whom StoreBackOrder returns False are also collected into a
            ' second list.
            For i As Integer = 0 To Grd.SelectedIDs.Count - 1
                ids = ids & IIf(ids <> "", ", ", "") & Grd.SelectedIDs.Item(i).ToString
                If Core.NETCore.Partneri.Partner.StoreBackOrder(Grd.SelectedIDs.Item(i)) = False Then
                    id_partneri_bo = id_partneri_bo & IIf(id_partneri_bo <> "", ", ", "") & Grd.SelectedIDs.Item(i).ToString
                End If
            Next
            ' With nothing selected, no SQL is sent. The Finally block still closes the command.
            If ids = "" Then Exit Sub

            ' Step 1 overwrites each uncommitted release's quantity with the total quantity
            ' prepared for transport against it. A release with no TransportPrepare rows becomes 0
            ' through isnull. This must run before step 3, which reads these new quantities.
            SQL_Command.CommandText =
" UPDATE       OBJEDNAVKY_Polozky_Release 
 SET          MNOZSTVI = dtbl.MnozstviPripravene 
 FROM         OBJEDNAVKY_Polozky_Release 
 INNER JOIN   ( 
              SELECT      o.Cislo_Objednavky, op.Mnozstvi_Zbyva, rel.IDRelease, rel.Mnozstvi MnozstviPuvodni, isnull(tp.Mnozstvi, 0) MnozstviPripravene 
              FROM		OBJEDNAVKY_Polozky op WITH (NOLOCK) 
              LEFT JOIN	OBJEDNAVKY o WITH (NOLOCK) on o.ID = op.ID_Objednavka 
              LEFT JOIN   (
                          SELECT	    IDPolozka,  
                                        ID as IDRelease, 
                                        DATECOMMITED, 
                                        ReleaseGUID,  
                                        SUM(Mnozstvi) Mnozstvi  
                          FROM	    OBJEDNAVKY_Polozky_Release WITH (NOLOCK) 
                          GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED 
                          ) rel on rel.IDPOLOZKA = op.ID 
              LEFT JOIN	SKLAD_Produkty sk WITH (NOLOCK) on sk.ID = op.ID_Produkt 
              LEFT JOIN	( 
                          SELECT      IDPolozkaRelease,  
 	                                Sum(mnozstvi) as Mnozstvi  
                          FROM        OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) 
                          GROUP BY    IDPolozkaRelease 
                          ) tp on tp.IDPolozkaRelease = rel.IDRelease 
              WHERE       rel.DateCommited is null  
 	                AND rel.IDRelease is not null 
 	                AND o.ID_Kontakt in (" & ids & ") 
              ) dtbl on dtbl.IDRelease = OBJEDNAVKY_Polozky_Release.ID 
 "
            ' Step 2 stamps the time and the current user on the transport-prepare rows of those
            ' releases. It selects releases by DateCommited being null, so it must run before step
            ' 4, which sets that date.
            SQL_Command.CommandText &=
" 
 UPDATE       OBJEDNAVKY_Polozky_TransportPrepare 
 SET          DateCommited = GETDATE(), 
              IDUserCommited = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDUser & " 
 WHERE        IDPolozkaRelease IN  
              ( 
              SELECT      rel.IDRelease 
              FROM		OBJEDNAVKY_Polozky op WITH (NOLOCK) 
              LEFT JOIN	OBJEDNAVKY o WITH (NOLOCK) on o.ID = op.ID_Objednavka 
              LEFT JOIN	( 
                          SELECT	    IDPolozka,  
 						                ID as IDRelease, 
 						                DATECOMMITED, 
 						                ReleaseGUID,  
 						                sum(mnozstvi) Mnozstvi  
 			            FROM	    OBJEDNAVKY_Polozky_Release WITH (NOLOCK) 
 			            GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED 
 		                ) rel on rel.IDPOLOZKA = op.ID 
              LEFT JOIN	SKLAD_Produkty sk WITH (NOLOCK) on sk.ID = op.ID_Produkt 
              LEFT JOIN	( 
                          SELECT      IDPolozkaRelease,  
 					                    Sum(mnozstvi) as Mnozstvi  
                          FROM        OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) 
 			                GROUP BY    IDPolozkaRelease 
                          ) tp on tp.IDPolozkaRelease = rel.IDRelease 
              WHERE       rel.DateCommited is null  
 		                AND rel.IDRelease is not null 
 		                AND o.ID_Kontakt IN (" & ids & ") 
              ) 
 "
            ' Step 3 runs only for customers that do not keep back orders. It cancels whatever the
            ' current release will not cover. Example: ordered 10, delivered 2, prepared 5 gives
            ' Mnozstvi_Zruseno = 10 - 2 - 5 = 3. It also filters on uncommitted releases, so it
            ' has to precede step 4.
            If id_partneri_bo <> "" Then
                SQL_Command.CommandText &=
" 
 UPDATE       OBJEDNAVKY_Polozky 
 SET          OBJEDNAVKY_Polozky.Mnozstvi_Zruseno = OBJEDNAVKY_Polozky.Mnozstvi - isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0.0) - dtbl.MnozstviCommited 
 FROM         OBJEDNAVKY_Polozky 
 INNER JOIN   ( 
              SELECT      op.ID, 
                          rel.Mnozstvi as MnozstviCommited 
              FROM		( 
                          SELECT	    distinct p.ID_Objednavka ID 
 				            FROM	    OBJEDNAVKY_Polozky_Release r with (nolock) 
 				            LEFT JOIN   OBJEDNAVKY_Polozky p with (nolock) on p.ID = r.IDPOLOZKA 
 				            ) OBJEDNAVKY 
              LEFT JOIN	OBJEDNAVKY o with (nolock) on o.ID = OBJEDNAVKY.ID 
              LEFT JOIN	OBJEDNAVKY_Polozky op with (nolock) on OBJEDNAVKY.ID = op.ID_Objednavka 
              LEFT JOIN	SKLAD_Produkty sk with (nolock) on sk.ID = op.ID_Produkt 
              LEFT JOIN	( 
                          SELECT	    IDPolozka,  
 						                sum(mnozstvi) Mnozstvi  
 			            FROM	    OBJEDNAVKY_Polozky_Release with (nolock) 
 			            WHERE       DATECOMMITED IS NULL 
 			            GROUP BY    IDPOLOZKA 
 		                ) rel on rel.IDPOLOZKA = op.ID 
              WHERE       rel.Mnozstvi IS NOT NULL 
 		                AND o.ID_Kontakt IN (" & id_partneri_bo & ") 
              ) dtbl on dtbl.ID = OBJEDNAVKY_Polozky.ID 
 "
            End If
            ' Step 4 marks the releases themselves as committed by the current user. Once this
            ' runs, Nacist no longer counts them, and the other steps no longer match them.
            SQL_Command.CommandText &=
" 
 UPDATE       OBJEDNAVKY_Polozky_Release 
 SET          DATECOMMITED = GETDATE(), 
              IDUSERCOMMIT = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDUser & " 
 WHERE        ID IN 
              ( 
              SELECT      rel.IDRelease 
              FROM		OBJEDNAVKY_Polozky op with (nolock) 
              LEFT JOIN	OBJEDNAVKY o with (nolock) on o.ID = op.ID_Objednavka 
              LEFT JOIN	( 
	                        SELECT	    IDPolozka,  
						                ID as IDRelease, 
						                DATECOMMITED, 
						                ReleaseGUID,  
						                SUM(mnozstvi) Mnozstvi  
			            FROM	    OBJEDNAVKY_Polozky_Release with (nolock) 
			            GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED 
		                ) rel on rel.IDPOLOZKA = op.ID 
              LEFT JOIN	SKLAD_Produkty sk with (nolock) on sk.ID = op.ID_Produkt 
              LEFT JOIN	( 
                          SELECT      IDPolozkaRelease,  
	                                Sum(mnozstvi) as Mnozstvi  
                          FROM        OBJEDNAVKY_Polozky_TransportPrepare 
		                GROUP BY    IDPolozkaRelease 
                          ) tp on tp.IDPolozkaRelease = rel.IDRelease 
              WHERE       rel.DateCommited is null  
	                AND rel.IDRelease is not null 
	                AND o.ID_Kontakt IN (" & ids & ") 
              ) 
 "
            SQL_Command.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether the batch succeeded or failed, so the command is always closed.
            Core.NETCore.Database.Close(SQL_Command)
        End Try
    End Sub
End Class
