' Shows, per supplier, how many open order items of the current centre and its connected centres
' still have releases without DateCommited, and commits those releases for the suppliers selected
' in the grid. Nacist fills the grid from one grouped query. The Commit toolbar button runs
' CommitRelease and then Nacist again, so suppliers with nothing left to commit drop out of the
' list. CommitRelease turns the grid selection into a supplier ID list and sends one transactional
' batch. The batch rewrites each release quantity from its transport preparation, then stamps the
' preparations and the releases as committed. PodminkyObjednavky repeats Nacist's order filters
' for that batch.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core
Imports Core.CurrentConnection
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.Setting

Public Class ctlCommitReleaseBySupplier

#Region " Metody pro načtení dat "
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Fills the grid with one row per supplier: its ID, abbreviation, company name and the number
    ''' of order items that still have something to deliver and at least one uncommitted release.
    ''' Errors go to ErrorHandler instead of the caller.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' The release subquery is grouped by IDPolozka, so each item joins at most one row and
            ' Pocet counts items, not releases. Remaining quantity is Mnozstvi minus delivered,
            ' cancelled and to-be-dispatched amounts, with nulls as 0: 10 - 4 - 1 - 2 = 3 keeps
            ' the item. The Termin bound moves now to 23:59 of today, keeping the seconds, so
            ' 14:20:45 becomes 23:59:45, and an order without Termin always passes. Items whose
            ' product has no supplier fall into a row with a null supplier ID.
            Dim tSQL As String = "" & _
             vbCrLf & " SELECT       SYSTEM_Kontakty.ID, " & _
             vbCrLf & "              SYSTEM_Kontakty.JeDodavatel_Zkratka, " & _
             vbCrLf & "              SYSTEM_Kontakty.NazevFirmy, " & _
             vbCrLf & "              count(ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0)) AS Pocet " & _
             vbCrLf & " FROM         OBJEDNAVKY WITH (NOLOCK)  " & _
             vbCrLf & " JOIN         (SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat, ID_Produkt FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID " & _
             vbCrLf & " LEFT JOIN    SKLAD_Produkty WITH (NOLOCK) ON SKLAD_Produkty.ID = Polozky.ID_Produkt " & _
             vbCrLf & " LEFT JOIN    (SELECT IDPolozka, count(*) AS Pocet FROM OBJEDNAVKY_Polozky_Release WITH (NOLOCK) WHERE DateCommited IS NULL GROUP BY IDPolozka) OBJEDNAVKY_Polozky_Release ON OBJEDNAVKY_Polozky_Release.IDPolozka = Polozky.ID " & _
             vbCrLf & " LEFT JOIN    SYSTEM_Kontakty WITH (NOLOCK) ON SYSTEM_Kontakty.ID = SKLAD_Produkty.ID_Dodavatel " & _
             vbCrLf & " WHERE        OBJEDNAVKY.Datum>='16.07.2011 12:42:33' " & _
             vbCrLf & "			AND OBJEDNAVKY.ID_Typ=1 " & _
             vbCrLf & "		    AND OBJEDNAVKY.ID_Stredisko in (SELECT " & mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
             vbCrLf & "			AND isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) " & _
             vbCrLf & "			AND Polozky.id is not null " & _
             vbCrLf & "			AND Polozky.ZbyvaDodat > 0 " & _
             vbCrLf & "			AND ISNULL(OBJEDNAVKY_Polozky_Release.Pocet, 0) > 0 " & _
             vbCrLf & "			AND Datum>=" & cSQLDat(Now.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " " & _
             vbCrLf & "			AND isnull(ID_OdeslaniZpusob,-1) != " & 500 & " " & _
             vbCrLf & " GROUP BY     SYSTEM_Kontakty.ID, SYSTEM_Kontakty.JeDodavatel_Zkratka, SYSTEM_Kontakty.NazevFirmy " & _
             vbCrLf & " ORDER BY     SYSTEM_Kontakty.NazevFirmy "

            Grd.LoadData(tSQL, False)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region " Grd události "
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' ResizeAllColumns scales the columns to fill the grid width, so the widths set below act
        ' as proportions of 40:100:30 rather than fixed sizes.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Column 0 is SYSTEM_Kontakty.ID, the first column the query selects; it is hidden
            ' from view but stays in the row.
            .Columns(0).Hidden = True
            .Columns("NazevFirmy").Hidden = False

            .Columns("JeDodavatel_Zkratka").Header.Caption = "Zkratka" & vbCrLf & "dodavatele"
            .Columns("NazevFirmy").Header.Caption = "Název" & vbCrLf & "firmy"
            .Columns("Pocet").Header.Caption = "Počet položek" & vbCrLf & "k potvrzení"

            .Columns("Pocet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("JeDodavatel_Zkratka").Width = 40
            .Columns("NazevFirmy").Width = 100
            .Columns("Pocet").Width = 30
        End With
    End Sub

#End Region

#Region " Toolbar "
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        ' CommitRelease handles its own errors, so Nacist always reloads afterwards. The reload
        ' drops suppliers whose releases were all committed, because Nacist only counts releases
        ' with no DateCommited.
        Select Case e.Tool.Key
            Case "Commit"
                CommitRelease()
                Nacist()
                Me.Refresh()
        End Select
    End Sub
#End Region
#Region " Commit release "
    ''' <summary>
    ''' Order conditions of the list in Nacist, for the order alias o below.
    ''' </summary>
    Private Function PodminkyObjednavky() As String
        ' Starts with AND so it can be appended after an existing WHERE condition. The Datum lower
        ' bound is now minus DobaPlatnostiObjednavky days, so with 30 only orders from the last 30
        ' days count. A null ID_OdeslaniZpusob becomes -1 and is never excluded by the != 500
        ' test. These lines must stay in step with Nacist's WHERE clause, so that the commit
        ' touches the orders the grid counts.
        Return "" & _
          vbCrLf & "		                AND o.Datum>='16.07.2011 12:42:33' " & _
          vbCrLf & "		                AND o.ID_Typ=1 " & _
          vbCrLf & "		                AND o.ID_Stredisko in (SELECT " & mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
          vbCrLf & "		                AND isnull(o.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) " & _
          vbCrLf & "		                AND o.Datum>=" & cSQLDat(Now.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " " & _
          vbCrLf & "		                AND isnull(o.ID_OdeslaniZpusob,-1) != " & 500 & " "
    End Function

    ''' <summary>
    ''' Commits, in one batch, every open release of the selected suppliers whose order passes the
    ''' same filters as the grid. Nothing is returned, and failures go to ErrorHandler.
    ''' </summary>
    Private Sub CommitRelease()
        Dim com As New IxlezaSQLCommand
        Dim data() As SqlDataReader = Nothing

        Try
            Dim vIDDodavateleRozdeleni As String = ""

            ' Builds the comma-separated list used by the three IN clauses, skipping selections
            ' that convert to an empty string, which Nothing also does: selected 12, empty, 7
            ' gives "12, 7".
            For ii As Integer = 0 To Grd.SelectedIDs.Count - 1
                If Convert.ToString(Grd.SelectedIDs(ii)) = "" Then Continue For
                vIDDodavateleRozdeleni &= If(vIDDodavateleRozdeleni <> "", ", " & Grd.SelectedIDs(ii).ToString, Grd.SelectedIDs(ii).ToString)
            Next
            ' With no usable ID the batch would contain IN (), so the method stops before touching
            ' the database; the Finally block still runs.
            If vIDDodavateleRozdeleni = "" Then Exit Sub

            ' XACT_ABORT ON makes any runtime error roll back the whole transaction, so the three
            ' UPDATEs apply all or none. This first one sets each matching uncommitted release's
            ' quantity to the sum of its transport-preparation quantities, or 0 when it has none.
            ' A release of 10 with prepared rows of 4 and 3 becomes 7. The rel subquery groups by
            ' release ID, so each release yields one row.
            com.CommandText = "SET XACT_ABORT ON; BEGIN TRAN " & _
              vbCrLf & " UPDATE       OBJEDNAVKY_Polozky_Release " & _
              vbCrLf & " SET          MNOZSTVI = dtbl.MnozstviPripravene " & _
              vbCrLf & " FROM         OBJEDNAVKY_Polozky_Release " & _
              vbCrLf & " INNER JOIN   ( " & _
              vbCrLf & "              SELECT      o.Cislo_Objednavky, op.Mnozstvi_Zbyva, rel.IDRelease, rel.Mnozstvi MnozstviPuvodni, isnull(tp.Mnozstvi, 0) MnozstviPripravene " & _
              vbCrLf & "              FROM		OBJEDNAVKY_Polozky op WITH (NOLOCK) " & _
              vbCrLf & "              LEFT JOIN	OBJEDNAVKY o WITH (NOLOCK) on o.ID = op.ID_Objednavka " & _
              vbCrLf & "              LEFT JOIN   (" & _
              vbCrLf & "                          SELECT	    IDPolozka,  " & _
              vbCrLf & " 			                            ID as IDRelease, " & _
              vbCrLf & " 			                            DATECOMMITED, " & _
              vbCrLf & " 			                            ReleaseGUID,  " & _
              vbCrLf & " 			                            SUM(Mnozstvi) Mnozstvi  " & _
              vbCrLf & " 	                        FROM	    OBJEDNAVKY_Polozky_Release WITH (NOLOCK) " & _
              vbCrLf & " 	                        GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED " & _
              vbCrLf & "                          ) rel on rel.IDPOLOZKA = op.ID " & _
              vbCrLf & "              LEFT JOIN	SKLAD_Produkty sk WITH (NOLOCK) on sk.ID = op.ID_Produkt " & _
              vbCrLf & "              LEFT JOIN	( " & _
              vbCrLf & "                          SELECT      IDPolozkaRelease,  " & _
              vbCrLf & " 		                                Sum(mnozstvi) as Mnozstvi  " & _
              vbCrLf & "                          FROM        OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) " & _
              vbCrLf & "                          GROUP BY    IDPolozkaRelease " & _
              vbCrLf & "                          ) tp on tp.IDPolozkaRelease = rel.IDRelease " & _
              vbCrLf & "              WHERE       rel.DateCommited is null  " & _
              vbCrLf & " 		                AND rel.IDRelease is not null " & _
              vbCrLf & " 		                AND sk.ID_Dodavatel in (" & vIDDodavateleRozdeleni & ") " & PodminkyObjednavky() & _
              vbCrLf & "              ) dtbl on dtbl.IDRelease = OBJEDNAVKY_Polozky_Release.ID " & _
              vbCrLf & " "
            ' Stamps the transport-preparation rows of the same releases with the commit time and
            ' the session user. It finds the releases by their null DateCommited, so it must run
            ' before the release rows themselves are stamped below.
            com.CommandText &= " " & _
              vbCrLf & " UPDATE       OBJEDNAVKY_Polozky_TransportPrepare " & _
              vbCrLf & " SET          DateCommited = GETDATE(), " & _
              vbCrLf & "              IDUserCommited = " & mdCurrent.GetCurrentSessionInfo.IDUser & " " & _
              vbCrLf & " WHERE        IDPolozkaRelease IN  " & _
              vbCrLf & "              ( " & _
              vbCrLf & "              SELECT      rel.IDRelease " & _
              vbCrLf & "              FROM		OBJEDNAVKY_Polozky op WITH (NOLOCK) " & _
              vbCrLf & "              LEFT JOIN	OBJEDNAVKY o WITH (NOLOCK) on o.ID = op.ID_Objednavka " & _
              vbCrLf & "              LEFT JOIN	( " & _
              vbCrLf & "                          SELECT	    IDPolozka,  " & _
              vbCrLf & " 						                ID as IDRelease, " & _
              vbCrLf & " 						                DATECOMMITED, " & _
              vbCrLf & " 						                ReleaseGUID,  " & _
              vbCrLf & " 						                sum(mnozstvi) Mnozstvi  " & _
              vbCrLf & " 				            FROM	    OBJEDNAVKY_Polozky_Release WITH (NOLOCK) " & _
              vbCrLf & " 				            GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED " & _
              vbCrLf & " 			                ) rel on rel.IDPOLOZKA = op.ID " & _
              vbCrLf & "              LEFT JOIN	SKLAD_Produkty sk WITH (NOLOCK) on sk.ID = op.ID_Produkt " & _
              vbCrLf & "              LEFT JOIN	( " & _
              vbCrLf & "                          SELECT      IDPolozkaRelease,  " & _
              vbCrLf & " 					                    Sum(mnozstvi) as Mnozstvi  " & _
              vbCrLf & "                          FROM        OBJEDNAVKY_Polozky_TransportPrepare WITH (NOLOCK) " & _
              vbCrLf & " 			                GROUP BY    IDPolozkaRelease " & _
              vbCrLf & "                          ) tp on tp.IDPolozkaRelease = rel.IDRelease " & _
              vbCrLf & "              WHERE       rel.DateCommited is null  " & _
              vbCrLf & " 		                AND rel.IDRelease is not null " & _
              vbCrLf & " 		                AND sk.ID_Dodavatel IN (" & vIDDodavateleRozdeleni & ") " & PodminkyObjednavky() & _
              vbCrLf & "              ) " & _
              vbCrLf & " "
            ' Stamps the releases last. Once DateCommited is set they no longer match the filter
            ' the two statements above rely on, and Nacist stops counting them.
            com.CommandText &= " " & _
              vbCrLf & " UPDATE       OBJEDNAVKY_Polozky_Release " & _
              vbCrLf & " SET          DATECOMMITED = GETDATE(), " & _
              vbCrLf & "              IDUSERCOMMIT = " & mdCurrent.GetCurrentSessionInfo.IDUser & " " & _
              vbCrLf & " WHERE        ID IN " & _
              vbCrLf & "              ( " & _
              vbCrLf & "              SELECT      rel.IDRelease " & _
              vbCrLf & "              FROM		OBJEDNAVKY_Polozky op with (nolock) " & _
              vbCrLf & "              LEFT JOIN	OBJEDNAVKY o with (nolock) on o.ID = op.ID_Objednavka " & _
              vbCrLf & "              LEFT JOIN	( " & _
              vbCrLf & "	                        SELECT	    IDPolozka,  " & _
              vbCrLf & "						                ID as IDRelease, " & _
              vbCrLf & "						                DATECOMMITED, " & _
              vbCrLf & "						                ReleaseGUID,  " & _
              vbCrLf & "						                SUM(mnozstvi) Mnozstvi  " & _
              vbCrLf & "				            FROM	    OBJEDNAVKY_Polozky_Release with (nolock) " & _
              vbCrLf & "				            GROUP BY    IDPOLOZKA, ID, ReleaseGUID, DATECOMMITED " & _
              vbCrLf & "			                ) rel on rel.IDPOLOZKA = op.ID " & _
              vbCrLf & "              LEFT JOIN	SKLAD_Produkty sk with (nolock) on sk.ID = op.ID_Produkt " & _
              vbCrLf & "              LEFT JOIN	( " & _
              vbCrLf & "                          SELECT      IDPolozkaRelease,  " & _
              vbCrLf & "					                    Sum(mnozstvi) as Mnozstvi  " & _
              vbCrLf & "                          FROM        OBJEDNAVKY_Polozky_TransportPrepare " & _
              vbCrLf & "			                GROUP BY    IDPolozkaRelease " & _
              vbCrLf & "                          ) tp on tp.IDPolozkaRelease = rel.IDRelease " & _
              vbCrLf & "              WHERE       rel.DateCommited is null  " & _
              vbCrLf & "		                AND rel.IDRelease is not null " & _
              vbCrLf & "		                AND sk.ID_Dodavatel IN (" & vIDDodavateleRozdeleni & ") " & PodminkyObjednavky() & _
              vbCrLf & "              ) " & _
              vbCrLf & " "
            com.CommandText &= " COMMIT TRAN "
            com.CommandTimeout = 600

            ' The text runs as one batch in a single ExecuteNonQuery call, so the BEGIN TRAN and
            ' COMMIT TRAN it contains bracket all three updates, with up to 600 seconds allowed.
            com.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Close(com) is reached after success, after a handled error, and after the early Exit
            ' Sub above.
            Close(com)
        End Try
    End Sub

#End Region

End Class
