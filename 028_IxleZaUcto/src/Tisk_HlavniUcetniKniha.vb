' Builds and prints the general ledger report (Hlavní účetní kniha) for a chosen year, month or
' date range. CreateData empties the two report tables, takes a new book ID and fills one row per
' account from the UCTO_Denik journal and the opening balances in UCTO_Denik_Pocatecnistavy. It
' then fills the turnovers, the opening and closing balances, the descriptions and the grouping
' key with a series of UPDATEs. Print and preview hand that book ID to Core.Printing, so
' CreateData must run before either of them. SetTlacitka keeps only the period controls that match
' the checked option enabled.
Imports Core.Printing.Enums
Imports System.Data.SqlClient
Imports Core.NETCore

Public Class Tisk_HlavniUcetniKniha
    ''' <summary>
    ''' Print group passed to GetList_AvailableDocs to choose which documents are offered in
    ''' CboDokument.
    ''' </summary>
    Dim iPrintGroup As Integer = 105
    ''' <summary>
    ''' ID of the book that CreateData generated; stays -1 until CreateData has run, and print and
    ''' preview read it afterwards.
    ''' </summary>
    Private iIDKniha As Integer = -1

    ''' <summary>
    ''' Fills the month and year lists with 1990–2050 and defaults them and both date pickers to
    ''' today, then loads documents and printers.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Core.Periody.UI.SeznamMesicu(CboMesic, Now.Month, True, True)
        Core.Periody.UI.SeznamRoku(CboRok, 1990, 2050, Now.Year, True)
        Core.Periody.UI.SeznamRoku(CboRokMesic, 1990, 2050, Now.Year, True)
        DT_Od.Value = Now
        DT_Do.Value = Now

        OptRok.Checked = True
        ' SetTlacitka is called explicitly after Nacist so the enabled controls match OptRok
        ' whether or not setting Checked raised CheckedChanged.
        Nacist()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Loads the document list, then the printer list preselected with the printer saved for the
    ''' selected document. Any failure is swallowed, and the form can be left with empty lists.
    ''' </summary>
    Public Sub Nacist()
        Try
            System.Windows.Forms.Application.DoEvents()
            ' Seznam dokumentu
            Core.Printing.UI.GetList_AvailableDocs(iPrintGroup, CboDokument, , False)

            Try
                ' Throws when no document is selected or it has no settings, and the Catch then
                ' lists printers with nothing preselected.
                Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
                System.Windows.Forms.Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(CboTiskarna)
                System.Windows.Forms.Application.DoEvents()
            End Try


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Print: CreateData first rebuilds the report tables and sets iIDKniha, then the document is
    ''' printed on the chosen printer with the number of copies from nm_Kopie. Errors go to the
    ''' shared error handler.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Try


            CreateData()

            Dim DokumentID As Integer = CboDokument.SelectedItem.DataValue

            ' The printer is passed by its DataValue here, while the preview passes its
            ' DisplayText.
            Core.Printing.Print.Print(DokumentID, "Hlavní účetní kniha", iIDKniha, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Preview: rebuilds the data the same way as printing, then opens the preview for iIDKniha
    ''' with query type Kniha.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try


            CreateData()
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iIDKniha, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Kniha, "Tisk hlavní účetní knihy")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Enables the three buttons only when a document with a DataValue of 1 or more is selected,
    ''' and then loads that document's saved copy count and printer.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try

            If CboDokument.Items.Count = 0 Then
                BtnNahled.Enabled = False
                BtnTisk.Enabled = False
                BtnSeting.Enabled = False
                Exit Sub
            End If
            ' Zero or negative values select no real document, so nothing can be printed or
            ' configured.
            If CboDokument.SelectedItem.DataValue < 1 Then
                BtnNahled.Enabled = False
                BtnTisk.Enabled = False
                BtnSeting.Enabled = False
                Exit Sub
            Else
                BtnNahled.Enabled = True
                BtnTisk.Enabled = True
                BtnSeting.Enabled = True
            End If
            Dim dSetting As Core.[Shared].Setting.Structures.PrintDocumentSetting
            dSetting = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)

            nm_Kopie.Value = dSetting.Copies
            Set_Printer(dSetting.Printer)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Selects the first printer whose DisplayText equals the given name. When no name matches, the
    ''' current selection is kept.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim i As Integer
            For i = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items.Item(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit For
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the report settings of the selected document. No Try here, so a missing selection
    ''' raises an exception to the caller.
    ''' </summary>
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
    ''' <summary>
    ''' Builds the ledger in the database in a fixed order: accounts first, then turnovers, opening
    ''' balance, closing balance, description, group and totals. Each step reads columns written by
    ''' an earlier one.
    ''' </summary>
    Private Function CreateData() As Integer
        Dim CMD As SqlClient.SqlCommand
        Dim SQL_rok As String
        Dim SQL_mesic As String
        Dim Obdobi As String = ""

        ' TRUNCATE empties the whole tables, not just one book, so only the rows of the current
        ' run remain.
        CMD = New SqlClient.SqlCommand("TRUNCATE TABLE UCTO_VYKAZ_HlavniKniha ", Database.Connection)
        ' SqlCommand measures CommandTimeout in seconds.
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)
        CMD = New SqlClient.SqlCommand("TRUNCATE TABLE UCTO_VYKAZ_HlavniKniha_Polozky ", Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)


        ' Every later statement filters on this ID, and it is the ID that print and preview
        ' receive.
        iIDKniha = Database.NewID("UCTO_VYKAZ_HlavniKniha")
        SQL_rok = ""
        SQL_mesic = ""
        Dim rok As String = ""
        ' SQL_rok filters the year turnovers and SQL_mesic the month turnovers. Both start with
        ' WHERE because the later queries append "and ..." to them, so one of the three options
        ' must be checked. rok picks the year of the opening balances.
        If OptRok.Checked Then
            SQL_rok = "WHERE     Year(Datum)=" & CboRok.SelectedItem.DataValue
            ' In year mode the monthly columns cover the chosen year and the current calendar
            ' month.
            SQL_mesic = "WHERE     Year(Datum)=" & CboRok.SelectedItem.DataValue & " AND Month(Datum)=" & Now.Month
            Obdobi = "Za období : účetní rok " & CboRok.SelectedItem.DataValue
            rok = CboRok.SelectedItem.DataValue
        ElseIf OptMesic.Checked Then
            SQL_rok = "WHERE     Year(Datum)=" & CboRokMesic.SelectedItem.DataValue & " AND Month(Datum)=" & CboMesic.SelectedItem.DataValue
            SQL_mesic = "WHERE     Year(Datum)=" & CboRokMesic.SelectedItem.DataValue & " AND Month(Datum)=" & CboMesic.SelectedItem.DataValue
            Obdobi = "Za období : účetní měsíc " & CboMesic.SelectedItem.DataValue & "/" & CboRokMesic.SelectedItem.DataValue
            rok = CboRokMesic.SelectedItem.DataValue
        ElseIf OptDatum.Checked Then
            SQL_rok = "WHERE     Datum>='" & Format(DT_Od.Value, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DT_Do.Value, "dd.MM.yyyy") & " 23:59:59'"
            ' In date mode the monthly filter is the month of the end date: a range ending in May
            ' gives Year = the end date's year, Month = 5.
            SQL_mesic = "WHERE     Year(Datum)=" & Year(DT_Do.Value) & " AND Month(Datum)=" & Month(DT_Do.Value)
            Obdobi = "Za období : rozsah data od " & Format(DT_Od.Value, "dd.MM.yyyy") & " do " & Format(DT_Do.Value, "dd.MM.yyyy")
            ' Opening balances are taken from the year of the start date.
            rok = Year(DT_Od.Value)
        End If

        ' Napocteni castek
        ' ----------------
        CMD = New SqlClient.SqlCommand("UPDATE UCTO_VYKAZ_HlavniKniha SET Obdobi=@Obdobi", Database.Connection)
        ' This UPDATE has no WHERE clause, so Obdobi is written to every row of
        ' UCTO_VYKAZ_HlavniKniha.
        CMD.Parameters.AddWithValue("@Obdobi", Obdobi)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(10, 1, "Hlavní účetní kniha")
        Application.DoEvents()


        ' Insert vsich uctu  MD
        ' Insert vsich uctu  DL

        CMD = New SqlClient.SqlCommand("INSERT INTO 	UCTO_VYKAZ_HlavniKniha_Polozky                (                Ucet, " & _
                                                "                ID_HlavniKniha                " & _
                                                ") SELECT UCT_MD_Raw," & iIDKniha & " FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_rok & ") UCTO_Denik " & _
                                       " UNION  " & _
                                       " SELECT UCT_DL_Raw," & iIDKniha & " FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_rok & ") UCTO_Denik" & _
                                       " UNION  " & _
                                       " SELECT substring(Ucet,9,6)," & iIDKniha & " FROM (SELECT * FROM UCTO_Denik_Pocatecnistavy WHERE Rok=" & rok & ") UCTO_Denik_Pocatecnistavy ", Database.Connection)
        ' The INSERT just built collects every account from the MD and DL sides of journal entries
        ' in the period and from the opening balances of the year (characters 9–14 of Ucet). UNION
        ' removes duplicates, so each account gets one row.
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(10, 3, "Hlavní účetní kniha")
        ' The next four UPDATEs sum UCT_MD_Castka or UCT_DL_Castka per account, using only entries
        ' with ID_TypOperace up to 2 (NULL counts as -1) and PocitatvPocatecnimStavu of 0 or NULL.
        ' They use INNER JOIN, so an account with no entries keeps NULL, and later steps treat
        ' that NULL as 0.
        Application.DoEvents()

        ' Plnenim udaju MD
        ' ----------------
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Rok_MD = UCTO_Denik.Castka " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            INNER JOIN            " & _
        "(SELECT SUM(UCT_MD_Castka) as Castka ,UCTO_Denik.UCT_MD_Raw as UCT_MD FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_rok & " and isnull(ID_TypOperace,-1)<=2 and isnull(PocitatvPocatecnimStavu,0)=0) UCTO_Denik GROUP BY UCTO_Denik.UCT_MD_Raw ) UCTO_Denik            " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=UCTO_Denik.UCT_MD WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        ' Same as the year MD sum but over SQL_mesic, filling Castka_Mesic_MD.
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Mesic_MD = UCTO_Denik.Castka " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            INNER JOIN            " & _
        "(SELECT SUM(UCT_MD_Castka) as Castka ,UCTO_Denik.UCT_MD_Raw as UCT_MD FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_mesic & " and isnull(ID_TypOperace,-1)<=2 and isnull(PocitatvPocatecnimStavu,0)=0) UCTO_Denik GROUP BY UCTO_Denik.UCT_MD_Raw ) UCTO_Denik            " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=UCTO_Denik.UCT_MD WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(10, 4, "Hlavní účetní kniha")
        Application.DoEvents()

        ' Plnenim udaju DL
        ' ----------------
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Rok_DL = UCTO_Denik.Castka " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            INNER JOIN            " & _
        "(SELECT SUM(UCT_DL_Castka) as Castka ,UCTO_Denik.UCT_DL_Raw as UCT_DL FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_rok & " and isnull(ID_TypOperace,-1)<=2 and isnull(PocitatvPocatecnimStavu,0)=0) UCTO_Denik GROUP BY UCTO_Denik.UCT_DL_Raw ) UCTO_Denik            " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=UCTO_Denik.UCT_DL WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(10, 5, "Hlavní účetní kniha")
        Application.DoEvents()

        ' Monthly DL sum over SQL_mesic, filling Castka_Mesic_DL.
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Mesic_DL = UCTO_Denik.Castka " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            INNER JOIN            " & _
        "(SELECT SUM(UCT_DL_Castka) as Castka ,UCTO_Denik.UCT_DL_Raw as UCT_DL FROM (SELECT * FROM UCTO_Denik  with (nolock) " & SQL_mesic & " and isnull(ID_TypOperace,-1)<=2 and isnull(PocitatvPocatecnimStavu,0)=0) UCTO_Denik GROUP BY UCTO_Denik.UCT_DL_Raw ) UCTO_Denik            " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=UCTO_Denik.UCT_DL WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(10, 6, "Hlavní účetní kniha")
        ' The two opening-balance UPDATEs must stay in this order. The first uses a LEFT JOIN so
        ' every row gets the stored opening balance, 0 when none exists. The second adds to that
        ' value.
        Application.DoEvents()

        ' Plnenim pocatkem
        CMD = New SqlClient.SqlCommand("UPDATE		  UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Pocatek = isnull(PS.Castka,0.0) " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            LEFT JOIN            " & _
        "(SELECT Castka , substring(Ucet,9,6) as Ucet FROM UCTO_Denik_PocatecniStavy  with (nolock) WHERE Rok=" & rok & ") PS            " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=PS.Ucet            WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)


        ' Adds MD minus DL of the period's entries flagged PocitatvPocatecnimStavu = 1. The
        ' turnover sums exclude these entries, so each amount counts once, either here or in the
        ' turnovers. Example: stored 200, flagged MD 40 and DL 10, giving 230.
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Pocatek = isnull(UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Pocatek,0.0) + (isnull(PS_MD.Castka,0.0) - isnull(PS_DL.Castka,0.0)) " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            LEFT JOIN            " & _
        "(SELECT isnull(SUM(isnull(UCT_MD_Castka,0.0)),0.0) as Castka , UCTO_Denik.UCT_MD_Raw as Ucet FROM (SELECT * FROM (SELECT * from UCTO_Denik  with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0)=1) UCTO_Denik " & SQL_rok & " ) UCTO_Denik GROUP BY UCTO_Denik.UCT_MD_Raw) PS_MD             " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=PS_MD.Ucet            " & _
        "LEFT JOIN            " & _
        "(SELECT isnull(SUM(isnull(UCT_DL_Castka,0.0)),0.0) as Castka , UCTO_Denik.UCT_DL_Raw as Ucet FROM (SELECT * FROM (SELECT * from UCTO_Denik  with (nolock) WHERE isnull(PocitatvPocatecnimStavu,0)=1) UCTO_Denik " & SQL_rok & " ) UCTO_Denik GROUP BY UCTO_Denik.UCT_DL_Raw) PS_DL             " & _
        "ON UCTO_VYKAZ_HlavniKniha_Polozky.Ucet=PS_DL.Ucet WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        ' Closing balance = opening + year MD − year DL, with NULL taken as 0; the monthly columns
        ' do not take part. Example: 230 + 50 − 30 = 250.
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Castka_Konec = isnull(Castka_Pocatek,0) + ((isnull(Castka_Rok_MD,0))- (isnull(Castka_Rok_DL,0))) " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)


        ' Description is the first 80 characters of the matching UCTO_Predkontace.Nazev, and empty
        ' when the account has no entry there.
        CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        UCTO_VYKAZ_HlavniKniha_Polozky.Popis = left(isnull(UCTO_Predkontace.Nazev,''),80) " & _
        "FROM       UCTO_VYKAZ_HlavniKniha_Polozky            LEFT OUTER JOIN            " & _
        "UCTO_Predkontace            ON UCTO_Predkontace.Cislo=UCTO_VYKAZ_HlavniKniha_Polozky.Ucet WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)

        ' Ucet_Skupina is the first 1, 2 or 3 characters of the account, so with the second option
        ' 604100 gives 60. With none of the three checked it stays unset.
        If OptSeskupit1.Checked Then
            CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        Ucet_Skupina=Left(Ucet,1) " & _
            "FROM       UCTO_VYKAZ_HlavniKniha_Polozky WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
            CMD.CommandTimeout = 600000
            CMD.ExecuteNonQuery()
            Database.Close(CMD)
        ElseIf OptSeskupit2.Checked Then
            CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        Ucet_Skupina=Left(Ucet,2) " & _
            "FROM       UCTO_VYKAZ_HlavniKniha_Polozky WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
            CMD.CommandTimeout = 600000
            CMD.ExecuteNonQuery()
            Database.Close(CMD)
        ElseIf OptSeskupit3.Checked Then
            CMD = New SqlClient.SqlCommand("UPDATE		UCTO_VYKAZ_HlavniKniha_Polozky SET        Ucet_Skupina=Left(Ucet,3) " & _
            "FROM       UCTO_VYKAZ_HlavniKniha_Polozky WHERE      UCTO_VYKAZ_HlavniKniha_Polozky.ID_HlavniKniha=" & iIDKniha, Database.Connection)
            CMD.CommandTimeout = 600000
            CMD.ExecuteNonQuery()
            Database.Close(CMD)
        End If


        ' Sums Castka_Konec over accounts whose UCTO_Predkontace classification matches fixed ID
        ' values: three levels for the HV pair and four levels for the ZD pair. Each result is
        ' abs(second) − abs(first), so −500 and 300 give 200. A variable with no matching accounts
        ' is NULL, which makes its result NULL.
        CMD = New SqlClient.SqlCommand("DECLARE @IDKniha int; SET @IDKniha=" & iIDKniha & _
                                        "  " & _
                                        " DECLARE @NakladyZD Decimal(19,5)  " & _
                                        " DECLARE @VynosyZD Decimal(19,5)  " & _
                                        " DECLARE @NakladyHV Decimal(19,5)  " & _
                                        " DECLARE @VynosyHV Decimal(19,5)    " & _
                                        " SET @NakladyZD = (SELECT sum(Castka_Konec) as Castka FROM (SELECT * FROM UCTO_VYKAZ_HlavniKniha_Polozky WHERE ID_HlavniKniha=@IDKniha) UCTO_VYKAZ_HlavniKniha_Polozky JOIN UCTO_Predkontace ON UCTO_Predkontace.Cislo=UCTO_VYKAZ_HlavniKniha_Polozky.Ucet GROUP BY ID_HlavniKniha,ID_TypUctu,ID_DruhUctu,ID_PodDruhUctu HAVING ID_TypUctu=2 AND ID_DruhUctu=3 AND ID_PodDruhUctu=3) " & _
                                        "  " & _
                                        " SET @VynosyZD = (SELECT sum(Castka_Konec) as Castka FROM (SELECT * FROM UCTO_VYKAZ_HlavniKniha_Polozky WHERE ID_HlavniKniha=@IDKniha) UCTO_VYKAZ_HlavniKniha_Polozky JOIN UCTO_Predkontace ON UCTO_Predkontace.Cislo=UCTO_VYKAZ_HlavniKniha_Polozky.Ucet GROUP BY ID_HlavniKniha,ID_TypUctu,ID_DruhUctu,ID_PodDruhUctu HAVING ID_TypUctu=2 AND ID_DruhUctu=4 AND ID_PodDruhUctu=3) " & _
                                        "  " & _
                                        " SET @NakladyHV = (SELECT sum(Castka_Konec) as Castka FROM (SELECT * FROM UCTO_VYKAZ_HlavniKniha_Polozky WHERE ID_HlavniKniha=@IDKniha) UCTO_VYKAZ_HlavniKniha_Polozky JOIN UCTO_Predkontace ON UCTO_Predkontace.Cislo=UCTO_VYKAZ_HlavniKniha_Polozky.Ucet GROUP BY ID_HlavniKniha,ID_TypUctu,ID_DruhUctu HAVING ID_TypUctu=2 AND ID_DruhUctu=3 )  " & _
                                        "  " & _
                                        " SET @VynosyHV = (SELECT sum(Castka_Konec) as Castka FROM (SELECT * FROM UCTO_VYKAZ_HlavniKniha_Polozky WHERE ID_HlavniKniha=@IDKniha) UCTO_VYKAZ_HlavniKniha_Polozky JOIN UCTO_Predkontace ON UCTO_Predkontace.Cislo=UCTO_VYKAZ_HlavniKniha_Polozky.Ucet GROUP BY ID_HlavniKniha,ID_TypUctu,ID_DruhUctu HAVING ID_TypUctu=2 AND ID_DruhUctu=4 ) " & _
                                        "   " & _
                                        " UPDATE UCTO_VYKAZ_HlavniKniha SET Castka_HV=(abs(@VynosyHV) - abs(@NakladyHV)) WHERE ID=@IDKniha " & _
                                        "  UPDATE UCTO_VYKAZ_HlavniKniha SET Castka_ZD=(abs(@VynosyZD) - abs(@NakladyZD)) WHERE ID=@IDKniha ", Database.Connection)
        CMD.CommandTimeout = 600000
        CMD.ExecuteNonQuery()
        Database.Close(CMD)
    End Function
    ''' <summary>
    ''' Closes the form with DialogResult Cancel.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enables only the period controls of the checked option (year, month plus year, or date
    ''' range) and disables the rest.
    ''' </summary>
    Private Sub SetTlacitka()
        If OptRok.Checked Then
            CboRok.Enabled = True
            CboMesic.Enabled = False
            CboRokMesic.Enabled = False
            DT_Od.Enabled = False
            DT_Do.Enabled = False
        ElseIf OptMesic.Checked Then
            CboRok.Enabled = False
            CboMesic.Enabled = True
            CboRokMesic.Enabled = True
            DT_Od.Enabled = False
            DT_Do.Enabled = False
        ElseIf OptDatum.Checked Then
            CboRok.Enabled = False
            CboMesic.Enabled = False
            CboRokMesic.Enabled = False
            DT_Od.Enabled = True
            DT_Do.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each option change re-runs SetTlacitka so the period controls follow the new selection.
    ''' </summary>
    Private Sub OptRok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRok.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptMesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptSeskupit3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSeskupit3.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub
End Class
