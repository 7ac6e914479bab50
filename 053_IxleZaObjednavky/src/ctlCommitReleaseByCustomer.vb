' Lists, per customer contact, the order items that still have uncommitted release rows, and lets
' the user commit those releases for selected customers. Nacist loads a per-customer summary into
' Grd for orders of type 1 in the session's centre and its connected centres, due by the end of
' today and inside the configured validity window. The Commit toolbar button runs CommitRelease
' and then Nacist again, so customers whose pending releases were committed no longer match the
' filter and leave the list. CommitRelease checks each selected contact with isFullConfirmed, then
' sends one transactional SQL batch that trims release quantities to what was prepared, stamps
' preparations and releases as committed, and cancels the undelivered remainder where
' StoreBackOrder returns False. Nacist, the @Polozky selection in CommitRelease and
' isFullConfirmed repeat the same WHERE filter, so changing it in only one of them would make the
' grid, the check and the commit disagree.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class ctlCommitReleaseByCustomer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Nacist"
    ''' <summary>
    ''' Rebuilds the grid from the database each time it is called, so it is safe to call again
    ''' after a commit to show the remaining customers.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Each item's ZbyvaDodat is its ordered quantity minus delivered, cancelled and
            ' to-be-dispatched quantities, with nulls taken as 0. Only items with ZbyvaDodat above
            ' 0 and at least one release row without DateCommited are kept. Pocet counts every
            ' joined row, because ISNULL never yields null inside count. Pripraveno counts the
            ' rows that found a matching TransportPrepare record. The Termin bound is today at
            ' 23:59. For example, at 14:37 the hour shifts by -14+23 = 9 to 23:37, then the minute
            ' shifts by -37+59 = 22 to 23:59. An order with no Termin is compared as now and so
            ' always passes.
            Dim cmd As String =
                "
 SELECT       SYSTEM_Kontakty.ID, 
              SYSTEM_Kontakty.ZaraditJako, 
              SYSTEM_Kontakty.NazevFirmy, 
              count(ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0)) AS Pocet, 
              sum(case when OBJEDNAVKY_Polozky_TransportPrepare.ID is null then 0 else 1 end) AS Pripraveno 
 FROM         OBJEDNAVKY WITH (NOLOCK)  
 JOIN         (SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat, ID_Produkt FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID 
 LEFT JOIN    SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID = Polozky.ID_Produkt 
 LEFT JOIN    (SELECT IDPolozka, count(*) AS Pocet FROM OBJEDNAVKY_Polozky_Release WITH (NOLOCK) WHERE DateCommited IS NULL GROUP BY IDPolozka) OBJEDNAVKY_Polozky_Release ON OBJEDNAVKY_Polozky_Release.IDPolozka = Polozky.ID 
 LEFT JOIN    SYSTEM_Kontakty WITH (NOLOCK) ON SYSTEM_Kontakty.ID = OBJEDNAVKY.ID_Kontakt 
 LEFT JOIN    SYSTEM_Kontakty SYSTEM_Kontakty2 WITH (NOLOCK) ON SYSTEM_Kontakty2.ID = OBJEDNAVKY.ID_Prijemce 
 LEFT JOIN	  OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) ON OBJEDNAVKY_Polozky_TransportPrepare.IDPolozkaObjednavky = Polozky.ID 
 WHERE        OBJEDNAVKY.Datum>='16.07.2011 12:42:33' 
			AND OBJEDNAVKY.ID_Typ=1 
		    AND OBJEDNAVKY.ID_Stredisko in (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") 
			AND isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) 
			AND Polozky.id is not null 
			AND Polozky.ZbyvaDodat > 0 
			AND ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0) > 0 
			AND Datum>=" & Database.cSQLDat(Now.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " 
			AND isnull(ID_OdeslaniZpusob,-1) != " & 500 & " 
 GROUP BY     SYSTEM_Kontakty.ID, SYSTEM_Kontakty.ZaraditJako, SYSTEM_Kontakty.NazevFirmy 
 ORDER BY     SYSTEM_Kontakty.NazevFirmy "
            ' The grid columns come from the SELECT list, so renaming a column here also means
            ' updating the names used in InitializeLayout.
            Grd.LoadData(cmd, False)
        Catch ex As Exception
            ' On failure the error is only reported, and the grid keeps whatever it showed before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Grd raises this when it builds its layout from the loaded data. It hides the contact ID and
    ''' sets captions, alignment and widths for the columns that Nacist's SELECT returns.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        With e.Layout.Bands(0)
            ' Column 0 is SYSTEM_Kontakty.ID, the first column in the SELECT, so it is hidden by
            ' position rather than by name.
            .Columns(0).Hidden = True
            .Columns("NazevFirmy").Hidden = False
            .Columns("ZaraditJako").Header.Caption = "Zkratka" & vbCrLf & "odběratele"
            .Columns("NazevFirmy").Header.Caption = "Název" & vbCrLf & "firmy"
            .Columns("Pocet").Header.Caption = "Počet položek"
            .Columns("Pripraveno").Header.Caption = "Připraveno"
            .Columns("Pocet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Pripraveno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("ZaraditJako").Width = 40
            .Columns("NazevFirmy").Width = 100
            .Columns("Pocet").Width = 30
            .Columns("Pripraveno").Width = 30
        End With
    End Sub

    ''' <summary>
    ''' Only the tool with key "Commit" is handled, and any other key is ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Dim Key = CType(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
        Select Case Key
            Case "Commit"
                CommitRelease()
                ' Reloading after the commit makes the committed customers disappear, because
                ' their release rows now carry DateCommited and fail the Pocet > 0 filter.
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' The commit is all-or-nothing. Either every selected customer passes isFullConfirmed and one
    ''' batch runs for all of them, or nothing is written.
    ''' </summary>
    Private Sub CommitRelease()
        ' One command object carries the whole batch. It is closed in Finally on every path,
        ' including the early Exit Sub returns.
        Dim Disposer As New IxlezaSQLCommand
        Try
            ' Both lists hold contact IDs as comma-separated text, for example "12, 40", and are
            ' pasted into SQL IN (...) clauses.
            Dim ListofCommited As String = ""
            Dim ListofBackOrdered As String = ""
            ' Grd.SelectedIDs holds the contact IDs of the selected rows. Each one is checked
            ' before any SQL is written.
            For i As Integer = 0 To Grd.SelectedIDs.Count - 1
                If isFullConfirmed(Grd.SelectedIDs(i)) Then
                    ListofCommited &= If(ListofCommited <> "", ", " & Grd.SelectedIDs(i).ToString, Grd.SelectedIDs(i).ToString)
                    ' StoreBackOrder is called for each fully prepared customer before the batch
                    ' runs. A False result puts the contact on the back-order list, whose
                    ' remaining quantities are cancelled in the batch.
                    If Not Core.NETCore.Partneri.Partner.StoreBackOrder(Grd.SelectedIDs(i)) Then
                        ListofBackOrdered &= If(ListofBackOrdered <> "", ", " & Grd.SelectedIDs(i).ToString, Grd.SelectedIDs(i).ToString)
                    End If
                Else
                    ' A single incompletely prepared customer stops the whole commit, even for
                    ' customers that were already checked in earlier passes of the loop.
                    Ixleza.Controls.UI.MsgboxTranslated("Zákazník není kompletně vychystán.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
            Next

            ' With no selection, nothing is sent to the database. When the list is not empty, the
            ' batch starts with SET XACT_ABORT ON and BEGIN TRAN, and it collects the matching
            ' item IDs into @Polozky using the same filter as Nacist, narrowed to the selected
            ' contacts.
            If ListofCommited = "" Then Exit Sub

            'Release N
            Disposer.CommandText = "SET XACT_ABORT ON; BEGIN TRAN 
 DECLARE @Polozky TABLE (ID bigint) 
 INSERT INTO  @Polozky 
 SELECT       DISTINCT Polozky.ID 
 FROM         OBJEDNAVKY WITH (NOLOCK)  
 JOIN         (SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat, ID_Produkt FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID 
 LEFT JOIN    SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID = Polozky.ID_Produkt 
 LEFT JOIN    (SELECT IDPolozka, count(*) AS Pocet FROM OBJEDNAVKY_Polozky_Release WITH (NOLOCK) WHERE DateCommited IS NULL GROUP BY IDPolozka) OBJEDNAVKY_Polozky_Release ON OBJEDNAVKY_Polozky_Release.IDPolozka = Polozky.ID 
 LEFT JOIN    SYSTEM_Kontakty WITH (NOLOCK) ON SYSTEM_Kontakty.ID = OBJEDNAVKY.ID_Kontakt 
 LEFT JOIN    SYSTEM_Kontakty SYSTEM_Kontakty2 WITH (NOLOCK) ON SYSTEM_Kontakty2.ID = OBJEDNAVKY.ID_Prijemce 
 LEFT JOIN    OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) ON OBJEDNAVKY_Polozky_TransportPrepare.IDPolozkaObjednavky = Polozky.ID 
 WHERE        OBJEDNAVKY.Datum>='16.07.2011 12:42:33' 
            AND OBJEDNAVKY.ID_Typ=1 
            AND OBJEDNAVKY.ID_Stredisko in (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") 
            AND isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) 
            AND Polozky.id is not null 
            AND Polozky.ZbyvaDodat > 0 
            AND ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0) > 0 
            AND Datum>=" & Database.cSQLDat(Now.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " 
            AND isnull(ID_OdeslaniZpusob,-1) != " & 500 & " 
            AND SYSTEM_Kontakty.ID IN (" & ListofCommited & ") 
 UPDATE       OBJEDNAVKY_Polozky_Release 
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
 		                AND o.ID_Kontakt in (" & ListofCommited & ") 
 		                AND op.ID IN (SELECT ID FROM @Polozky) 
              ) dtbl on dtbl.IDRelease = OBJEDNAVKY_Polozky_Release.ID 
 "

            'Update PrepareRelease N
            Disposer.CommandText &= " 
 UPDATE       OBJEDNAVKY_Polozky_TransportPrepare 
 SET          DateCommited = GETDATE(), 
              IDUserCommited = " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDZamestnanec & " 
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
 		                AND o.ID_Kontakt IN (" & ListofCommited & ") 
 		                AND op.ID IN (SELECT ID FROM @Polozky) 
              ) 
 "

            'Cancel N 
            If ListofBackOrdered <> "" Then
                ' Each back-ordered item gets Mnozstvi_Zruseno = Mnozstvi - delivered - the sum of
                ' its uncommitted release quantities. For example, 10 ordered, 2 delivered and 5
                ' released and prepared gives 3 cancelled. This step must come after the release
                ' update, so it reads prepared amounts, and before the commit stamp, because it
                ' only sums rows whose DATECOMMITED is still null.
                Disposer.CommandText &= " 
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
 		                AND o.ID_Kontakt IN (" & ListofBackOrdered & ") 
 		                AND op.ID IN (SELECT ID FROM @Polozky) 
              ) dtbl on dtbl.ID = OBJEDNAVKY_Polozky.ID 
 "
            End If
            'Commit N

            Disposer.CommandText &= " 
 UPDATE       OBJEDNAVKY_Polozky_Release 
 SET          DATECOMMITED = GETDATE(), 
              IDUSERCOMMIT = " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDZamestnanec & " 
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
		                AND o.ID_Kontakt IN (" & ListofCommited & ") 
		                AND op.ID IN (SELECT ID FROM @Polozky) 
              ) 
 "

            ' The commit stamp sets DATECOMMITED and IDUSERCOMMIT on the same releases, and it
            ' must stay last because every earlier step selects releases with DateCommited null.
            ' COMMIT TRAN then closes the transaction that the batch opened.
            Disposer.CommandText &= " COMMIT TRAN "
            ' The statements run in order. First, each uncommitted release's Mnozstvi is set to
            ' the sum of its TransportPrepare quantities, or 0 if it has none; for example, a
            ' release of 8 with preparations of 3 and 2 becomes 5. Next come the TransportPrepare
            ' commit stamps, then the optional cancellation, then the release commit stamp. Under
            ' XACT_ABORT, a runtime error in any statement rolls back the whole batch.
            Disposer.ExecuteNonQuery()
        Catch ex As Exception
            ' When the batch fails, the error is reported and the caller still runs Nacist.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Disposer)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when, for the given contact, every row counted by the Nacist filter has a
    ''' matching TransportPrepare record, which means the Pocet and Pripraveno columns of that
    ''' customer's grid row are equal.
    ''' </summary>
    Private Function isFullConfirmed(ByVal ID As Integer) As Boolean
        Dim Disposer As New IxlezaSQLCommand
        Try
            ' The query is Nacist's query restricted to one contact, and it yields 1 when the
            ' total row count equals the prepared row count, otherwise 0.
            Disposer.CommandText =
                "
 SELECT       CASE WHEN count(ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0)) = sum(case when OBJEDNAVKY_Polozky_TransportPrepare.ID is null then 0 else 1 end) then 1 else 0 end 
 FROM         OBJEDNAVKY WITH (NOLOCK)  
 JOIN         (SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat, ID_Produkt FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID 
 LEFT JOIN    SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID = Polozky.ID_Produkt 
 LEFT JOIN    (SELECT IDPolozka, count(*) AS Pocet FROM OBJEDNAVKY_Polozky_Release WITH (NOLOCK) WHERE DateCommited IS NULL GROUP BY IDPolozka) OBJEDNAVKY_Polozky_Release ON OBJEDNAVKY_Polozky_Release.IDPolozka = Polozky.ID 
 LEFT JOIN    SYSTEM_Kontakty WITH (NOLOCK) ON SYSTEM_Kontakty.ID = OBJEDNAVKY.ID_Kontakt 
 LEFT JOIN    SYSTEM_Kontakty SYSTEM_Kontakty2 WITH (NOLOCK) ON SYSTEM_Kontakty2.ID = OBJEDNAVKY.ID_Prijemce 
 LEFT JOIN	  OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) ON OBJEDNAVKY_Polozky_TransportPrepare.IDPolozkaObjednavky = Polozky.ID 
 WHERE        OBJEDNAVKY.Datum>='16.07.2011 12:42:33' 
			AND OBJEDNAVKY.ID_Typ=1 
		    AND OBJEDNAVKY.ID_Stredisko in (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") 
			AND isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) 
			AND Polozky.id is not null 
			AND Polozky.ZbyvaDodat > 0 
			AND ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0) > 0 
			AND Datum>=" & Database.cSQLDat(Now.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " 
			AND isnull(ID_OdeslaniZpusob,-1) != " & 500 & " 
			AND SYSTEM_Kontakty.ID = " & ID & " 
 GROUP BY     SYSTEM_Kontakty.ID, SYSTEM_Kontakty.ZaraditJako, SYSTEM_Kontakty.NazevFirmy 
 ORDER BY     SYSTEM_Kontakty.NazevFirmy "

            ' If no row matches, ExecuteScalar gives Nothing. Appending "" turns that into an
            ' empty string, Val returns 0, and the result is False.
            Return Val(Disposer.ExecuteScalar & "") = 1

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' A failed query counts as not fully prepared, so CommitRelease shows its message and
            ' commits nothing.
            Return False
        Finally
            Database.Close(Disposer)
        End Try
    End Function
#End Region


End Class
