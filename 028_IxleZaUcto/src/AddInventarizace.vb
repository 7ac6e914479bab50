''' <summary>
''' A form that builds and prints a one-year report of per-document debit and credit balances for a
''' single account. The constructor reserves a row ID in UCTO_Inventarizace and fills the year,
''' account, branch, report and printer selectors. Printing calls Generate, which writes the header
''' fields under that ID, clears the item rows, inserts fresh items from the journal, then previews
''' or prints the report keyed by the same ID. Closing the form deletes both header and items, so
''' the data exists only while the form is open. iID is the shared key tying these steps together.
''' </summary>
Public Class AddInventarizace

    Private iRok As Integer = -1
    ''' <summary>
    ''' Stays -1 until the constructor runs; afterwards Generate, both print calls and FormClosing
    ''' all key their rows on this value.
    ''' </summary>
    Private iID As Integer = -1


    Public Sub New(ByVal Rok As Integer, ByVal Ucet As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Every later UPDATE, DELETE and INSERT in this form, and the report itself, uses this ID.
        iID = Core.NETCore.Database.NewID("UCTO_Inventarizace")
        iRok = Rok
        DT_Datum.Value = Now
        DT_Ukonceni.Value = Now
        DT_Zahajeni.Value = Now
        TxtOsoba.Text = Core.CurrentConnection.mdCurrent.User.UserName
        TxtProvedl.Text = Core.CurrentConnection.mdCurrent.User.UserName

        ' The year list covers 21 years, from ten before to ten after the current year, with Rok
        ' preselected.
        Core.Periody.UI.SeznamRoku(cboRok, Now.Year - 10, Now.Year + 10, Rok, True)
        Core.Printing.UI.GetList_AvailableDocs(64, cboTiskopis, -1, False, True)
        Core.Printing.UI.GetList_LocalPrinters(cboTiskarna, "")
        ' The branch preselection is restored from the value saved under the key "BranchSelector",
        ' with the fallback text used when nothing is saved.
        Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, -1, True, Ixleza.Controls.TSaver.LoadObject(Me, "BranchSelector", "<všechny střediska>"))
        NacistUcty(Ucet)
        SetTlacitka()
        ApproveButtonVisible = False
    End Sub

    ''' <summary>
    ''' Reloads the account list from templates flagged Inventarizovat=1, ordered by Cislo. It then
    ''' selects the first item whose value matches Ucet through the Like operator, or otherwise the
    ''' first item.
    ''' </summary>
    Private Sub NacistUcty(ByVal Ucet As String)
        cboUcet.Items.Clear()
        Dim cmd As New SqlClient.SqlCommand
        Dim Rd As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM   UCTO_Predkontace " & _
                                "WHERE  Inventarizovat=1 ORDER BY Cislo "

            Rd = cmd.ExecuteReader
            Dim LI As ListViewItem
            While Rd.Read
                LI = New ListViewItem
                ' The value is the trimmed number left-padded with zeros to six characters, so
                ' "311" becomes "000311". The display text appends " - " and the name, which
                ' Generate later relies on.
                cboUcet.Items.Add(Trim(Rd!Cislo & "").PadLeft(6, "0"), Trim(Rd!Cislo & "").PadLeft(6, "0") & " - " & Trim(Rd!Nazev & ""))
            End While
            Rd.Close()
            Dim i As Integer
            For i = 0 To cboUcet.Items.Count - 1
                If cboUcet.Items.Item(i).DataValue Like Ucet Then
                    cboUcet.SelectedIndex = i
                    Exit Sub
                End If
            Next
            cboUcet.SelectedIndex = 0

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on every path, including the early Exit Sub after a match, so the reader and
            ' command are always closed.
            Core.NETCore.Database.Close(Rd, cmd)
        End Try
    End Sub


    Private Sub SetTlacitka()
    End Sub

    ''' <summary>
    ''' After the modal template editor closes, the list is rebuilt and the previously selected
    ''' account is reselected by its value.
    ''' </summary>
    Private Sub cboUcet_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboUcet.EditorButtonClick
        Select Case e.Button.Key
            Case "Get"
                Dim F As New Core.NETCore.Accounting.GUI.FrmUctoPredkontaceEditor
                F.ShowDialog()
                F.Dispose()
                NacistUcty(cboUcet.SelectedItem.DataValue)
            Case Else

        End Select
    End Sub

    Private Sub cboTiskopis_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboTiskopis.EditorButtonClick
        Select Case e.Button.Key
            Case "Get"
                Core.Printing.UI.EditReportSeting(cboTiskopis.SelectedItem.DataValue)
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Generate reads this same checkbox to decide whether to add the Datum&lt;= limit to both
    ''' journal subqueries.
    ''' </summary>
    Private Sub chkDoData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDoData.CheckedChanged
        If chkDoData.Checked Then
            DTKonecInventarizace.Enabled = True
        Else
            DTKonecInventarizace.Enabled = False
        End If
    End Sub

    Private Sub Generate()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        ' The timeout is set to 600 seconds (10 minutes) because the INSERT below scans a whole
        ' year of the journal.
        cmd.CommandTimeout = 10 * 60
        Try
            ' Datum_Inventarizace is always December 31 of the selected year, whatever dates the
            ' pickers hold. The account is cut to six characters.
            cmd.CommandText =
             "   UPDATE		UCTO_Inventarizace  " &
             "SET		Datum=" & Core.NETCore.Database.cSQLDat(DT_Datum.Value) & ", " &
             "			Datum_Inventarizace=" & Core.NETCore.Database.cSQLDat(DateSerial(CInt(cboRok.SelectedItem.DataValue), 12, 31)) & ", " &
             "			Datum_Zahajeni=" & Core.NETCore.Database.cSQLDat(DT_Zahajeni.Value) & ", " &
             "			Datum_Ukonceni=" & Core.NETCore.Database.cSQLDat(DT_Ukonceni.Value) & ", " &
             "			Osoba_Provedl='" & Core.NETCore.Database.CorrectSQLString(TxtProvedl.Text, 100) & "', " &
             "			Osoba_Odpovedna='" & Core.NETCore.Database.CorrectSQLString(TxtOsoba.Text, 100) & "', " &
             "			Misto='" & Core.NETCore.Database.CorrectSQLString(TxtMisto.Text, 100) & "', " &
             "			Ucet='" & Core.NETCore.Database.CorrectSQLString(cboUcet.SelectedItem.DataValue, 6) & "' " &
             "WHERE		ID=" & iID

            cmd.ExecuteNonQuery()

            ' Empties only the items for iID, so after the insert they hold just this run.
            cmd.CommandText = "DELETE FROM UCTO_Inventarizace_Polozky WHERE ID_Inventarizace=@ParIDInventarizace"
            cmd.Parameters.AddWithValue("@ParIDInventarizace", iID)
            cmd.ExecuteNonQuery()

            ' The other parameters are added only now. The UPDATE above uses the same command
            ' without them.
            cmd.Parameters.AddWithValue("@ParRok", cboRok.SelectedItem.DataValue)
            ' DisplayText is e.g. "000311 - Cash". Assigning it to the nvarchar(6) variable @Ucet
            ' keeps only the first six characters, the padded account number.
            cmd.Parameters.AddWithValue("@ParUcet", cboUcet.SelectedItem.DisplayText)
            cmd.Parameters.AddWithValue("@ParIDStredisko", cboStredisko.SelectedItem.DataValue)
            ' Takes every document with a journal row in the year and sums its debit (MD) postings
            ' and its credit (DL) postings on the account. Only operation types 0 or null count,
            ' with the optional date limit and a branch filter when the branch value is above 0.
            ' Each item's amount is MD minus DL. Documents with no postings on the account get 0 -
            ' 0 and are dropped by the final filter, like any difference of 0.01 or less; for
            ' example, 100.00 MD against 99.995 DL gives 0.005 and is dropped. The opening amount
            ' and the revalued amount are written as 0.
            cmd.CommandText = _
                "DECLARE		@Rok int ; SET @Rok = @ParRok " & _
                "DECLARE		@Ucet nvarchar(6) ; SET @Ucet = @ParUcet " & _
                "DECLARE		@IDInventarizace int ; SET @IDInventarizace = @ParIDInventarizace " & _
                "DECLARE		@IDStredisko int ; SET @IDStredisko = @ParIDStredisko " & _
                "							 																" & _
                "INSERT 	INTO UCTO_Inventarizace_Polozky " & _
                "		( " & _
                "		ID_Inventarizace, " & _
                "		ID_Doklad, " & _
                "		ID_Stredisko, " & _
                "		CastkaPocatek, " & _
                "		CastkaMD, " & _
                "		CastkaDL, " & _
                "		Castka, " & _
                "		CisloDokladu, " & _
                "		CisloInterni, " & _
                "		TypDokladu, " & _
                "		DruhDokladu, " & _
                "		PartnerNazev, " & _
                "		PartnerIC, " & _
                "		DatumDoklad, " & _
                "		DatumDokladUZP, " & _
                "		DokladIDMena, " & _
                "		DokladIDMenaCizi, " & _
                "		DokladCastka, " & _
                "		DokladCastkaPrecenena, " & _
                "		StrediskoCislo, " & _
                "		StrediskoNazev " & _
                "		) " & _
                "SELECT	@IDInventarizace, " & _
                "		isnull(Denik.ID_Doklad,-1) ,  " & _
                "		Doklady.ID_Stredisko, " & _
                "		0.0 , " & _
                "		Denik.CastkaMD,  " & _
                "		Denik.CastkaDL , " & _
                "		Denik.CastkaRozdil, " & _
                "		Doklady.Cislo_Dokladu, " & _
                "		Doklady.Cislo_Interni, " & _
                "		DOKLADY_CIS_Typy.Nazev , " & _
                "		DOKLADY_CIS_Druhy.Nazev , " & _
                "		v_KONTAKTY_Nazev.Nazev ,  " & _
                "		v_KONTAKTY_Nazev.ICO ,  " & _
                "		Doklady.Datum, " & _
                "		Doklady.Datum_ZdanPlneni, " & _
                "		isnull(Doklady.ID_Mena,-1), " & _
                "		isnull(Doklady.ID_Mena_Cizi,-1), " & _
                "		isnull(Doklady.Castka_Celkem,0.0), " & _
                "		0.0, " & _
                "		PROVOZOVNY_CIS_Strediska.Number, " & _
                "		PROVOZOVNY_CIS_Strediska.Nazev " & _
                "FROM   (SELECT  UCTO_Denik.ID_Doklad, " & _
                "		isnull(UCTO_DenikMD.Castka,0.0)  -  isnull(UCTO_DenikDL.Castka,0.0) as CastkaRozdil, " & _
                "		isnull(UCTO_DenikMD.Castka,0.0) as CastkaMD, " & _
                "		isnull(UCTO_DenikDL.Castka,0.0) as CastkaDL " & _
                "FROM	 " & _
                "		(SELECT DISTINCT ID_Doklad FROM UCTO_Denik with (nolock) where year(datum)=@Rok) UCTO_Denik " & _
                "		LEFT JOIN " & _
                "		(SELECT ID_Doklad, UCT_MD_Raw, Sum(UCT_MD_Castka) as Castka FROM UCTO_Denik with(nolock) where UCT_MD_Raw =@Ucet AND year(datum)=@Rok " & IIf(chkDoData.Checked, " AND Datum<=" & Core.NETCore.Database.cSQLDat(DTKonecInventarizace.Value), "") & " AND isnull(ID_TypOperace,-1) in (0,-1) " & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=@IDStredisko", "") & _
                "  GROUP BY ID_Doklad, UCT_MD_Raw)  UCTO_DenikMD " & _
                "		ON UCTO_Denik.ID_Doklad=UCTO_DenikMD.ID_Doklad " & _
                "		LEFT JOIN " & _
                "		(SELECT ID_Doklad, UCT_DL_Raw, Sum(UCT_DL_Castka) as Castka FROM UCTO_Denik with(nolock) where UCT_DL_Raw =@Ucet AND year(datum)=@Rok " & IIf(chkDoData.Checked, " AND Datum<=" & Core.NETCore.Database.cSQLDat(DTKonecInventarizace.Value), "") & " AND isnull(ID_TypOperace,-1) in (0,-1)  " & IIf(cboStredisko.SelectedItem.DataValue > 0, " AND ID_Stredisko=@IDStredisko", "") & _
                "  GROUP BY ID_Doklad, UCT_DL_Raw)  UCTO_DenikDL " & _
                "		ON UCTO_Denik.ID_Doklad=UCTO_DenikDL.ID_Doklad " & _
                "		) Denik " & _
                "		LEFT JOIN " & _
                "		DOKLADY with(nolock) ON DOKLADY.ID=Denik.ID_Doklad " & _
                "		LEFT JOIN  " & _
                "		DOKLADY_CIS_Typy with(nolock) ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID " & _
                "		LEFT JOIN  " & _
                "		DOKLADY_CIS_Druhy with(nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
                "		LEFT JOIN  " & _
                "		v_KONTAKTY_Nazev with(nolock) ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                "		LEFT JOIN " & _
                "		PROVOZOVNY_CIS_Strediska with(nolock) ON DOKLADY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                "WHERE	ABS(Denik.CastkaRozdil) > 0.01 "
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' A failed write ends here, so nothing is previewed or printed; the Finally block
            ' still closes the command.
            Exit Sub
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

        'tisk
        If optNhaled.Checked Then
            ' The preview passes the printer's display text, while direct printing below passes
            ' the printer's value. Both pass iID so the report reads the rows just written.
            Core.Printing.Print.NahledTisk(cboTiskopis.SelectedItem.DataValue, iID, "", "", "", "", cboTiskarna.SelectedItem.DisplayText, 1, "")
        End If
        If optTisknout.Checked Then
            Core.Printing.Print.PrintOnLocal(cboTiskopis.SelectedItem.DataValue, iID, "", "", "", "", cboTiskarna.SelectedItem.DataValue, 1, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' Runs however the form is closed, including right after printing. Errors are only reported:
    ''' e.Cancel is never set, so the form still closes.
    ''' </summary>
    Private Sub AddInventarizace_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Closing removes this form's header and items, so no stocktake data outlives the form.
            cmd.CommandText = "DELETE FROM UCTO_Inventarizace WHERE ID=@ID " & _
                "DELETE FROM UCTO_Inventarizace_Polozky WHERE ID_Inventarizace=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub


    Private Sub AddInventarizace_OnPrintForm() Handles Me.OnPrintForm
        ' The button stays disabled for the whole run and is re-enabled afterward even when
        ' Generate fails, because Generate handles its own exceptions and returns normally.
        PrintButtonEnabled = False
        Generate()
        PrintButtonEnabled = True
    End Sub

End Class
